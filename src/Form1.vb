''' <summary>
''' The board the audience sees. Form4 (Controles) drives it through this form's default instance.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Shows the stored title, team names and scores, then opens the host's panel.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_Title.Text = My.Settings.Title
        Label_Equipo1_Name.Text = My.Settings.Equipo1_Name
        Label_Equipo2_Name.Text = My.Settings.Equipo2_Name
        Box_Left.Text = My.Settings.Total_Left
        Box_Right.Text = My.Settings.Total_Right
        Box_Head.Text = My.Settings.Total_Head
        Form4.Show()
    End Sub

End Class
