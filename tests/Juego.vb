Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its own start does, one test at a time.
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

    ''' <summary>
    ''' The test bodies, run in turn on the program's one UI thread, as under Application.Run.
    ''' </summary>
    Private ReadOnly trabajos As Concurrent.BlockingCollection(Of Action) = Arrancar()

    Private Function Arrancar() As Concurrent.BlockingCollection(Of Action)
        Dim cola As New Concurrent.BlockingCollection(Of Action)()
        Dim hilo As New Thread(
            Sub()
                For Each trabajo In cola.GetConsumingEnumerable()
                    trabajo()
                Next
            End Sub) With {.IsBackground = True}
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
        Return cola
    End Function

    ''' <summary>
    ''' Runs a test body on the UI thread from the default settings, then closes every form and drops
    ''' the default instances, so that the next test starts the program afresh.
    ''' </summary>
    Friend Sub Jugar(cuerpo As Action)
        Dim fallo As Exception = Nothing
        Dim hecho As New ManualResetEventSlim()
        trabajos.Add(
            Sub()
                Try
                    For Each p As Configuration.SettingsProperty In My.Settings.Properties
                        My.Settings(p.Name) = If(p.DefaultValue Is Nothing, Activator.CreateInstance(p.PropertyType),
                            ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(CStr(p.DefaultValue)))
                    Next
                    My.Settings.Save()
                    cuerpo()
                Catch ex As Exception
                    fallo = ex
                Finally
                    For Each f In Abiertos()
                        f.Dispose()
                    Next
                    My.Forms.Form1 = Nothing
                    My.Forms.Form2 = Nothing
                    My.Forms.Form3 = Nothing
                    My.Forms.Form4 = Nothing
                    My.Forms.Form5 = Nothing
                    My.Forms.Form_Reset = Nothing
                    My.Forms.Form_Salir = Nothing
                    hecho.Set()
                End Try
            End Sub)
        hecho.Wait()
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
