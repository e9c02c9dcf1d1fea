''' <summary>
''' The trial, the score screen (Form3) and the trial screen (Form5).
''' </summary>
Public Class PruebaTests

    <Fact>
    Sub FirstRun_FixesTheExpiry15DaysAhead_PlusShowsBothDates()
        ' With default settings Haingresado is false, so the first start sets it and stores an
        ' expiry 15 days ahead; the range allows one minute because the expiry was taken before
        ' this check reads Date.Now.
        Jugar(Sub()
                  Iniciar()
                  Assert.True(My.Settings.Haingresado)
                  Assert.InRange(My.Settings.fechaCaducidad, Date.Now.AddDays(15).AddMinutes(-1), Date.Now.AddDays(15))
                  Controles.Btn_Plus.PerformClick()
                  Assert.Contains(My.Forms.Form5, Abiertos())
                  Assert.Equal(CStr(My.Settings.fechaCaducidad), My.Forms.Form5.Label_Caducidad.Text)
                  ' Label_Fecha holds Date.Now as text, which drops fractions of a second, so the
                  ' parsed value can trail the clock slightly.
                  Assert.InRange(CDate(My.Forms.Form5.Label_Fecha.Text), Date.Now.AddMinutes(-1), Date.Now)
                  Assert.True(Controles.Visible)
              End Sub)
    End Sub

    <Fact>
    Sub LaterRun_KeepsTheStoredExpiry()
        ' Haingresado is already true, so the stored expiry three days ahead is kept, and Esperar
        ' returning False shows the panel stays visible for the whole half second.
        Jugar(Sub()
                  Dim caducidad = Date.Now.AddDays(3)
                  My.Settings.Haingresado = True
                  My.Settings.fechaCaducidad = caducidad
                  Iniciar()
                  Assert.Equal(caducidad, My.Settings.fechaCaducidad)
                  Assert.False(Esperar(Function() Not Controles.Visible, 500))
              End Sub)
    End Sub

    <Fact>
    Sub PastTheExpiry_HidesControlesAndShowsForm5()
        ' An expiry one day in the past hides the host panel and opens Form5, while
        ' ProductoRegistrado stays false.
        Jugar(Sub()
                  My.Settings.Haingresado = True
                  My.Settings.fechaCaducidad = Date.Now.AddDays(-1)
                  Iniciar()
                  Assert.True(Esperar(Function() Not Controles.Visible))
                  Assert.Contains(My.Forms.Form5, Abiertos())
                  Assert.False(My.Settings.ProductoRegistrado)
              End Sub)
    End Sub

    <Fact>
    Sub Scores_Form3ShowsEachTeamWithItsTotal()
        ' Totals stored before the start appear on the board; team 1 keeps its default name,
        ' "Equipo 1", while team 2 shows the stored name.
        Jugar(Sub()
                  My.Settings.Total_Left = 40
                  My.Settings.Total_Right = 15
                  My.Settings.Equipo2_Name = "Azules"
                  Iniciar()
                  Assert.Equal({"40", "15"}, {Tablero.Box_Left.Text, Tablero.Box_Right.Text})
                  Controles.Btn_Puntaje.PerformClick()
                  Dim puntaje = My.Forms.Form3
                  Assert.Equal({"Equipo 1", "40", "Azules", "15"}, {puntaje.Label_Equipo1_Name.Text, puntaje.Label_Total_Left.Text, puntaje.Label_Equipo2_Name.Text, puntaje.Label_Total_Right.Text})
              End Sub)
    End Sub

End Class
