' Handles a click on the fifth answer button. It finds which of twenty saved entries matches the
' shown label, shows that entry's fifth text and points on Form1, and adds the points to the head
' total. State lives in My.Settings (Total_Head, Total_Left, Total_Right, Turno, Robo,
' Puntos_Asignados); each change is saved at once and copied into Form1's text boxes. After the
' sum, Robo and Puntos_Asignados decide whether the sum is wiped and which sound plays, and then
' Turno advances. Last, the head total may move to the left or right total, chosen by Robo, by
' which green light on Form1 is visible and, for Robo 1, by Form1's five option boxes.
Option Compare Text

Partial Public Class Form4
    Inherits Form


    ''' <summary>
    ''' Disabling the button at the start keeps a second click from adding the same points again
    ''' while the resize animation runs.
    ''' </summary>
    Private Sub Btn_Answer5_Click(sender As Object, e As EventArgs) Handles Btn_Answer5.Click

        'INICIO DE ANIMACION
        Timer_Resize5.Start()

        'DESHABILITA BOTON
        Btn_Answer5.Enabled = False

        ' Under Option Compare Text this comparison ignores case. Branches are tried from 1 to 20,
        ' so if two saved entries hold the same text the lower number wins. If the label matches
        ' none of them, no box or total changes here, but the rest of the handler still runs.
        If Label_Pregunta.Text = My.Settings.Pregunta1 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta1_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta1_Rta5_Ptos
            ' Val reads the leading number of each text, and text with no leading number counts as
            ' 0. For example, a board of "30" and points of "12" give 42, while points of "abc"
            ' leave 30.
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta1_Rta5_Ptos)
            ' The total is saved right away so it lives in settings as well as on screen, and the
            ' board is then refreshed from the saved value.
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta2 Then
            ' Same three steps as the first branch, using the second saved entry's fifth text and
            ' points.
            Form1.Box_Opc5.Text = My.Settings.Pregunta2_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta2_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta2_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta3_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta3_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta3_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta4_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta4_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta4_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta5_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta5_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta5_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta6_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta6_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta6_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta7_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta7_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta7_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta8_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta8_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta8_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta9_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta9_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta9_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta10_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta10_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta10_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta11_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta11_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta11_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta12_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta12_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta12_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta13_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta13_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta13_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta14_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta14_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta14_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta15_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta15_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta15_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta16_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta16_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta16_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta17_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta17_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta17_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta18_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta18_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta18_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
            Form1.Box_Opc5.Text = My.Settings.Pregunta19_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta19_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta19_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta20 Then
            ' This is the last entry tried; a label matching none of the twenty falls through with
            ' Total_Head untouched.
            Form1.Box_Opc5.Text = My.Settings.Pregunta20_Rta5
            Form1.Box_Opc5_Value.Text = My.Settings.Pregunta20_Rta5_Ptos
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta20_Rta5_Ptos)
            My.Settings.Total_Head = Suma : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head

        End If

        ' VB's And evaluates both sides. The wipe happens only when at least one payout has
        ' already been made and Robo is 2; otherwise the Else path runs.
        If My.Settings.Puntos_Asignados > 0 And My.Settings.Robo = 2 Then 'ANALIZA SI YA SE HA ROBADO EN ESTA RONDA

            ' The saved Total_Head and the board text are both set to zero, so the sum written above
            ' is not kept. A board reading of zero also keeps the payout branches below from paying
            ' again.
            My.Settings.Total_Head = 0 : My.Settings.Save()
            Form1.Box_Head.Text = "0"
            ' Background play returns at once, so the turn count and payout checks below run while
            ' the sound is still playing.
            My.Computer.Audio.Play(My.Resources.respuesta_wawawa, AudioPlayMode.Background)

        Else

            ' Both side buttons are turned on here and turned off again below if a payout branch
            ' runs. They stay usable after this click only when nothing is paid.
            Btn_Left.Enabled = True
            Btn_Right.Enabled = True
            My.Computer.Audio.Play(My.Resources.respuesta, AudioPlayMode.Background)

        End If

        'SUMA UN TURNO POR CADA INTENTO TANTO ACERTANDO COMO NO
        My.Settings.Turno = My.Settings.Turno + 1 : My.Settings.Save()

        'ASIGNA PUNTOS AL ROBO
        If My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then 'ROBA IZQUIERDO

            ' Once the head total is handed out, both side buttons are turned off so they cannot
            ' act on the emptied board.
            Btn_Right.Enabled = False : Btn_Left.Enabled = False

            ' The amount added is whatever the board shows now, which is the sum from the top of
            ' the handler. For example, a left total of 100 and a board of 42 give 142.
            My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
            My.Settings.Save() : Form1.Box_Left.Text = My.Settings.Total_Left

            ' Zeroing the head after paying keeps the same points from being added to a side
            ' twice.
            My.Settings.Total_Head = 0 : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head
            ' Puntos_Asignados counts payouts. Once it is above 0 and Robo is 2, the first check
            ' in this handler wipes the sum on later clicks.
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1 : My.Settings.Save()
            ' Timer_Completado is started only on the four payout paths.
            Timer_Completado.Start()

        ElseIf My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then 'ROBA DERECHO

            ' In the Robo 2 branches left is tested before right, so if both green lights are
            ' visible the left total gets the points.
            Btn_Right.Enabled = False : Btn_Left.Enabled = False

            ' Same steps as the left branch, with the board's value going to Total_Right and
            ' Box_Right.
            My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
            My.Settings.Save() : Form1.Box_Right.Text = My.Settings.Total_Right

            My.Settings.Total_Head = 0 : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1 : My.Settings.Save()
            Timer_Completado.Start()

        ElseIf My.Settings.Robo = 1 And (Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then 'NO ACIERTAN DERECHA

            ' The Robo 1 branches need every option box to differ from its own digit, "1" to "5",
            ' compared as text. For example, if Box_Opc3 still reads "3", neither Robo 1 branch
            ' pays. Here right is tested before left, the reverse of the Robo 2 order.
            Btn_Right.Enabled = False : Btn_Left.Enabled = False

            ' The right total grows by the board's value, read through Val, so a board that reads
            ' no number adds 0.
            My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
            My.Settings.Save() : Form1.Box_Right.Text = My.Settings.Total_Right

            My.Settings.Total_Head = 0 : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head
            ' This increment arms the wipe check near the top, as in the Robo 2 branches.
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1 : My.Settings.Save()
            Timer_Completado.Start()

        ElseIf My.Settings.Robo = 1 And (Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then 'NO ACIERTAN IZQUIERDA

            ' Mirror of the branch above for the left side, reached only when the right green
            ' light is not visible.
            Btn_Right.Enabled = False : Btn_Left.Enabled = False

            My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
            My.Settings.Save() : Form1.Box_Left.Text = My.Settings.Total_Left

            My.Settings.Total_Head = 0 : My.Settings.Save() : Form1.Box_Head.Text = My.Settings.Total_Head
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1 : My.Settings.Save()
            ' After this payout the head is 0 and Puntos_Asignados has grown, so later clicks
            ' start from an empty board.
            Timer_Completado.Start()

        End If

    End Sub

End Class
