' Clicking the configuration button shows Form2 and disables this form.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Btn_Configuracion_Click(sender As Object, e As EventArgs) Handles Btn_Configuracion.Click
        Form2.Show()
        Me.Enabled = False
    End Sub

End Class
