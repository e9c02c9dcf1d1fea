' Resets and starts a question round the first time the start button is pressed. A counter kept in
' My.Settings tracks that first press. The code clears the saved totals and the scoreboard
' controls on Form1, loads the first stored question, plays the round sound and starts the round
' timer. The counters it clears are saved through My.Settings, so the reset persists even if the
' program is restarted. Later presses do not reset anything; they only open Form_Reset. Option
' Compare Text makes every string comparison in the file case-insensitive, including the checks of
' the question label against the stored questions.
Option Compare Text

Imports System.Media

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Btn_Start_Click(sender As Object, e As EventArgs) Handles Btn_Start.Click

        ' Iniciar works as a one-shot gate: it is 0 only before the first start. Once raised to 1,
        ' any further click goes to the Else branch and shows Form_Reset, until the setting is set
        ' back to 0.
        If My.Settings.Iniciar = 0 Then
            My.Settings.Iniciar = My.Settings.Iniciar + 1
            ' Saving straight after the increment persists the gate before any of the later work
            ' runs. A restart during this method therefore still counts as a start.
            My.Settings.Save()

            If Light_Left.Enabled = True And Light_Right.Enabled = True Then
                Btn_Error1.Enabled = False
            End If

            ' Robo and Turno are both put back to 1 and saved before any control on either form is
            ' changed.
            My.Settings.Robo = 1
            My.Settings.Turno = 1
            My.Settings.Save()
            Btn_Error1.Enabled = False
            ' Hiding both green lights here settles the visibility test further down. With both
            ' invisible, the answer buttons always end up disabled after a start.
            Form1.Foco_Verde_Izquierda.Visible = False
            Form1.Foco_Verde_Derecha.Visible = False

            ' Both lights are enabled here, which later makes the light check take the branch that
            ' keeps Btn_Error1 disabled.
            Light_Left.Enabled = True
            Light_Right.Enabled = True
            ' The three running totals are zeroed in settings, and the two side boxes on Form1
            ' show 0. Assigning the integer 0 to Text converts it to the string "0".
            My.Settings.Total_Head = 0
            My.Settings.Total_Left = 0
            My.Settings.Total_Right = 0
            Form1.Box_Left.Text = (0)
            Form1.Box_Right.Text = (0)
            My.Settings.Save()

            ' Example: both green lights were hidden just above, so Visible is False for each and
            ' the Or yields False. All five answer buttons are then disabled until other code
            ' shows a light again.
            If Form1.Foco_Verde_Izquierda.Visible = True Or Form1.Foco_Verde_Derecha.Visible = True Then
                Btn_Answer1.Enabled = True
                Btn_Answer2.Enabled = True
                Btn_Answer3.Enabled = True
                Btn_Answer4.Enabled = True
                Btn_Answer5.Enabled = True
            Else
                Btn_Answer1.Enabled = False
                Btn_Answer2.Enabled = False
                Btn_Answer3.Enabled = False
                Btn_Answer4.Enabled = False
                Btn_Answer5.Enabled = False
            End If


            ' Total_Head was zeroed above, so Box_Head shows "0", the test below is True, and the
            ' left and right buttons start disabled.
            Form1.Box_Head.Text = My.Settings.Total_Head

            If Form1.Box_Head.Text = "0" Then
                Btn_Right.Enabled = False
                Btn_Left.Enabled = False
            End If

            ' Both lights were enabled above, so neither is False and Btn_Error1 stays disabled.
            ' The True branch only matters if that enabling step is moved or removed.
            If Light_Left.Enabled = False Or Light_Right.Enabled = False Then
                Btn_Error1.Enabled = True

            Else
                Btn_Error1.Enabled = False
            End If

            ' The question label goes back to the first stored question. Back is disabled because
            ' no earlier question exists, and Forward is enabled so the host can move on.
            Label_Pregunta.Text = My.Settings.Pregunta1
            Btn_Back.Enabled = False
            Btn_Forward.Enabled = True
            ' The error count and assigned points are zeroed and saved together with the earlier
            ' values, so a restart after this point also begins from clean counts.
            My.Settings.Total_Errores = 0
            My.Settings.Puntos_Asignados = 0

            My.Settings.Save()
            Form1.Box_Head.Text = 0
            My.Settings.Puntos_Asignados = 0

            ' Making all five covers visible hides the previous round's answers on Form1 before
            ' the new question is shown.
            Form1.Tapa1.Visible = True
            Form1.Tapa2.Visible = True
            Form1.Tapa3.Visible = True
            Form1.Tapa4.Visible = True
            Form1.Tapa5.Visible = True


            ' The label was just set to Pregunta1, so this comparison succeeds here. The branch
            ' therefore resets the options for question one, plays the round sound and starts the
            ' timer.
            If Label_Pregunta.Text = My.Settings.Pregunta1 Then
                Label_Pregunta.Text = My.Settings.Pregunta1
                ' The option boxes get their numbers 1 to 5 back and the matching value boxes are
                ' emptied. Every branch of this chain repeats the same reset.
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
                Btn_Back.Enabled = False

                My.Settings.Total_Errores = 0
                ' Background mode returns at once while the sound plays, so the round timer starts
                ' without waiting for the audio to finish.
                My.Computer.Audio.Play(My.Resources.ronda1, AudioPlayMode.Background)
                Timer_Rondas.Start()
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta2 Then
                Label_Pregunta.Text = My.Settings.Pregunta3
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
                Label_Pregunta.Text = My.Settings.Pregunta4
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
                Label_Pregunta.Text = My.Settings.Pregunta5
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
                Label_Pregunta.Text = My.Settings.Pregunta6
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
                Label_Pregunta.Text = My.Settings.Pregunta7
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
                Label_Pregunta.Text = My.Settings.Pregunta8
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
                Label_Pregunta.Text = My.Settings.Pregunta9
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
                Label_Pregunta.Text = My.Settings.Pregunta10
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
                Label_Pregunta.Text = My.Settings.Pregunta12
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
                Label_Pregunta.Text = My.Settings.Pregunta13
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
                Label_Pregunta.Text = My.Settings.Pregunta14
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
                Label_Pregunta.Text = My.Settings.Pregunta15
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
                Label_Pregunta.Text = My.Settings.Pregunta16
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
                Label_Pregunta.Text = My.Settings.Pregunta17
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
                Label_Pregunta.Text = My.Settings.Pregunta18
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
                Label_Pregunta.Text = My.Settings.Pregunta19
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
            ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
                Label_Pregunta.Text = My.Settings.Pregunta20
                Form1.Box_Opc1.Text = "1"
                Form1.Box_Opc2.Text = "2"
                Form1.Box_Opc3.Text = "3"
                Form1.Box_Opc4.Text = "4"
                Form1.Box_Opc5.Text = "5"
                Form1.Box_Opc1_Value.Text = ""
                Form1.Box_Opc2_Value.Text = ""
                Form1.Box_Opc3_Value.Text = ""
                Form1.Box_Opc4_Value.Text = ""
                Form1.Box_Opc5_Value.Text = ""
                ' Disabling Forward once the label holds Pregunta20 stops the host from stepping
                ' past the final question.
                Btn_Forward.Enabled = False
            End If
        Else
            ' Any press after the first start lands here, because Iniciar is no longer 0. In that
            ' case this method changes no game state and only shows Form_Reset.
            Form_Reset.Show()
        End If

    End Sub

End Class
