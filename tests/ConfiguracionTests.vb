''' <summary>
''' Form2, "Configuración", as Form4's gear button opens it.
''' </summary>
Public Class ConfiguracionTests

    ''' <summary>
    ''' Jugar resets every setting to its default before the body runs, so the title box must come
    ''' up holding the same stored Title that the board shows.
    ''' </summary>
    <Fact>
    Sub SaveTitleAndTeams_ShowsThemOnTheBoard_ControlesLockedWhileOpen()
        Jugar(Sub()
                  Iniciar()
                  Controles.Btn_Configuracion.PerformClick()
                  Dim config = My.Forms.Form2
                  Assert.Contains(config, Abiertos())
                  ' Form2 disables the host panel while it is open, and closing Form2 must enable
                  ' the panel again, as the check after Close shows.
                  Assert.False(Controles.Enabled)
                  Assert.Equal(My.Settings.Title, config.Box_Config_Title.Text)
                  config.Box_Config_Title.Text = "Gran Final"
                  config.Box_Config_Equipo1.Text = "Rojos"
                  config.Box_Config_Equipo2.Text = "Azules"
                  ' One save click writes Title, Equipo1_Name and Equipo2_Name to My.Settings and
                  ' also pushes them to the board's labels, so both places are checked right after
                  ' it.
                  config.Btn_Config_Save_Title.PerformClick()
                  Assert.Equal({"Gran Final", "Rojos", "Azules"}, {Tablero.Label_Title.Text, Tablero.Label_Equipo1_Name.Text, Tablero.Label_Equipo2_Name.Text})
                  Assert.Equal({"Gran Final", "Rojos", "Azules"}, {My.Settings.Title, My.Settings.Equipo1_Name, My.Settings.Equipo2_Name})
                  config.Close()
                  Assert.True(Controles.Enabled)
              End Sub)
    End Sub

    <Fact>
    Sub PickingARound_LoadsItsStoredTextsAndSavingKeepsThem()
        Jugar(Sub()
                  Iniciar()
                  Controles.Btn_Configuracion.PerformClick()
                  Dim config = My.Forms.Form2
                  ' Until a round is picked, the question box and the answer save button stay
                  ' disabled; picking index 4 opens round 5, whose default question reads
                  ' "Pregunta 5".
                  Assert.False(config.Btn_Config_Save_Rtas.Enabled OrElse config.Box_Config_Pregunta.Enabled)
                  config.ListBox_Rondas.SelectedIndex = 4
                  Assert.True(config.Btn_Config_Save_Rtas.Enabled AndAlso config.Box_Config_Rta5.Enabled)
                  Assert.Equal("Pregunta 5", config.Box_Config_Pregunta.Text)
                  config.Box_Config_Pregunta.Text = "¿Color?"
                  config.Box_Config_Rta5.Text = "Verde"
                  config.Box_Config_Rta5_Ptos.Text = "12"
                  config.Btn_Config_Save_Rtas.PerformClick()
                  ' Round 6 is still at its defaults, so it shows "Pregunta 6" with an empty fifth
                  ' answer and points, which proves round 5's edits stayed with round 5.
                  config.ListBox_Rondas.SelectedIndex = 5
                  Assert.Equal({"Pregunta 6", "", ""}, {config.Box_Config_Pregunta.Text, config.Box_Config_Rta5.Text, config.Box_Config_Rta5_Ptos.Text})
                  config.Box_Config_Rta5.Text = "Azul"
                  config.Btn_Config_Save_Rtas.PerformClick()
                  ' Going back to round 5 reloads what its save stored, and the last check reads
                  ' the same values straight from the settings, so saving round 6 left round 5
                  ' intact.
                  config.ListBox_Rondas.SelectedIndex = 4
                  Assert.Equal({"¿Color?", "Verde", "12"}, {config.Box_Config_Pregunta.Text, config.Box_Config_Rta5.Text, config.Box_Config_Rta5_Ptos.Text})
                  config.ListBox_Rondas.SelectedIndex = 5
                  Assert.Equal("Azul", config.Box_Config_Rta5.Text)
                  Assert.Equal({"¿Color?", "Verde", "12", "Azul"}, {My.Settings.Pregunta5, My.Settings.Pregunta5_Rta5, My.Settings.Pregunta5_Rta5_Ptos, My.Settings.Pregunta6_Rta5})
              End Sub)
    End Sub

End Class
