' Handles a click on the second answer button of the question window: it reveals that answer on
' the main board, adds its points to the pot, and, depending on the round state, hands the pot to
' one team. Round state lives in My.Settings (Turno, Robo, Puntos_Asignados, Total_Head,
' Total_Left, Total_Right), and every change is saved at once. The main board is reached through
' Form1's controls. The question is found by matching the label text against the twenty stored
' questions, and Option Compare Text makes that match, and the placeholder checks further down,
' ignore letter case. Order matters: the turn swap reads Turno before it is incremented, and the
' pot is added to before any transfer decides where it goes.
Option Compare Text
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler reads Btn_Answer3 to Btn_Answer5 being disabled as the sign that other answers
    ''' were already revealed, and it disables its own button as part of the same scheme.
    ''' </summary>
    Private Sub Btn_Answer2_Click(sender As Object, e As EventArgs) Handles Btn_Answer2.Click
        Timer_Resize2.Start()
        ' When Turno is 2 and at least one of answers three to five is already revealed, the green
        ' light moves to the other side. With Turno at any other value, or none of those buttons
        ' disabled, the lights are left as they are.
        If My.Settings.Turno = 2 And Form1.Foco_Verde_Derecha.Visible And (Btn_Answer3.Enabled = False Or Btn_Answer4.Enabled = False Or Btn_Answer5.Enabled = False) Then
            Form1.Foco_Verde_Derecha.Visible = False
            Form1.Foco_Verde_Izquierda.Visible = True
        ElseIf My.Settings.Turno = 2 And Form1.Foco_Verde_Izquierda.Visible And (Btn_Answer3.Enabled = False Or Btn_Answer4.Enabled = False Or Btn_Answer5.Enabled = False) Then
            Form1.Foco_Verde_Derecha.Visible = True
            Form1.Foco_Verde_Izquierda.Visible = False
        End If
        ' Disabling the button keeps a second click from adding the same points to the pot again.
        Btn_Answer2.Enabled = False
        ' The first stored question equal to the label wins. If none match, nothing is revealed
        ' and the pot keeps its value, but the sound, the Turno increment and the transfer checks
        ' below still run.
        If Label_Pregunta.Text = My.Settings.Pregunta1 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta1_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta1_Rta2_Ptos
            ' Val reads the leading number of each text and gives 0 for text that does not start
            ' with a number. With the pot showing "40" and the stored points "25", Suma is 65, and
            ' that becomes both the saved Total_Head and the pot display.
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta1_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta2 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta2_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta2_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta2_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta3_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta3_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta3_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta4_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta4_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta4_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta5_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta5_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta5_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta6_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta6_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta6_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta7_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta7_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta7_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta8_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta8_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta8_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta9_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta9_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta9_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta10_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta10_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta10_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta11_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta11_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta11_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta12_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta12_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta12_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta13_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta13_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta13_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta14_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta14_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta14_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta15_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta15_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta15_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta16_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta16_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta16_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta17_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta17_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta17_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta18_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta18_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta18_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
            Form1.Box_Opc2.Text = My.Settings.Pregunta19_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta19_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta19_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta20 Then
            ' Each branch repeats the same four steps with its own question's answer-two text and
            ' points, so a change to the reveal logic has to be made in all twenty.
            Form1.Box_Opc2.Text = My.Settings.Pregunta20_Rta2
            Form1.Box_Opc2_Value.Text = My.Settings.Pregunta20_Rta2_Ptos
            Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta20_Rta2_Ptos))
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        End If
        ' Once points have been given out this round and Robo = 2, the pot display is blanked to
        ' "0" and the wrong-answer sound plays. The saved Total_Head is cleared with it, so the
        ' stored pot matches the board.
        If My.Settings.Puntos_Asignados > 0 And My.Settings.Robo = 2 Then
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = "0"
            ' Background mode returns at once, so the handler goes on with the turn count and
            ' transfer checks while the sound plays.
            My.Computer.Audio.Play(My.Resources.respuesta_wawawa, AudioPlayMode.Background)
        Else
            ' Otherwise both team buttons are enabled again and the normal answer sound plays.
            Btn_Left.Enabled = True
            Btn_Right.Enabled = True
            My.Computer.Audio.Play(My.Resources.respuesta, AudioPlayMode.Background)
        End If
        ' Turno goes up by one on each click of this button, after the swap above has read it, so
        ' a click made at Turno 2 swaps the lights and leaves Turno at 3.
        My.Settings.Turno = My.Settings.Turno + 1
        My.Settings.Save()
        ' With Robo = 2, the team whose green light is on takes the whole pot. Left is checked
        ' before right, and only one of the four transfer branches can run per click.
        If My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            ' The pot is added to the saved team total, and the team box is then refreshed from
            ' that total: a Total_Left of 100 plus a pot of 65 gives 165.
            My.Settings.Total_Left = (My.Settings.Total_Left + Val(Form1.Box_Head.Text))
            My.Settings.Save()
            Form1.Box_Left.Text = My.Settings.Total_Left
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            ' Puntos_Asignados goes up once per transfer, and the block above tests it being above
            ' zero to blank the pot on later Robo = 2 clicks.
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            ' Both team buttons stay disabled after a transfer, and Timer_Completado is started
            ' only after the pot has been moved and zeroed.
            Timer_Completado.Start()
        ElseIf My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            My.Settings.Total_Right = (My.Settings.Total_Right + Val(Form1.Box_Head.Text))
            My.Settings.Save()
            Form1.Box_Right.Text = My.Settings.Total_Right
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            Timer_Completado.Start()
        ElseIf My.Settings.Robo = 1 And (Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Derecha.Visible And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            My.Settings.Total_Right = (My.Settings.Total_Right + Val(Form1.Box_Head.Text))
            My.Settings.Save()
            Form1.Box_Right.Text = My.Settings.Total_Right
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            Timer_Completado.Start()
        ElseIf My.Settings.Robo = 1 And (Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Izquierda.Visible And Val(Form1.Box_Head.Text <> 0) Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            My.Settings.Total_Left = (My.Settings.Total_Left + Val(Form1.Box_Head.Text))
            My.Settings.Save()
            Form1.Box_Left.Text = My.Settings.Total_Left
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            Timer_Completado.Start()
        End If
    End Sub
End Class
