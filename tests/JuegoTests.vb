''' <summary>
''' The host's panel (Form4) driving the board (Form1), as a host clicks it.
''' </summary>
Public Class JuegoTests

    ''' <summary>
    ''' Non-zero totals are stored before the start so that the new game's zeroing can be seen;
    ''' Empezar also fills round 1 with five answers worth 30, 25, 20, 15 and 10.
    ''' </summary>
    <Fact>
    Sub NuevoJuego_ZeroesScoresShowsRound1AndItsBanner()
        Jugar(Sub()
                  My.Settings.Total_Left = 40
                  My.Settings.Total_Right = 15
                  Empezar()
                  Assert.Equal(My.Settings.Pregunta1, Controles.Label_Pregunta.Text)
                  Assert.Equal({"0", "0", "0"}, {Tablero.Box_Left.Text, Tablero.Box_Right.Text, Tablero.Box_Head.Text})
                  Assert.Equal(0, My.Settings.Total_Left + My.Settings.Total_Right)
                  Assert.True(Tablero.Tapa1.Visible AndAlso Tablero.Tapa5.Visible)
                  ' The "RONDA 1" banner shows and hides on a timer, so Esperar pumps messages
                  ' until it appears and then allows up to 12 seconds for it to go.
                  Assert.True(Esperar(Function() Tablero.Label_Rondas.Visible))
                  Assert.Equal("RONDA 1", Tablero.Label_Rondas.Text)
                  Assert.True(Esperar(Function() Not Tablero.Label_Rondas.Visible, 12000))
              End Sub)
    End Sub

    ''' <summary>
    ''' Trace: left buzzes, answer 1 puts 30 in the pot and Btn_Left pays it; answer 2 adds 25 and
    ''' Btn_Right pays it; Forward then moves to round 2 with totals of 30 and 25.
    ''' </summary>
    <Fact>
    Sub SecondStart_OpensResetAndChangesNoScore_Si_ZeroesBothTeamsAndGoesBackToRound1()
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer1.PerformClick()
                  Controles.Btn_Left.PerformClick()
                  Controles.Btn_Answer2.PerformClick()
                  Controles.Btn_Right.PerformClick()
                  Controles.Btn_Forward.PerformClick()
                  ' Pressing start in the middle of a game opens Form_Reset instead of restarting,
                  ' so the totals and the round 2 question must still stand until the dialog is
                  ' answered.
                  Controles.Btn_Start.PerformClick()
                  Assert.Contains(My.Forms.Form_Reset, Abiertos())
                  Assert.Equal({30, 25}, {My.Settings.Total_Left, My.Settings.Total_Right})
                  Assert.Equal(My.Settings.Pregunta2, Controles.Label_Pregunta.Text)
                  ' Btn_Si zeroes both stored totals and both board boxes, goes back to round 1
                  ' with Back disabled, and closes the dialog.
                  My.Forms.Form_Reset.Btn_Si.PerformClick()
                  Assert.Equal({0, 0}, {My.Settings.Total_Left, My.Settings.Total_Right})
                  Assert.Equal({"0", "0"}, {Tablero.Box_Left.Text, Tablero.Box_Right.Text})
                  Assert.Equal(My.Settings.Pregunta1, Controles.Label_Pregunta.Text)
                  Assert.False(Controles.Btn_Back.Enabled)
                  Assert.DoesNotContain(Abiertos(), Function(f) TypeOf f Is Form_Reset)
              End Sub)
    End Sub

    <Fact>
    Sub Reset_No_ClosesOnlyTheDialog()
        ' Here 30 has already been paid to the left team; Btn_No must close the dialog and leave
        ' that score and the host panel as they were.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer1.PerformClick()
                  Controles.Btn_Left.PerformClick()
                  Controles.Btn_Start.PerformClick()
                  My.Forms.Form_Reset.Btn_No.PerformClick()
                  Assert.DoesNotContain(Abiertos(), Function(f) TypeOf f Is Form_Reset)
                  Assert.Equal(30, My.Settings.Total_Left)
                  Assert.Equal("30", Tablero.Box_Left.Text)
                  Assert.True(Controles.Visible)
              End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Sub Buzz_LightsThatTeamOpensAnswersAndLocksBothLights(izquierda As Boolean)
        ' Runs once for each team: only the buzzing team's green light shows, the answer and
        ' strike buttons open, and both buzz buttons lock so the other team cannot buzz in as
        ' well.
        Jugar(Sub()
                  Empezar()
                  ' Answers stay locked until a team has buzzed.
                  Assert.False(Controles.Btn_Answer1.Enabled)
                  If izquierda Then Controles.Light_Left.PerformClick() Else Controles.Light_Right.PerformClick()
                  Assert.Equal(izquierda, Tablero.Foco_Verde_Izquierda.Visible)
                  Assert.Equal(Not izquierda, Tablero.Foco_Verde_Derecha.Visible)
                  Assert.True(Controles.Btn_Answer1.Enabled AndAlso Controles.Btn_Answer5.Enabled AndAlso Controles.Btn_Error1.Enabled)
                  Assert.False(Controles.Light_Left.Enabled OrElse Controles.Light_Right.Enabled)
              End Sub)
    End Sub

    <Fact>
    Sub Reveal_ShowsAnswersAndPointsAddsThemToThePotAndOpensTheRow()
        ' Answers 1 and 2 put 30 and 25 in the pot, shown in Box_Head and stored in Total_Head as
        ' 55; no team has been paid yet, so Total_Left is still 0.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer1.PerformClick()
                  Controles.Btn_Answer2.PerformClick()
                  Assert.Equal({"Sol", "30", "Luna", "25"}, {Tablero.Box_Opc1.Text, Tablero.Box_Opc1_Value.Text, Tablero.Box_Opc2.Text, Tablero.Box_Opc2_Value.Text})
                  Assert.Equal("55", Tablero.Box_Head.Text)
                  Assert.Equal(55, My.Settings.Total_Head)
                  Assert.False(Controles.Btn_Answer1.Enabled OrElse Controles.Btn_Answer2.Enabled)
                  ' A row that has not been revealed shows only its number.
                  Assert.Equal("3", Tablero.Box_Opc3.Text)
                  ' Row 1's cover shrinks on a timer, so the check waits for its height to reach 0
                  ' before it expects the row box at its full height of at least 59.
                  Assert.True(Esperar(Function() Tablero.Tapa1.Height = 0))
                  Assert.True(Tablero.Box_Opc1.Height >= 59)
                  Assert.Equal(0, My.Settings.Total_Left)
              End Sub)
    End Sub

    <Fact>
    Sub RoundWon_AllFiveRevealed_PaysThePotToTheLitTeamThenTheWinCoverRuns()
        ' Revealing all five answers while the left light is on fills the pot to 30+25+20+15+10 =
        ' 100 and pays it at once to the left team, leaving the pot at 0 and both award buttons
        ' locked.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  For Each b In {Controles.Btn_Answer1, Controles.Btn_Answer2, Controles.Btn_Answer3, Controles.Btn_Answer4, Controles.Btn_Answer5}
                      b.PerformClick()
                  Next
                  Assert.Equal(100, My.Settings.Total_Left)
                  Assert.Equal("100", Tablero.Box_Left.Text)
                  Assert.Equal("0", Tablero.Box_Head.Text)
                  Assert.Equal(0, My.Settings.Total_Right)
                  Assert.False(Controles.Btn_Left.Enabled OrElse Controles.Btn_Right.Enabled)
                  ' The win cover shows and hides on timers, which is why the waits here are long.
                  Assert.True(Esperar(Function() Tablero.Tapa_Win.Visible, 9000))
                  Assert.True(Esperar(Function() Not Tablero.Tapa_Win.Visible, 10000))
              End Sub)
    End Sub

    <Fact>
    Sub ManualAward_AddsThePotToThatTeamAndLocksBothAwardButtons()
        ' Btn_Right pays the right team even though the left team buzzed: the pot of 30 moves to
        ' Total_Right and the right light turns on.
        Jugar(Sub()
                  Empezar()
                  ' Award buttons are locked at the start of a round.
                  Assert.False(Controles.Btn_Right.Enabled)
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer1.PerformClick()
                  Controles.Btn_Right.PerformClick()
                  Assert.Equal(30, My.Settings.Total_Right)
                  Assert.Equal({"30", "0"}, {Tablero.Box_Right.Text, Tablero.Box_Head.Text})
                  Assert.True(Tablero.Foco_Verde_Derecha.Visible)
                  Assert.False(Controles.Btn_Left.Enabled OrElse Controles.Btn_Right.Enabled)
              End Sub)
    End Sub

    <Fact>
    Sub ThreeStrikes_PassTheTurnAndTheNextRevealPaysTheTeamThatStole()
        ' Answer 1 puts 30 in the pot; each strike shows one more cross, and the third sets Robo
        ' to 2 and passes the light to the right team.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer1.PerformClick()
                  Controles.Btn_Error1.PerformClick()
                  Assert.True(Tablero.Img_Tache1.Visible)
                  Controles.Btn_Error1.PerformClick()
                  Assert.True(Tablero.Img_Tache2.Visible)
                  Controles.Btn_Error1.PerformClick()
                  Assert.True(Tablero.Img_Tache3.Visible)
                  Assert.Equal(2, My.Settings.Robo)
                  Assert.True(Tablero.Foco_Verde_Derecha.Visible)
                  Assert.False(Tablero.Foco_Verde_Izquierda.Visible)
                  ' The third cross hides on a timer, and waiting here lets that timer finish
                  ' before the next reveal.
                  Assert.True(Esperar(Function() Not Tablero.Img_Tache3.Visible))
                  ' The steal's reveal adds 25 to the pot of 30 and pays all 55 to the right team,
                  ' while the left team gets nothing.
                  Controles.Btn_Answer2.PerformClick()
                  Assert.Equal(55, My.Settings.Total_Right)
                  Assert.Equal(0, My.Settings.Total_Left)
                  Assert.Equal("0", Tablero.Box_Head.Text)
                  ' Once the steal is paid, a further reveal only shows the answer.
                  Controles.Btn_Answer3.PerformClick()
                  Assert.Equal("Mar", Tablero.Box_Opc3.Text)
                  Assert.Equal("0", Tablero.Box_Head.Text)
                  Assert.Equal(55, My.Settings.Total_Right)
              End Sub)
    End Sub

    <Fact>
    Sub StrikeWithAnEmptyPot_PassesTheLightToTheOtherTeam()
        ' With nothing in the pot, a single strike is enough to pass the light, and Robo becomes 1
        ' rather than 2.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Error1.PerformClick()
                  Assert.True(Esperar(Function() Tablero.Foco_Verde_Derecha.Visible))
                  Assert.False(Tablero.Foco_Verde_Izquierda.Visible)
                  Assert.Equal(1, My.Settings.Robo)
              End Sub)
    End Sub

    <Fact>
    Sub SecondReveal_AfterALaterAnswer_PassesTheTurn()
        ' Revealing answer 3 first keeps the light with the left team; revealing answer 2 after it
        ' moves the light to the right team.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer3.PerformClick()
                  Assert.True(Tablero.Foco_Verde_Izquierda.Visible)
                  Controles.Btn_Answer2.PerformClick()
                  Assert.True(Tablero.Foco_Verde_Derecha.Visible)
                  Assert.False(Tablero.Foco_Verde_Izquierda.Visible)
              End Sub)
    End Sub

    <Fact>
    Sub ForwardAndBack_MoveBetweenRoundsRestoringTheCovers()
        ' Row 1 is revealed and its cover fully opened, so moving forward has something to
        ' restore.
        Jugar(Sub()
                  Empezar()
                  Controles.Light_Left.PerformClick()
                  Controles.Btn_Answer1.PerformClick()
                  Assert.True(Esperar(Function() Tablero.Tapa1.Height = 0))
                  Controles.Btn_Forward.PerformClick()
                  Assert.Equal(My.Settings.Pregunta2, Controles.Label_Pregunta.Text)
                  ' In round 2 the cover is back at height 59, the row box has collapsed to 0, and
                  ' the row shows only its number "1" with no points, while the pot is back at 0.
                  Assert.Equal({59, 0}, {Tablero.Tapa1.Height, Tablero.Box_Opc1.Height})
                  Assert.Equal({"1", ""}, {Tablero.Box_Opc1.Text, Tablero.Box_Opc1_Value.Text})
                  Assert.Equal("0", Tablero.Box_Head.Text)
                  Assert.True(Controles.Btn_Back.Enabled)
                  Controles.Btn_Back.PerformClick()
                  Assert.Equal(My.Settings.Pregunta1, Controles.Label_Pregunta.Text)
                  Assert.False(Controles.Btn_Back.Enabled)
                  ' Nineteen more clicks take round 1 to round 20, the last one, where Forward is
                  ' disabled; one step back enables it again.
                  For i = 2 To 20
                      Controles.Btn_Forward.PerformClick()
                  Next
                  Assert.Equal(My.Settings.Pregunta20, Controles.Label_Pregunta.Text)
                  Assert.False(Controles.Btn_Forward.Enabled)
                  Controles.Btn_Back.PerformClick()
                  Assert.Equal(My.Settings.Pregunta19, Controles.Label_Pregunta.Text)
                  Assert.True(Controles.Btn_Forward.Enabled)
              End Sub)
    End Sub

    <Fact>
    Sub Sounds_LaughsStepThroughFiveAndWrap()
        ' Applause is clicked first; then each laugh click moves Risas through 1, 2, 3 and 4, and
        ' the fifth click wraps it back to 0.
        Jugar(Sub()
                  Iniciar()
                  Controles.Btn_Aplausos.PerformClick()
                  For i = 1 To 4
                      Controles.Btn_Risas.PerformClick()
                      Assert.Equal(i, My.Settings.Risas)
                  Next
                  Controles.Btn_Risas.PerformClick()
                  Assert.Equal(0, My.Settings.Risas)
              End Sub)
    End Sub

    <Fact>
    Sub Quit_No_ClosesOnlyTheDialog()
        ' Btn_Salir opens Form_Salir, and answering No must close only that dialog while both the
        ' board and the panel stay visible.
        Jugar(Sub()
                  Iniciar()
                  Controles.Btn_Salir.PerformClick()
                  Assert.Contains(My.Forms.Form_Salir, Abiertos())
                  My.Forms.Form_Salir.Btn_No.PerformClick()
                  Assert.DoesNotContain(Abiertos(), Function(f) TypeOf f Is Form_Salir)
                  Assert.True(Tablero.Visible AndAlso Controles.Visible)
              End Sub)
    End Sub

End Class
