<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Salir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Salir))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_No = New System.Windows.Forms.Button()
        Me.Btn_Si = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 22)
        Me.Label1.MaximumSize = New System.Drawing.Size(324, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(274, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "¿Está seguro que desea salir del programa?"
        '
        'Btn_No
        '
        Me.Btn_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_No.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_No.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_No.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_No.ForeColor = System.Drawing.Color.Black
        Me.Btn_No.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_No.Location = New System.Drawing.Point(35, 64)
        Me.Btn_No.MaximumSize = New System.Drawing.Size(324, 149)
        Me.Btn_No.Name = "Btn_No"
        Me.Btn_No.Size = New System.Drawing.Size(63, 30)
        Me.Btn_No.TabIndex = 41
        Me.Btn_No.Text = "NO"
        Me.Btn_No.UseVisualStyleBackColor = False
        '
        'Btn_Si
        '
        Me.Btn_Si.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_Si.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Si.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Si.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Si.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Si.ForeColor = System.Drawing.Color.Black
        Me.Btn_Si.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Si.Location = New System.Drawing.Point(201, 64)
        Me.Btn_Si.MaximumSize = New System.Drawing.Size(324, 149)
        Me.Btn_Si.Name = "Btn_Si"
        Me.Btn_Si.Size = New System.Drawing.Size(63, 30)
        Me.Btn_Si.TabIndex = 42
        Me.Btn_Si.Text = "SÍ"
        Me.Btn_Si.UseVisualStyleBackColor = False
        '
        'Form_Salir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(304, 106)
        Me.Controls.Add(Me.Btn_Si)
        Me.Controls.Add(Me.Btn_No)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(324, 149)
        Me.MinimumSize = New System.Drawing.Size(324, 149)
        Me.Name = "Form_Salir"
        Me.Text = "Salir de la Aplicación"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Btn_No As Button
    Friend WithEvents Btn_Si As Button
End Class
