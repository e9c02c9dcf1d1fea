' Runs the host panel for a scoreboard shown on Form1's default instance. Its buttons and timers
' set Form1's green turn lights, the three cross images, the round banner, the team score boxes
' and the Tapa_Win cover. Strike count, Turno, Robo, totals and the laughter index live in
' My.Settings, and every Save writes them all, so they persist between runs. Most effects are
' timer chains: a click starts a timer, and its Tick starts the next one and stops the earlier
' ones. Load also starts Timer1, which hides this form and shows Form5 once the stored expiry date
' has passed.
Option Compare Text

Partial Public Class Form4
    Inherits Form

    ''' <summary>
    ''' Registers one miss. The first If reacts to the current board. The second If then moves the
    ''' strike counter Total_Errores on the cycle 0→1→2→0 and shows one more cross per click. Both
    ''' blocks run on the same click, so a single click can start a timer in each block.
    ''' </summary>
    Private Sub Btn_Error1_Click(sender As Object, e As EventArgs) Handles Btn_Error1.Click
        My.Computer.Audio.Play(My.Resources.no_esta, AudioPlayMode.Background)
        My.Settings.Turno += 1
        ' Box_Head.Text is compared with a number, so VB converts the text to a number first; text
        ' that is not numeric makes the comparison throw.
        If Form1.Box_Head.Text = 0 And Form1.Foco_Verde_Derecha.Visible = True Then
            Error1.Start()
        ElseIf Form1.Box_Head.Text = 0 And Form1.Foco_Verde_Izquierda.Visible = True Then
            Error1.Start()
        ElseIf My.Settings.Turno = 3 And Form1.Box_Head.Text > 0 And My.Settings.Total_Errores = 1 And Form1.Box_Opc1.Text = "1" Then
            Form1.Img_Tache1.Visible = True
            My.Settings.Total_Errores = 1
            My.Settings.Save()
            Timer_Error_Stop.Start()
        End If
        ' With the counter at 1, this click shows the second cross and moves the counter to 2.
        ' Error2 later starts Timer_Error_Stop, which hides the crosses.
        If My.Settings.Total_Errores = 1 Then
            Form1.Img_Tache2.Visible = True
            My.Settings.Total_Errores += 1
            My.Settings.Save()
            Error2.Start()
        ElseIf My.Settings.Total_Errores = 2 Then
            ' The third strike shows the third cross, adds one to Robo and leaves the counter at 0
            ' (it is incremented and then overwritten). The green light then moves to the other
            ' side.
            My.Settings.Robo += 1
            Form1.Img_Tache3.Visible = True
            My.Settings.Total_Errores += 1
            My.Settings.Total_Errores = 0
            My.Settings.Save()
            If Form1.Foco_Verde_Izquierda.Visible = True Then
                Form1.Foco_Verde_Derecha.Visible = True
                Form1.Foco_Verde_Izquierda.Visible = False
                Btn_Error1.Enabled = True
            ElseIf Form1.Foco_Verde_Derecha.Visible = True Then
                Form1.Foco_Verde_Derecha.Visible = False
                Form1.Foco_Verde_Izquierda.Visible = True
                Btn_Error1.Enabled = True
            End If
            Error3.Start()
            Error3_Campana.Start()
        ElseIf My.Settings.Total_Errores = 0 Then
            ' Once Robo has reached 2, a strike starting a new cycle ends the round. The points in
            ' Box_Head go to the team opposite the lit side, both transfer buttons are disabled
            ' and the bell timer chain starts.
            If My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible = True Then
                Timer_Campana.Start()
                Btn_Right.Enabled = False
                Btn_Left.Enabled = False
                ' Val reads the box leniently. For example, Box_Head "40" with Total_Right 100
                ' gives Total_Right 140, and Box_Head is then reset to 0.
                My.Settings.Total_Right += Val(Form1.Box_Head.Text)
                My.Settings.Save()
                Form1.Box_Right.Text = My.Settings.Total_Right
                My.Settings.Total_Head = 0
                My.Settings.Save()
                Form1.Box_Head.Text = My.Settings.Total_Head
                My.Settings.Puntos_Asignados += 1
                My.Settings.Save()
            ElseIf My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible = True Then
                Timer_Campana.Start()
                Btn_Right.Enabled = False
                Btn_Left.Enabled = False
                My.Settings.Total_Left += Val(Form1.Box_Head.Text)
                My.Settings.Save()
                Form1.Box_Left.Text = My.Settings.Total_Left
                My.Settings.Total_Head = 0
                My.Settings.Save()
                Form1.Box_Head.Text = My.Settings.Total_Head
                My.Settings.Puntos_Asignados += 1
                My.Settings.Save()
            End If
            ' This runs on every 0-count click, even after a round has just ended, so the first
            ' cross always appears and the counter becomes 1.
            Form1.Img_Tache1.Visible = True
            My.Settings.Total_Errores += 1
            My.Settings.Save()
            Error1.Start()
        End If
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        Form_Salir.Show()
    End Sub

    Private Sub Timer_Rondas_Tick(sender As Object, e As EventArgs) Handles Timer_Rondas.Tick
        ' Finds the stored question whose text matches the question label and shows "RONDA n" on
        ' Form1. Option Compare Text makes the match ignore case, and the first match wins. With
        ' no match the banner is left as it is, but Timer_Stop still starts.
        If Label_Pregunta.Text = My.Settings.Pregunta1 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 1"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta2 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 2"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 3"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 4"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 5"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 6"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 7"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 8"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 9"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 10"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 11"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 12"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 13"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 14"
            ' Only round 14 also plays a sound.
            My.Computer.Audio.Play(My.Resources.presentacion, AudioPlayMode.Background)
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 15"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 16"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 17"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 18"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 19"
        ElseIf Label_Pregunta.Text = My.Settings.Pregunta20 Then
            Form1.Label_Rondas.Visible = True
            Form1.Label_Rondas.Text = "RONDA 20"
        End If
        Timer_Stop.Start()
    End Sub

    ''' <summary>
    ''' Ends the banner: it hides it and stops both timers, so Timer_Rondas shows it once per Start.
    ''' </summary>
    Private Sub Timer_Stop_Tick(sender As Object, e As EventArgs) Handles Timer_Stop.Tick
        Timer_Rondas.Stop()
        Form1.Label_Rondas.Visible = False
        Timer_Stop.Stop()
    End Sub

    ''' <summary>
    ''' Each of the three strike timers only hands off to Timer_Error_Stop, so a cross stays visible
    ''' for the strike timer's interval plus Timer_Error_Stop's.
    ''' </summary>
    Private Sub Error1_Tick(sender As Object, e As EventArgs) Handles Error1.Tick
        Timer_Error_Stop.Start()
    End Sub

    Private Sub Error3_Tick(sender As Object, e As EventArgs) Handles Error3.Tick
        Timer_Error_Stop.Start()
    End Sub

    Private Sub Error2_Tick(sender As Object, e As EventArgs) Handles Error2.Tick
        Timer_Error_Stop.Start()
    End Sub

    Private Sub Timer_Error_Stop_Tick(sender As Object, e As EventArgs) Handles Timer_Error_Stop.Tick
        ' When the board holds 0 points, the strike count is reset to 0 and the light is moved to
        ' the other side. Which branch runs depends on Robo and on which light is lit.
        If Form1.Box_Head.Text = 0 And Form1.Foco_Verde_Derecha.Visible = True Then
            If My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible = True Then
                Form1.Foco_Verde_Derecha.Visible = True
                Form1.Foco_Verde_Izquierda.Visible = False
            ElseIf My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible = True Then
                Form1.Foco_Verde_Derecha.Visible = False
                Form1.Foco_Verde_Izquierda.Visible = True
            ElseIf My.Settings.Robo = 1 And Form1.Foco_Verde_Izquierda.Visible = True Then
                Form1.Foco_Verde_Derecha.Visible = True
                Form1.Foco_Verde_Izquierda.Visible = False
                Form1.Img_Tache1.Visible = True
                My.Settings.Total_Errores = 0
                My.Settings.Save()
            ElseIf My.Settings.Robo = 1 And Form1.Foco_Verde_Derecha.Visible = True Then
                Form1.Foco_Verde_Derecha.Visible = False
                Form1.Foco_Verde_Izquierda.Visible = True
                Form1.Img_Tache1.Visible = True
                My.Settings.Total_Errores = 0
                My.Settings.Save()
            End If
        ElseIf Form1.Box_Head.Text = 0 And Form1.Foco_Verde_Izquierda.Visible = True Then
            Form1.Foco_Verde_Derecha.Visible = True
            Form1.Foco_Verde_Izquierda.Visible = False
            Form1.Img_Tache1.Visible = True
            My.Settings.Total_Errores = 0
            My.Settings.Save()
        ElseIf My.Settings.Turno = 3 And Form1.Box_Head.Text > 0 And My.Settings.Total_Errores = 1 And Form1.Box_Opc1.Text = "1" Then
            Form1.Img_Tache1.Visible = True
            My.Settings.Total_Errores = 0
            My.Settings.Save()
        End If
        ' Every path ends here: all strike timers stop and all three crosses are hidden, including
        ' any cross set visible earlier in this same tick.
        Error1.Stop()
        Error2.Stop()
        Error3.Stop()
        Form1.Img_Tache1.Visible = False
        Form1.Img_Tache2.Visible = False
        Form1.Img_Tache3.Visible = False
        Timer_Error_Stop.Stop()
        Error3_Campana.Stop()
    End Sub

    ''' <summary>
    ''' Gives the turn to the right side and enables the miss and answer buttons. While the board
    ''' holds 0 points, both light buttons are disabled, so the first pick cannot be changed.
    ''' </summary>
    Private Sub Light_Right_Click(sender As Object, e As EventArgs) Handles Light_Right.Click
        My.Computer.Audio.Play(My.Resources.triangulo, AudioPlayMode.Background)
        Form1.Foco_Verde_Derecha.Visible = True
        Form1.Foco_Verde_Izquierda.Visible = False
        If Form1.Box_Head.Text = 0 Then
            Light_Right.Enabled = False
        End If

        If Form1.Box_Head.Text = 0 Then
            Light_Left.Enabled = False
        End If
        Btn_Error1.Enabled = True
        Btn_Answer1.Enabled = True
        Btn_Answer2.Enabled = True
        Btn_Answer3.Enabled = True
        Btn_Answer4.Enabled = True
        Btn_Answer5.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of Light_Right_Click for the left side.
    ''' </summary>
    Private Sub Light_Left_Click(sender As Object, e As EventArgs) Handles Light_Left.Click
        My.Computer.Audio.Play(My.Resources.triangulo, AudioPlayMode.Background)
        Form1.Foco_Verde_Derecha.Visible = False
        Form1.Foco_Verde_Izquierda.Visible = True
        If Form1.Box_Head.Text = 0 Then
            Light_Right.Enabled = False
        End If
        If Form1.Box_Head.Text = 0 Then
            Light_Left.Enabled = False
        End If
        Btn_Error1.Enabled = True
        Btn_Answer1.Enabled = True
        Btn_Answer2.Enabled = True
        Btn_Answer3.Enabled = True
        Btn_Answer4.Enabled = True
        Btn_Answer5.Enabled = True
    End Sub

    Private Sub Btn_Risas_Click(sender As Object, e As EventArgs) Handles Btn_Risas.Click
        ' Plays laughter clips in turn using the saved Risas index: 0→1→2→3→4 and then back to 0.
        ' Any other saved value plays nothing and is never changed.
        If My.Settings.Risas = 0 Then
            My.Computer.Audio.Play(My.Resources.risas_publico, AudioPlayMode.Background)
            My.Settings.Risas += 1
            My.Settings.Save()
        ElseIf My.Settings.Risas = 1 Then
            My.Computer.Audio.Play(My.Resources.risas_publico2, AudioPlayMode.Background)
            My.Settings.Risas += 1
            My.Settings.Save()
        ElseIf My.Settings.Risas = 2 Then
            My.Computer.Audio.Play(My.Resources.risas_publico3, AudioPlayMode.Background)
            My.Settings.Risas += 1
            My.Settings.Save()
        ElseIf My.Settings.Risas = 3 Then
            My.Computer.Audio.Play(My.Resources.risas_publico4, AudioPlayMode.Background)
            My.Settings.Risas += 1
            My.Settings.Save()
        ElseIf My.Settings.Risas = 4 Then
            My.Computer.Audio.Play(My.Resources.risas_publico5, AudioPlayMode.Background)
            My.Settings.Risas = 0
            My.Settings.Save()
        End If
    End Sub

    Private Sub Btn_Aplausos_Click(sender As Object, e As EventArgs) Handles Btn_Aplausos.Click
        My.Computer.Audio.Play(My.Resources.efecto_aplausos, AudioPlayMode.Background)
    End Sub

    Private Sub Btn_Puntaje_Click(sender As Object, e As EventArgs) Handles Btn_Puntaje.Click
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Copies Form1's title into the question label. Then it either runs the trial flow or, when
    ''' ProductoRegistrado is set, sets the button states from Form1's board.
    ''' </summary>
    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_Pregunta.Text = Form1.Label_Title.Text

        If My.Settings.ProductoRegistrado = False Then
            ' Only on the first run does it store an expiry 15 days from now and set Haingresado.
            ' Later runs reuse the saved date, so restarting does not extend it.
            If My.Settings.Haingresado = False Then
                MsgBox("Bienvenido a esta versión de Prueba")
                Timer1.Start()
                Form5.Label_Fecha.Text = Date.Now
                My.Settings.fechaCaducidad = DateTime.Now.AddDays(15)
                My.Settings.Haingresado = True
                Form5.Label_Caducidad.Text = My.Settings.fechaCaducidad
                My.Settings.Save()
            Else
                MsgBox("Hola nuevamente, recuerde que está usando una versión de prueba")
                Timer1.Start()
                Form5.Label_Fecha.Text = Date.Now
                Form5.Label_Caducidad.Text = My.Settings.fechaCaducidad
            End If
        Else
            ' Answer, navigation and light buttons all start disabled. A light is picked again
            ' later, through Light_Right or Light_Left.
            Btn_Answer1.Enabled = False
            Btn_Answer2.Enabled = False
            Btn_Answer3.Enabled = False
            Btn_Answer4.Enabled = False
            Btn_Answer5.Enabled = False
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            Btn_Back.Enabled = False
            Btn_Forward.Enabled = False
            Light_Left.Enabled = False
            Light_Right.Enabled = False
            If Form1.Box_Head.Text = "0" Then
                Btn_Right.Enabled = False
                Btn_Left.Enabled = False
            End If
            ' Both lights were just disabled, so this test is true. Its result is then overwritten
            ' by the block below, which decides from Form1's green lights.
            If Not Light_Left.Enabled = True Or Not Light_Right.Enabled = True Then
                Btn_Error1.Enabled = True
            Else
                Btn_Error1.Enabled = False
            End If
            If Form1.Foco_Verde_Izquierda.Visible = True Or Form1.Foco_Verde_Derecha.Visible = True Then
                Btn_Error1.Enabled = True
                Btn_Answer1.Enabled = True
                Btn_Answer2.Enabled = True
                Btn_Answer3.Enabled = True
                Btn_Answer4.Enabled = True
                Btn_Answer5.Enabled = True
            Else
                Btn_Error1.Enabled = False
                Btn_Answer1.Enabled = False
                Btn_Answer2.Enabled = False
                Btn_Answer3.Enabled = False
                Btn_Answer4.Enabled = False
                Btn_Answer5.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bell chain: Timer_Campana hands off to Timer_Termina and stops itself.
    ''' </summary>
    Private Sub Timer_Campana_Tick(sender As Object, e As EventArgs) Handles Timer_Campana.Tick
        Timer_Termina.Start()
        Timer_Campana.Stop()
    End Sub

    Private Sub Error3_Campana_Tick(sender As Object, e As EventArgs) Handles Error3_Campana.Tick

    End Sub

    ''' <summary>
    ''' Keeps restarting the bell chain on every tick until Timer_Termina_Tick stops it.
    ''' </summary>
    Private Sub Timer_Completado_Tick(sender As Object, e As EventArgs) Handles Timer_Completado.Tick
        Timer_Campana.Start()
    End Sub

    ''' <summary>
    ''' Plays the ending sound, starts the win display and stops every other timer in the chain.
    ''' That includes Timer_Win_Off, which does not stop itself.
    ''' </summary>
    Private Sub Timer_Termina_Tick(sender As Object, e As EventArgs) Handles Timer_Termina.Tick
        My.Computer.Audio.Play(My.Resources.termina, AudioPlayMode.Background)
        Timer_Win.Start()
        Timer_Campana.Stop()
        Timer_Completado.Stop()
        Timer_Termina.Stop()
        Timer_Win_Off.Stop()
    End Sub

    Private Sub Btn_Plus_Click(sender As Object, e As EventArgs) Handles Btn_Plus.Click
        Form5.Show()
    End Sub

    ''' <summary>
    ''' Refreshes the current-time label on Form5; called on each Timer1 tick.
    ''' </summary>
    Sub actualizarTiempo()
        Form5.Label_Fecha.Text = Date.Now
    End Sub

    ''' <summary>
    ''' Runs while the trial is active. Once the current time passes the saved expiry, it hides this
    ''' form, shows Form5 and stops checking.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        actualizarTiempo()
        If DateTime.Now > My.Settings.fechaCaducidad Then
            Me.Hide()
            Form5.Show()
            Timer1.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Shows the win cover and starts Timer_Win_Off, whose tick stops Timer_Win and hides the cover
    ''' again.
    ''' </summary>
    Private Sub Timer_Win_Tick(sender As Object, e As EventArgs) Handles Timer_Win.Tick
        Form1.Tapa_Win.Visible = True
        Timer_Win_Off.Start()
    End Sub

    Private Sub Timer_Win_Off_Tick(sender As Object, e As EventArgs) Handles Timer_Win_Off.Tick
        Timer_Win.Stop()
        Form1.Tapa_Win.Visible = False
    End Sub

End Class
