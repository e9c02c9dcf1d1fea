Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Awards the pot to the right team. The pot must be read from Box_Head before it is reset, or
    ''' the team would be credited zero.
    ''' </summary>
    Private Sub Btn_Right_Click(sender As Object, e As EventArgs) Handles Btn_Right.Click
        Timer_Campana.Start()
        Form1.Foco_Verde_Derecha.Visible = True 'Estado On al foco verde situado en la base del marcador derecho.
        Form1.Foco_Verde_Izquierda.Visible = False 'Estado Off al foco verde situado en la base del marcador izquierdo.
        ' Both buttons are disabled so one pot is awarded to one side only.
        Btn_Right.Enabled = False 'Aplicamos el estado false al botón derecho
        Btn_Left.Enabled = False 'Aplicamos el estado false al botón izquierdo
        ' Val takes the leading number of the text, so an empty or non-numeric pot adds 0.
        My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
        My.Settings.Save()
        Form1.Box_Right.Text = My.Settings.Total_Right
        My.Settings.Total_Head = 0
        My.Settings.Save()
        Form1.Box_Head.Text = My.Settings.Total_Head
        My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same steps as the right-hand handler, for the left team.
    ''' </summary>
    Private Sub Btn_Left_Click(sender As Object, e As EventArgs) Handles Btn_Left.Click
        Timer_Campana.Start()
        Form1.Foco_Verde_Derecha.Visible = False 'Estado Off al foco verde situado en la base del marcador derecho.
        Form1.Foco_Verde_Izquierda.Visible = True 'Estado On al foco verde situado en la base del marcador izquierdo.
        Btn_Right.Enabled = False 'Aplicamos el estado false al botón derecho
        Btn_Left.Enabled = False 'Aplicamos el estado false al botón izquierdo
        My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
        My.Settings.Save()
        Form1.Box_Left.Text = My.Settings.Total_Left
        My.Settings.Total_Head = 0
        My.Settings.Save()
        Form1.Box_Head.Text = My.Settings.Total_Head
        My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
        My.Settings.Save()
    End Sub

End Class
