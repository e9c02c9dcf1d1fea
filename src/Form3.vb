''' <summary>
''' Score screen: each team's name with its stored total.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_Equipo1_Name.Text = My.Settings.Equipo1_Name
        Label_Total_Left.Text = My.Settings.Total_Left
        Label_Equipo2_Name.Text = My.Settings.Equipo2_Name
        Label_Total_Right.Text = My.Settings.Total_Right
    End Sub

End Class
