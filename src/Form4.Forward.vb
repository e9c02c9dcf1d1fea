' Advances the question board to its next question when Btn_Forward is clicked, resetting this
' form and the default instance of Form1 for a fresh round. The handler first puts shared state
' back to a starting point. Tapa1 to Tapa5 are restored to 59 pixels and the option boxes are
' collapsed. Timers are stopped, the green indicators are hidden, and the Robo, Turno and
' Total_Head settings are written and saved. It then compares Label_Pregunta.Text with Pregunta1
' through Pregunta19, moves the label to the following setting, resets the five option boxes and
' plays a sound. Option Compare Text makes each of those = comparisons case-insensitive, so
' questions differing only in letter case count as equal.
Option Compare Text
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The outcome depends only on Label_Pregunta.Text and on whether Light_Left and Light_Right
    ''' are enabled on entry; every other control or setting this handler reads has already been
    ''' overwritten earlier in the same handler.
    ''' </summary>
    Private Sub Btn_Forward_Click(sender As Object, e As EventArgs) Handles Btn_Forward.Click
        ' Once Timer_Win_Off is stopped, no further Tick arrives from it until something starts it
        ' again, so it cannot act on the board while this reset runs or afterwards.
        Timer_Win_Off.Stop()
        ' Tapa1 to Tapa5 go back to 59 pixels while the option and value boxes below drop to
        ' height 0, so the new question starts with every answer slot hidden.
        Form1.Tapa1.Height = 59
        Form1.Tapa2.Height = 59
        Form1.Tapa3.Height = 59
        Form1.Tapa4.Height = 59
        Form1.Tapa5.Height = 59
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
        ' This test reads the lights before they are re-enabled a few lines down, so Btn_Error1 is
        ' turned off only when both were already enabled on entry; otherwise its state is left as
        ' it was.
        If Light_Left.Enabled = True And Light_Right.Enabled = True Then
            Btn_Error1.Enabled = False
        End If
        ' Robo and Turno are both put back to 1 and persisted at once with Save, rather than
        ' waiting for a later save.
        My.Settings.Robo = 1
        My.Settings.Turno = 1
        My.Settings.Save()
        ' Timer_Error_Stop and Timer_Campana are halted here; unlike Timer_Rondas, neither is
        ' restarted by this handler.
        Timer_Error_Stop.Stop()
        Timer_Campana.Stop()
        ' Hiding both green indicators on Form1 is what later sends the answer buttons into the
        ' disabled branch below.
        Form1.Foco_Verde_Izquierda.Visible = False
        Form1.Foco_Verde_Derecha.Visible = False
        ' Both lights end enabled regardless of their state on entry, which is why the Btn_Error1
        ' check had to come first.
        Light_Left.Enabled = True
        Light_Right.Enabled = True
        My.Settings.Total_Head = 0
        My.Settings.Save()
        ' Total_Head was just zeroed and saved, and assigning it to Text converts it to the string
        ' "0".
        Form1.Box_Head.Text = My.Settings.Total_Head
        ' Because Box_Head was set to "0" on the previous line, this condition holds on every
        ' pass, so Btn_Right and Btn_Left always end disabled here.
        If Form1.Box_Head.Text = "0" Then
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
        End If
        ' Timer_Rondas starts only after the reset above; its Tick runs on the UI thread, so it
        ' cannot fire before this handler returns and always sees the cleared state.
        Timer_Rondas.Start()
        ' Both Foco_Verde controls were hidden a few lines up, so this test comes out false and
        ' the Else branch disables all five answer buttons.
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
        ' Box_Head is set to "0" again here; the integer is converted to text in the same way.
        Form1.Box_Head.Text = 0
        ' Puntos_Asignados is cleared after the last Save call in this handler, so this handler
        ' itself does not persist the change.
        My.Settings.Puntos_Asignados = 0
        ' The branches below are tried in order and the first match wins: the label is compared
        ' with Pregunta1, Pregunta2 and so on up to Pregunta19, and the matching branch moves it
        ' to the next numbered setting. For example, if the label holds the same text as
        ' Pregunta3, it becomes Pregunta4, the option boxes reset and ronda4 plays. If two
        ' settings hold equal text, the earlier branch is always chosen; if the label matches none
        ' of them, as when it already shows Pregunta20, no branch runs and only the reset above
        ' takes effect.
        If Label_Pregunta.Text = My.Settings.Pregunta1 Then
            Label_Pregunta.Text = My.Settings.Pregunta2
            ' Option boxes get their fixed labels "1" to "5" and the value boxes are emptied;
            ' every branch repeats these same ten assignments, so a change to the slot layout must
            ' be made in each one.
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
            ' Btn_Back is enabled only when leaving the first question; no later branch touches
            ' it.
            Btn_Back.Enabled = True
            ' Total_Errores restarts at 0 for each new question; like Puntos_Asignados it is
            ' changed after the last Save here.
            My.Settings.Total_Errores = 0
            ' Background mode returns at once, so the handler finishes while the sound plays; the
            ' moves to questions 2 to 5 each use their own resource, ronda2 to ronda5.
            My.Computer.Audio.Play(My.Resources.ronda2, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.ronda3, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.ronda4, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.ronda5, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            ' From the move to question 6 onward, every branch plays the same presentacion
            ' resource.
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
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
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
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
            My.Settings.Total_Errores = 0
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
            ' The last branch moves the label to Pregunta20, plays no sound and disables
            ' Btn_Forward, so the button cannot run this handler again until something re-enables
            ' it.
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
            My.Settings.Total_Errores = 0
            'FINALIZAR--------------------
            Btn_Forward.Enabled = False
        End If
    End Sub
End Class
