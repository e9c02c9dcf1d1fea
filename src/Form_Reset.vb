' Shows a yes/no confirmation that either just closes or puts Form1, Form4 and the saved settings
' back to a starting state. The yes handler writes directly to the default instances of Form1 and
' Form4. It collapses Form1's option panels, zeroes counters both in My.Settings and on screen,
' and sets which Form4 buttons are enabled. It then loads the first question, relabels the five
' option boxes, plays a sound and starts Form4's round timer before closing. Option Compare Text
' makes every string = below case-insensitive, which affects the "0" test and the
' question-matching chain.
Option Compare Text
Public Class Form_Reset
    ''' <summary>
    ''' Declining leaves every form and setting as it was and only closes this dialog.
    ''' </summary>
    Private Sub Btn_No_Click(sender As Object, e As EventArgs) Handles Btn_No.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The order of steps matters. Later If tests read values that earlier lines in this same
    ''' handler set, so moving a block changes which branch runs.
    ''' </summary>
    Private Sub Btn_Si_Click(sender As Object, e As EventArgs) Handles Btn_Si.Click
        ' All five Tapa controls go back to a height of 59.
        Form1.Tapa1.Height = 59
        Form1.Tapa2.Height = 59
        Form1.Tapa3.Height = 59
        Form1.Tapa4.Height = 59
        Form1.Tapa5.Height = 59
        ' Each option box and its paired value box collapse to zero height, so none of them shows
        ' until other code resizes it.
        Form1.Box_Opc1.Height = 0
        Form1.Box_Opc1_Value.Height = 0
        Form1.Box_Opc2.Height = 0
        Form1.Box_Opc2_Value.Height = 0
        Form1.Box_Opc3.Height = 0
        Form1.Box_Opc3_Value.Height = 0
        Form1.Box_Opc4.Height = 0
        Form1.Box_Opc4_Value.Height = 0
        Form1.Box_Opc5.Height = 0
        Form1.Box_Opc5_Value.Height = 0

        ' The Enabled = False that follows a few lines down runs regardless of this test, so
        ' Btn_Error1 ends up disabled either way.
        If Form4.Light_Left.Enabled = True And Form4.Light_Right.Enabled = True Then
            Form4.Btn_Error1.Enabled = False
        End If
        ' Robo and Turno restart at 1. They are persisted at once, so a restart of the program
        ' also begins from 1.
        My.Settings.Robo = 1
        My.Settings.Turno = 1
        My.Settings.Save()

        Form4.Btn_Error1.Enabled = False
        ' Both green indicators are hidden here. The visibility test further down reads these
        ' values back.
        Form1.Foco_Verde_Izquierda.Visible = False
        Form1.Foco_Verde_Derecha.Visible = False
        ' Re-enabling both Light controls here decides the outcome of the Btn_Error1 test near the
        ' end of the handler.
        Form4.Light_Left.Enabled = True
        Form4.Light_Right.Enabled = True

        ' The three totals are zeroed. Total_Head is copied into Box_Head a few lines below.
        My.Settings.Total_Head = 0
        My.Settings.Total_Left = 0
        My.Settings.Total_Right = 0
        ' The Integer 0 is implicitly converted to the text "0" for display.
        Form1.Box_Left.Text = 0
        Form1.Box_Right.Text = 0

        ' This second save persists the zeroed totals together with the earlier Robo and Turno
        ' values.
        My.Settings.Save()

        ' Both indicators were hidden just above. So this handler always reaches the Else branch,
        ' leaving all five answer buttons disabled until other code shows an indicator.
        If Form1.Foco_Verde_Izquierda.Visible = True Or Form1.Foco_Verde_Derecha.Visible = True Then
            Form4.Btn_Answer1.Enabled = True
            Form4.Btn_Answer2.Enabled = True
            Form4.Btn_Answer3.Enabled = True
            Form4.Btn_Answer4.Enabled = True
            Form4.Btn_Answer5.Enabled = True
        Else
            Form4.Btn_Answer1.Enabled = False
            Form4.Btn_Answer2.Enabled = False
            Form4.Btn_Answer3.Enabled = False
            Form4.Btn_Answer4.Enabled = False
            Form4.Btn_Answer5.Enabled = False
        End If

        ' Total_Head was set to 0 above, so Box_Head receives the text "0".
        Form1.Box_Head.Text = My.Settings.Total_Head

        ' Box_Head was just filled from a zeroed total, so this test holds and both Btn_Right and
        ' Btn_Left end up disabled.
        If Form1.Box_Head.Text = "0" Then
            Form4.Btn_Right.Enabled = False
            Form4.Btn_Left.Enabled = False
        End If

        ' Both Light controls were enabled above, so the Else branch runs and Btn_Error1 stays
        ' disabled.
        If Form4.Light_Left.Enabled = False Or Form4.Light_Right.Enabled = False Then
            Form4.Btn_Error1.Enabled = True
        Else
            Form4.Btn_Error1.Enabled = False
        End If

        ' Putting Pregunta1 into the label here sets up the matching chain below. Back is disabled
        ' because this is the first question; Forward stays available.
        Form4.Label_Pregunta.Text = My.Settings.Pregunta1
        Form4.Btn_Back.Enabled = False
        Form4.Btn_Forward.Enabled = True
        ' Total_Errores and Puntos_Asignados are reset and then saved. This is the last save in
        ' the handler, so any setting assigned after it, such as Puntos_Asignados below and
        ' Total_Errores inside the branches, is changed only in memory unless other code saves
        ' later.
        My.Settings.Total_Errores = 0

        My.Settings.Puntos_Asignados = 0
        My.Settings.Save()

        ' Box_Head gets the text "0" again, matching the zeroed total.
        Form1.Box_Head.Text = 0
        My.Settings.Puntos_Asignados = 0


        ' This chain finds the first PreguntaN whose text equals the label (case-insensitively)
        ' and moves the label to the next question. For example, text equal to Pregunta7 becomes
        ' Pregunta8. The label was set to Pregunta1 just above, so when that text reads back
        ' unchanged this first branch is the one taken. It keeps Pregunta1 and starts a new round.
        If Form4.Label_Pregunta.Text = My.Settings.Pregunta1 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta1
            ' Each branch relabels the option boxes "1" to "5" and empties their value boxes, so
            ' the next question starts with blank values.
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
            Form4.Btn_Back.Enabled = False
            My.Settings.Total_Errores = 0
            ' Background mode returns at once, so the sound plays while the handler carries on to
            ' start the timer and close the dialog.
            My.Computer.Audio.Play(My.Resources.ronda1, AudioPlayMode.Background)
            ' Only this branch starts Form4's round timer. The later branches change the question
            ' without starting it.
            Form4.Timer_Rondas.Start()
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta2 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta3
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
            ' Each branch clears Total_Errores so that the new question starts with no errors
            ' counted.
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta3 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta4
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta4 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta5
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta5 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta6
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta6 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta7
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta7 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta8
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta8 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta9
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta9 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta10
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta10 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta11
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta11 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta12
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta12 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta13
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta13 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta14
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta14 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta15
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta15 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta16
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta16 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta17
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta17 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta18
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta18 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta19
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
            My.Settings.Total_Errores = 0
        ElseIf Form4.Label_Pregunta.Text = My.Settings.Pregunta19 Then
            Form4.Label_Pregunta.Text = My.Settings.Pregunta20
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
            My.Settings.Total_Errores = 0
            Form4.Btn_Forward.Enabled = False
        End If

        ' The dialog closes only after all state is written, whichever branch ran or even if none
        ' matched.
        Me.Close()
    End Sub
End Class
