''' <summary>
''' Trial screen: now (Form4's Timer1 keeps it fresh) and the stored expiry date.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_Fecha.Text = Date.Now
        Label_Caducidad.Text = My.Settings.fechaCaducidad
    End Sub

End Class
