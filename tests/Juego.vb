Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its own start does, one test at a time, each on a UI thread of its own so
''' that it gets fresh default forms (Form1, Form4, ...) and default settings.
''' </summary>
Friend Module Juego

    Friend ReadOnly Property Tablero As Form1
        Get
            Return My.Forms.Form1
        End Get
    End Property

    Friend ReadOnly Property Controles As Form4
        Get
            Return My.Forms.Form4
        End Get
    End Property

    Friend Sub Jugar(cuerpo As Action)
        Dim fallo As Exception = Nothing
        Dim hilo As New Thread(
            Sub()
                Try
                    My.Settings.Reset()
                    cuerpo()
                Catch ex As Exception
                    fallo = ex
                Finally
                    For Each f In Abiertos()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
        hilo.Join()
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message, fallo)
    End Sub

    ''' <summary>
    ''' Shows the board as the start does; Form4 opens from it, and its trial message is answered as
    ''' a user would, by closing it.
    ''' </summary>
    Friend Sub Iniciar()
        Dim aceptar As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler aceptar.Tick,
            Sub()
                For Each f In Abiertos().Where(Function(x) x.GetType().Name.Contains("MessageBox"))
                    f.Close()
                Next
            End Sub
        aceptar.Start()
        Tablero.Show()
        aceptar.Dispose()
    End Sub

    ''' <summary>
    ''' Round 1 typed in as Form2 stores it (five answers worth 100 in all), then a new game.
    ''' </summary>
    Friend Sub Empezar()
        Dim respuestas = {"Sol", "Luna", "Mar", "Rio", "Flor"}
        Dim puntos = {"30", "25", "20", "15", "10"}
        For r = 1 To 5
            My.Settings("Pregunta1_Rta" & r) = respuestas(r - 1)
            My.Settings("Pregunta1_Rta" & r & "_Ptos") = puntos(r - 1)
        Next
        Iniciar()
        Controles.Btn_Start.PerformClick()
    End Sub

    Friend Function Abiertos() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().ToList()
    End Function

    ''' <summary>
    ''' Pumps messages, so that timers tick, until the condition holds or the time is up.
    ''' </summary>
    Friend Function Esperar(condicion As Func(Of Boolean), Optional milisegundos As Integer = 3000) As Boolean
        Dim reloj = Diagnostics.Stopwatch.StartNew()
        Do Until condicion() OrElse reloj.ElapsedMilliseconds > milisegundos
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return condicion()
    End Function

End Module
