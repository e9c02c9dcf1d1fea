Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form1 here is Visual Basic's default instance, so these timers resize only that instance's
    ''' controls and not any Form1 created with New. Each tick moves 5 pixels from the first cover
    ''' to both of its boxes.
    ''' </summary>
    Private Sub Timer_Resize_Tick(sender As Object, e As EventArgs) Handles Timer_Resize1.Tick
        ' A cover already at 0 changes nothing, so restarting the timer on a revealed answer
        ' leaves all sizes as they are.
        If Form1.Tapa1.Height = 0 Then
        Else
            Form1.Tapa1.Height = Form1.Tapa1.Height - 5
            Form1.Box_Opc1.Height = Form1.Box_Opc1.Height + 5
            ' Both boxes grow by the same step, so whatever height difference they started with is
            ' kept.
            Form1.Box_Opc1_Value.Height = Form1.Box_Opc1_Value.Height + 5
            ' The timer stops only when the cover reaches exactly 0, so its starting height must
            ' be a multiple of 5. For example, 40 takes 8 ticks and grows each box by 40.
            If Form1.Tapa1.Height = 0 Then
                Timer_Resize1.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same step as the first handler, but on cover and boxes number 2. Each timer touches only its
    ''' own numbered controls, so several can run at once.
    ''' </summary>
    Private Sub Timer_Resize2_Tick(sender As Object, e As EventArgs) Handles Timer_Resize2.Tick
        If Form1.Tapa2.Height = 0 Then
        Else
            Form1.Tapa2.Height = Form1.Tapa2.Height - 5
            Form1.Box_Opc2.Height = Form1.Box_Opc2.Height + 5
            Form1.Box_Opc2_Value.Height = Form1.Box_Opc2_Value.Height + 5
            If Form1.Tapa2.Height = 0 Then
                Timer_Resize2.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Third cover and its boxes, stopped by Timer_Resize3 at 0.
    ''' </summary>
    Private Sub Timer_Resize3_Tick(sender As Object, e As EventArgs) Handles Timer_Resize3.Tick
        If Form1.Tapa3.Height = 0 Then
        Else
            Form1.Tapa3.Height = Form1.Tapa3.Height - 5
            Form1.Box_Opc3.Height = Form1.Box_Opc3.Height + 5
            Form1.Box_Opc3_Value.Height = Form1.Box_Opc3_Value.Height + 5
            If Form1.Tapa3.Height = 0 Then
                Timer_Resize3.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fourth cover and its boxes, stopped by Timer_Resize4 at 0.
    ''' </summary>
    Private Sub Timer_Resize4_Tick(sender As Object, e As EventArgs) Handles Timer_Resize4.Tick
        If Form1.Tapa4.Height = 0 Then
        Else
            Form1.Tapa4.Height = Form1.Tapa4.Height - 5
            Form1.Box_Opc4.Height = Form1.Box_Opc4.Height + 5
            Form1.Box_Opc4_Value.Height = Form1.Box_Opc4_Value.Height + 5
            If Form1.Tapa4.Height = 0 Then
                Timer_Resize4.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fifth cover and its boxes. Like the others, a start height of 25 takes 5 ticks.
    ''' </summary>
    Private Sub Timer_Resize5_Tick(sender As Object, e As EventArgs) Handles Timer_Resize5.Tick
        If Form1.Tapa5.Height = 0 Then
        Else
            Form1.Tapa5.Height = Form1.Tapa5.Height - 5
            Form1.Box_Opc5.Height = Form1.Box_Opc5.Height + 5
            Form1.Box_Opc5_Value.Height = Form1.Box_Opc5_Value.Height + 5
            If Form1.Tapa5.Height = 0 Then
                Timer_Resize5.Stop()
            End If
        End If
    End Sub
End Class
