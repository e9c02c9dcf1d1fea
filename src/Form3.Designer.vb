<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Equipo1_Name = New System.Windows.Forms.Label()
        Me.Label_Total_Left = New System.Windows.Forms.Label()
        Me.Label_Equipo2_Name = New System.Windows.Forms.Label()
        Me.Label_Total_Right = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_Equipo1_Name
        '
        Me.Label_Equipo1_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Equipo1_Name.Location = New System.Drawing.Point(14, 20)
        Me.Label_Equipo1_Name.Name = "Label_Equipo1_Name"
        Me.Label_Equipo1_Name.Size = New System.Drawing.Size(220, 25)
        Me.Label_Equipo1_Name.Text = ""
        '
        'Label_Total_Left
        '
        Me.Label_Total_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Total_Left.Location = New System.Drawing.Point(250, 20)
        Me.Label_Total_Left.Name = "Label_Total_Left"
        Me.Label_Total_Left.Size = New System.Drawing.Size(90, 25)
        Me.Label_Total_Left.Text = "0"
        '
        'Label_Equipo2_Name
        '
        Me.Label_Equipo2_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Equipo2_Name.Location = New System.Drawing.Point(14, 55)
        Me.Label_Equipo2_Name.Name = "Label_Equipo2_Name"
        Me.Label_Equipo2_Name.Size = New System.Drawing.Size(220, 25)
        Me.Label_Equipo2_Name.Text = ""
        '
        'Label_Total_Right
        '
        Me.Label_Total_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Total_Right.Location = New System.Drawing.Point(250, 55)
        Me.Label_Total_Right.Name = "Label_Total_Right"
        Me.Label_Total_Right.Size = New System.Drawing.Size(90, 25)
        Me.Label_Total_Right.Text = "0"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(360, 100)
        Me.Controls.Add(Me.Label_Equipo1_Name)
        Me.Controls.Add(Me.Label_Total_Left)
        Me.Controls.Add(Me.Label_Equipo2_Name)
        Me.Controls.Add(Me.Label_Total_Right)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.Text = "Puntaje"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label_Equipo1_Name As Label
    Friend WithEvents Label_Total_Left As Label
    Friend WithEvents Label_Equipo2_Name As Label
    Friend WithEvents Label_Total_Right As Label
End Class
