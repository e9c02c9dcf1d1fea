' Handles the fourth answer button of a question-and-answer board. It shows the fourth answer and
' its points on Form1 and adds those points to the running head total. It may then hand that total
' to the left or right side. State is shared through My.Settings (Turno, Robo, Puntos_Asignados
' and the Total_ values), saved after each change, and through Form1's green lights, which mark
' the active side. Option Compare Text makes every string comparison here case-insensitive,
' including the match of the question label against the stored questions.
Option Compare Text
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters in this handler. It first may swap the active light, then reveals and scores,
    ''' plays a sound and advances Turno. Only then does it decide whether the head total moves to a
    ''' side, so the side lit after the swap is the one that can be credited.
    ''' </summary>
    Private Sub Btn_Answer4_Click(sender As Object, e As EventArgs) Handles Btn_Answer4.Click
        Timer_Resize4.Start()
        ' The lit side flips only when Turno is 2 and Btn_Answer5 is already disabled. Turno is
        ' incremented further down on every press of this button, so this swap is tied to that
        ' single turn value.
        If My.Settings.Turno = 2 And Form1.Foco_Verde_Derecha.Visible = True And Btn_Answer5.Enabled = False Then
            Form1.Foco_Verde_Derecha.Visible = False
            Form1.Foco_Verde_Izquierda.Visible = True
        ElseIf My.Settings.Turno = 2 And Form1.Foco_Verde_Izquierda.Visible = True And Btn_Answer5.Enabled = False Then
            Form1.Foco_Verde_Derecha.Visible = True
            Form1.Foco_Verde_Izquierda.Visible = False
        End If
        ' Disabling the button keeps this answer from being revealed and added to the head total a
        ' second time.
        Btn_Answer4.Enabled = False

        'PREGUNTA 1
        If Label_Pregunta.Text = My.Settings.Pregunta1 Then
            ' Reached when the label matches question 1. The chain checks questions 1 to 20 in
            ' order and takes the first match, so duplicate question texts resolve to the earlier
            ' one. With no match nothing is shown or added, but the sound, turn and award steps
            ' after End If still run.
            Form1.Box_Opc4.Text = My.Settings.Pregunta1_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta1_Rta4_Ptos

            ' Val reads the leading number of each text, so non-numeric text counts as 0. For
            ' example, a head box showing 30 plus points of 15 gives Suma 45, which is stored in
            ' Total_Head, saved and shown in Box_Head.
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta1_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            ' Box_Head is refilled from the saved setting so the display and the stored total stay
            ' equal.
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 2
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta2 Then
            ' Same reveal-and-add steps as question 1, using the question 2 settings; every branch
            ' down to question 20 follows this pattern.
            Form1.Box_Opc4.Text = My.Settings.Pregunta2_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta2_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta2_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 3
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta3_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta3_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta3_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 4
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta4_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta4_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta4_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 5
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta5_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta5_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta5_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 6
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta6_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta6_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta6_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 7
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta7_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta7_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta7_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 8
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta8_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta8_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta8_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 9
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta9_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta9_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta9_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 10
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta10_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta10_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta10_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 11
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta11_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta11_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta11_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 12
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta12_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta12_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta12_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 13
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta13_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta13_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta13_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 14
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta14_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta14_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta14_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 15
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta15_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta15_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta15_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 16
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta16_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta16_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta16_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 17
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta17_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta17_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta17_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 18
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta18_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta18_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta18_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 19
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
            Form1.Box_Opc4.Text = My.Settings.Pregunta19_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta19_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta19_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head

            'PREGUNTA 20
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta20 Then
            ' This is the last stored question checked; a label matching none of the twenty leaves
            ' Form1's answer and head boxes unchanged here.
            Form1.Box_Opc4.Text = My.Settings.Pregunta20_Rta4
            Form1.Box_Opc4_Value.Text = My.Settings.Pregunta20_Rta4_Ptos

            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta20_Rta4_Ptos)
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        End If

        ' If at least one award has already been made and Robo is 2, this answer scores nothing:
        ' the head total is reset to 0 in both the setting and the display, and the
        ' respuesta_wawawa resource plays. Otherwise Btn_Left and Btn_Right are enabled and the
        ' respuesta resource plays.
        If My.Settings.Puntos_Asignados > 0 And My.Settings.Robo = 2 Then
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = "0"
            My.Computer.Audio.Play(My.Resources.respuesta_wawawa, AudioPlayMode.Background) 'Play wav in background mode
        Else
            Btn_Left.Enabled = True
            Btn_Right.Enabled = True
            My.Computer.Audio.Play(My.Resources.respuesta, AudioPlayMode.Background) 'Play wav in background mode
        End If

        ' Turno advances on every press, after the swap test above, so the next press sees the new
        ' value.
        My.Settings.Turno = My.Settings.Turno + 1
        My.Settings.Save()

        ' The award branches move the whole head total to one side and clear it. With Robo 2 the
        ' side depends only on which green light is lit, tested left first. VB's And does not
        ' short-circuit, so every operand is evaluated even after one is false.
        If My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
            ' These side buttons may have just been enabled in the Else branch above; they are
            ' turned off again once the pot is credited.
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            ' Example: Total_Left 100 and a head of 45 give Total_Left 145, shown in Box_Left,
            ' after which Total_Head and Box_Head return to 0.
            My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
            My.Settings.Save()
            Form1.Box_Left.Text = My.Settings.Total_Left
            ' Clearing the head matters because each reveal adds to Box_Head's current text.
            ' Without it, points already credited would be counted again on the next reveal.
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            ' Puntos_Asignados counts completed awards. Once it is above 0, a later press with
            ' Robo 2 takes the reset branch above instead of scoring.
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            ' Timer_Completado is started only after all totals are saved, so whatever it runs
            ' sees the updated values.
            Timer_Completado.Start()

        ElseIf My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
            My.Settings.Save()
            Form1.Box_Right.Text = My.Settings.Total_Right
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            Timer_Completado.Start()

        ElseIf My.Settings.Robo = 1 And Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5" And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
            My.Settings.Save()
            Form1.Box_Right.Text = My.Settings.Total_Right
            ' As in the other award branches, the head is zeroed after crediting so later reveals
            ' start from an empty pot.
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            Timer_Completado.Start()

        ElseIf My.Settings.Robo = 1 And Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5" And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
            My.Settings.Save()
            Form1.Box_Left.Text = My.Settings.Total_Left
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            ' Each branch increments Puntos_Asignados the same way, so the count grows by one per
            ' credited pot whichever side or Robo value applied.
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            Timer_Completado.Start()

        End If

    End Sub

End Class
