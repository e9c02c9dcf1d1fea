' Handles the Back button on Form4 by moving the displayed question one step back through the
' Pregunta1 to Pregunta20 settings and resetting the round state for it. The handler works on the
' default instance of Form1. It sets Form1's five Tapa panels to 59 pixels high, collapses the
' option boxes and their value boxes, hides both Foco_Verde lights and zeroes Box_Head. Robo,
' Turno and Total_Head are persisted with Save, while Puntos_Asignados and Total_Errores are
' changed after the last Save and stay in memory only. Option Compare Text makes every question
' comparison below case-insensitive.
Option Compare Text

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reset steps before the question lookup run on every click. This includes clicks made
    ''' while the label shows Pregunta1 or text that matches no setting, so such a click still
    ''' resets the round without moving the question.
    ''' </summary>
    Private Sub Btn_Back_Click(sender As Object, e As EventArgs) Handles Btn_Back.Click
        ' Timer_Win_Off, Timer_Error_Stop and Timer_Campana are all stopped in this handler, while
        ' Timer_Rondas is started. After a Back click, Timer_Rondas is the only one of these four
        ' that keeps ticking.
        Timer_Win_Off.Stop()
        ' Each of the five Tapa controls on Form1 returns to 59 pixels high, one for each of the
        ' five option slots collapsed next.
        Form1.Tapa1.Height = 59
        Form1.Tapa2.Height = 59
        Form1.Tapa3.Height = 59
        Form1.Tapa4.Height = 59
        Form1.Tapa5.Height = 59
        ' A height of 0 hides both the option box and its value box in every slot. The text
        ' written into them further down stays out of sight until other code gives them height
        ' again.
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
        'Botones
        If Light_Left.Enabled And Light_Right.Enabled Then
            Btn_Error1.Enabled = False
        End If
        ' Robo and Turno both return to 1 and are persisted at once with Save.
        My.Settings.Robo = 1
        My.Settings.Turno = 1
        My.Settings.Save()

        Timer_Error_Stop.Stop()
        Timer_Campana.Stop()
        ' Total_Head is zeroed and saved separately, and Box_Head on Form1 is filled from it a few
        ' steps later, so the box shows 0.
        My.Settings.Total_Head = 0
        My.Settings.Save()
        ' Hiding both green lights here decides the answer-button test further down: with neither
        ' visible, that test always takes the Else branch.
        Form1.Foco_Verde_Izquierda.Visible = False
        Form1.Foco_Verde_Derecha.Visible = False
        'Botones Otros
        Light_Left.Enabled = True
        Light_Right.Enabled = True

        ' The numeric setting is converted to text. Because Total_Head was just set to 0, the text
        ' is "0", so the If below matches and disables Btn_Right and Btn_Left, although both are
        ' enabled again a few lines later.
        Form1.Box_Head.Text = My.Settings.Total_Head
        If Form1.Box_Head.Text = "0" Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
        End If

        ' Both lights were hidden just above, so this condition is False on every click and all
        ' five answer buttons end this handler disabled.
        If (Form1.Foco_Verde_Izquierda.Visible = True Or Form1.Foco_Verde_Derecha.Visible = True) Then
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


        ' These assignments run after the "0" check, so Btn_Right and Btn_Left always finish
        ' enabled, whatever that check did.
        Btn_Right.Enabled = True
        Btn_Left.Enabled = True

        ' Background mode makes Play return at once, so the rest of the handler keeps running
        ' while the presentacion sound plays.
        Timer_Rondas.Start()
        My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)

        ' The integer 0 is converted to the text "0". Puntos_Asignados is zeroed after this
        ' handler's last Save, so the new value is persisted only if other code saves the
        ' settings.
        Form1.Box_Head.Text = 0
        My.Settings.Puntos_Asignados = 0

        ' The ElseIf chain compares the shown question with Pregunta2 through Pregunta20 in order
        ' and replaces it with the setting one number lower. For example, a label equal to
        ' Pregunta7 becomes Pregunta6. Only the first matching branch runs, so if two settings
        ' hold the same text, the lower-numbered one decides. A label equal only to Pregunta1, or
        ' matching no setting, is left unchanged.
        If Label_Pregunta.Text = My.Settings.Pregunta2 Then
            Label_Pregunta.Text = My.Settings.Pregunta1
            ' Every branch resets the five option labels to 1 through 5 and clears Total_Errores.
            ' Only the first and last branches also change navigation buttons.
            Form1.Box_Opc1.Text = "1"
            Form1.Box_Opc2.Text = "2"
            Form1.Box_Opc3.Text = "3"
            Form1.Box_Opc4.Text = "4"
            Form1.Box_Opc5.Text = "5"
            ' Stepping back to Pregunta1 fills the value boxes with "0" through numeric
            ' conversion, while every other branch leaves them empty.
            Form1.Box_Opc1_Value.Text = 0
            Form1.Box_Opc2_Value.Text = 0
            Form1.Box_Opc3_Value.Text = 0
            Form1.Box_Opc4_Value.Text = 0
            Form1.Box_Opc5_Value.Text = 0
            ' Back is disabled once the first question is reached, so the button produces no
            ' further clicks until other code enables it.
            Btn_Back.Enabled = False
            My.Settings.Total_Errores = 0

        ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
            Label_Pregunta.Text = My.Settings.Pregunta2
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
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
            Label_Pregunta.Text = My.Settings.Pregunta11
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
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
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
            My.Settings.Total_Errores = 0
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta20 Then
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
            Btn_Forward.Enabled = True
            My.Settings.Total_Errores = 0


        End If

    End Sub

End Class
