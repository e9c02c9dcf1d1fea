<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Label_Rondas = New System.Windows.Forms.Label()
        Me.Img_Tache1 = New System.Windows.Forms.Label()
        Me.Img_Tache2 = New System.Windows.Forms.Label()
        Me.Img_Tache3 = New System.Windows.Forms.Label()
        Me.Tapa_Win = New System.Windows.Forms.Label()
        Me.Tapa1 = New System.Windows.Forms.Label()
        Me.Tapa2 = New System.Windows.Forms.Label()
        Me.Tapa3 = New System.Windows.Forms.Label()
        Me.Tapa4 = New System.Windows.Forms.Label()
        Me.Tapa5 = New System.Windows.Forms.Label()
        Me.Box_Opc1 = New System.Windows.Forms.Label()
        Me.Box_Opc1_Value = New System.Windows.Forms.Label()
        Me.Box_Opc2 = New System.Windows.Forms.Label()
        Me.Box_Opc2_Value = New System.Windows.Forms.Label()
        Me.Box_Opc3 = New System.Windows.Forms.Label()
        Me.Box_Opc3_Value = New System.Windows.Forms.Label()
        Me.Box_Opc4 = New System.Windows.Forms.Label()
        Me.Box_Opc4_Value = New System.Windows.Forms.Label()
        Me.Box_Opc5 = New System.Windows.Forms.Label()
        Me.Box_Opc5_Value = New System.Windows.Forms.Label()
        Me.Label_Title = New System.Windows.Forms.Label()
        Me.Box_Head = New System.Windows.Forms.Label()
        Me.Label_Equipo1_Name = New System.Windows.Forms.Label()
        Me.Box_Left = New System.Windows.Forms.Label()
        Me.Foco_Verde_Izquierda = New System.Windows.Forms.Label()
        Me.Label_Equipo2_Name = New System.Windows.Forms.Label()
        Me.Box_Right = New System.Windows.Forms.Label()
        Me.Foco_Verde_Derecha = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_Rondas
        '
        Me.Label_Rondas.BackColor = System.Drawing.Color.Black
        Me.Label_Rondas.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Rondas.ForeColor = System.Drawing.Color.Yellow
        Me.Label_Rondas.Location = New System.Drawing.Point(300, 300)
        Me.Label_Rondas.Name = "Label_Rondas"
        Me.Label_Rondas.Size = New System.Drawing.Size(400, 100)
        Me.Label_Rondas.Text = "RONDA"
        Me.Label_Rondas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Rondas.Visible = False
        '
        'Img_Tache1
        '
        Me.Img_Tache1.BackColor = System.Drawing.Color.Black
        Me.Img_Tache1.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Img_Tache1.ForeColor = System.Drawing.Color.Red
        Me.Img_Tache1.Location = New System.Drawing.Point(250, 250)
        Me.Img_Tache1.Name = "Img_Tache1"
        Me.Img_Tache1.Size = New System.Drawing.Size(160, 160)
        Me.Img_Tache1.Text = "X"
        Me.Img_Tache1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Img_Tache1.Visible = False
        '
        'Img_Tache2
        '
        Me.Img_Tache2.BackColor = System.Drawing.Color.Black
        Me.Img_Tache2.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Img_Tache2.ForeColor = System.Drawing.Color.Red
        Me.Img_Tache2.Location = New System.Drawing.Point(420, 250)
        Me.Img_Tache2.Name = "Img_Tache2"
        Me.Img_Tache2.Size = New System.Drawing.Size(160, 160)
        Me.Img_Tache2.Text = "X"
        Me.Img_Tache2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Img_Tache2.Visible = False
        '
        'Img_Tache3
        '
        Me.Img_Tache3.BackColor = System.Drawing.Color.Black
        Me.Img_Tache3.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Img_Tache3.ForeColor = System.Drawing.Color.Red
        Me.Img_Tache3.Location = New System.Drawing.Point(590, 250)
        Me.Img_Tache3.Name = "Img_Tache3"
        Me.Img_Tache3.Size = New System.Drawing.Size(160, 160)
        Me.Img_Tache3.Text = "X"
        Me.Img_Tache3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Img_Tache3.Visible = False
        '
        'Tapa_Win
        '
        Me.Tapa_Win.BackColor = System.Drawing.Color.Gold
        Me.Tapa_Win.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapa_Win.ForeColor = System.Drawing.Color.Black
        Me.Tapa_Win.Location = New System.Drawing.Point(200, 220)
        Me.Tapa_Win.Name = "Tapa_Win"
        Me.Tapa_Win.Size = New System.Drawing.Size(600, 345)
        Me.Tapa_Win.Text = ""
        Me.Tapa_Win.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Tapa_Win.Visible = False
        '
        'Tapa1
        '
        Me.Tapa1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Tapa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapa1.ForeColor = System.Drawing.Color.White
        Me.Tapa1.Location = New System.Drawing.Point(200, 220)
        Me.Tapa1.Name = "Tapa1"
        Me.Tapa1.Size = New System.Drawing.Size(600, 59)
        Me.Tapa1.Text = "1"
        Me.Tapa1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tapa2
        '
        Me.Tapa2.BackColor = System.Drawing.Color.RoyalBlue
        Me.Tapa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapa2.ForeColor = System.Drawing.Color.White
        Me.Tapa2.Location = New System.Drawing.Point(200, 290)
        Me.Tapa2.Name = "Tapa2"
        Me.Tapa2.Size = New System.Drawing.Size(600, 59)
        Me.Tapa2.Text = "2"
        Me.Tapa2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tapa3
        '
        Me.Tapa3.BackColor = System.Drawing.Color.RoyalBlue
        Me.Tapa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapa3.ForeColor = System.Drawing.Color.White
        Me.Tapa3.Location = New System.Drawing.Point(200, 360)
        Me.Tapa3.Name = "Tapa3"
        Me.Tapa3.Size = New System.Drawing.Size(600, 59)
        Me.Tapa3.Text = "3"
        Me.Tapa3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tapa4
        '
        Me.Tapa4.BackColor = System.Drawing.Color.RoyalBlue
        Me.Tapa4.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapa4.ForeColor = System.Drawing.Color.White
        Me.Tapa4.Location = New System.Drawing.Point(200, 430)
        Me.Tapa4.Name = "Tapa4"
        Me.Tapa4.Size = New System.Drawing.Size(600, 59)
        Me.Tapa4.Text = "4"
        Me.Tapa4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tapa5
        '
        Me.Tapa5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Tapa5.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapa5.ForeColor = System.Drawing.Color.White
        Me.Tapa5.Location = New System.Drawing.Point(200, 500)
        Me.Tapa5.Name = "Tapa5"
        Me.Tapa5.Size = New System.Drawing.Size(600, 59)
        Me.Tapa5.Text = "5"
        Me.Tapa5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc1
        '
        Me.Box_Opc1.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc1.ForeColor = System.Drawing.Color.White
        Me.Box_Opc1.Location = New System.Drawing.Point(200, 220)
        Me.Box_Opc1.Name = "Box_Opc1"
        Me.Box_Opc1.Size = New System.Drawing.Size(480, 0)
        Me.Box_Opc1.Text = "1"
        Me.Box_Opc1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc1_Value
        '
        Me.Box_Opc1_Value.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc1_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc1_Value.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Opc1_Value.Location = New System.Drawing.Point(680, 220)
        Me.Box_Opc1_Value.Name = "Box_Opc1_Value"
        Me.Box_Opc1_Value.Size = New System.Drawing.Size(120, 0)
        Me.Box_Opc1_Value.Text = ""
        Me.Box_Opc1_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc2
        '
        Me.Box_Opc2.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc2.ForeColor = System.Drawing.Color.White
        Me.Box_Opc2.Location = New System.Drawing.Point(200, 290)
        Me.Box_Opc2.Name = "Box_Opc2"
        Me.Box_Opc2.Size = New System.Drawing.Size(480, 0)
        Me.Box_Opc2.Text = "2"
        Me.Box_Opc2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc2_Value
        '
        Me.Box_Opc2_Value.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc2_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc2_Value.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Opc2_Value.Location = New System.Drawing.Point(680, 290)
        Me.Box_Opc2_Value.Name = "Box_Opc2_Value"
        Me.Box_Opc2_Value.Size = New System.Drawing.Size(120, 0)
        Me.Box_Opc2_Value.Text = ""
        Me.Box_Opc2_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc3
        '
        Me.Box_Opc3.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc3.ForeColor = System.Drawing.Color.White
        Me.Box_Opc3.Location = New System.Drawing.Point(200, 360)
        Me.Box_Opc3.Name = "Box_Opc3"
        Me.Box_Opc3.Size = New System.Drawing.Size(480, 0)
        Me.Box_Opc3.Text = "3"
        Me.Box_Opc3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc3_Value
        '
        Me.Box_Opc3_Value.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc3_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc3_Value.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Opc3_Value.Location = New System.Drawing.Point(680, 360)
        Me.Box_Opc3_Value.Name = "Box_Opc3_Value"
        Me.Box_Opc3_Value.Size = New System.Drawing.Size(120, 0)
        Me.Box_Opc3_Value.Text = ""
        Me.Box_Opc3_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc4
        '
        Me.Box_Opc4.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc4.ForeColor = System.Drawing.Color.White
        Me.Box_Opc4.Location = New System.Drawing.Point(200, 430)
        Me.Box_Opc4.Name = "Box_Opc4"
        Me.Box_Opc4.Size = New System.Drawing.Size(480, 0)
        Me.Box_Opc4.Text = "4"
        Me.Box_Opc4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc4_Value
        '
        Me.Box_Opc4_Value.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc4_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc4_Value.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Opc4_Value.Location = New System.Drawing.Point(680, 430)
        Me.Box_Opc4_Value.Name = "Box_Opc4_Value"
        Me.Box_Opc4_Value.Size = New System.Drawing.Size(120, 0)
        Me.Box_Opc4_Value.Text = ""
        Me.Box_Opc4_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc5
        '
        Me.Box_Opc5.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc5.ForeColor = System.Drawing.Color.White
        Me.Box_Opc5.Location = New System.Drawing.Point(200, 500)
        Me.Box_Opc5.Name = "Box_Opc5"
        Me.Box_Opc5.Size = New System.Drawing.Size(480, 0)
        Me.Box_Opc5.Text = "5"
        Me.Box_Opc5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Opc5_Value
        '
        Me.Box_Opc5_Value.BackColor = System.Drawing.Color.Navy
        Me.Box_Opc5_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Opc5_Value.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Opc5_Value.Location = New System.Drawing.Point(680, 500)
        Me.Box_Opc5_Value.Name = "Box_Opc5_Value"
        Me.Box_Opc5_Value.Size = New System.Drawing.Size(120, 0)
        Me.Box_Opc5_Value.Text = ""
        Me.Box_Opc5_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Title
        '
        Me.Label_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.ForeColor = System.Drawing.Color.White
        Me.Label_Title.Location = New System.Drawing.Point(150, 10)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(700, 50)
        Me.Label_Title.Text = ""
        Me.Label_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Head
        '
        Me.Box_Head.BackColor = System.Drawing.Color.Black
        Me.Box_Head.Font = New System.Drawing.Font("Microsoft Sans Serif", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Head.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Head.Location = New System.Drawing.Point(425, 70)
        Me.Box_Head.Name = "Box_Head"
        Me.Box_Head.Size = New System.Drawing.Size(150, 60)
        Me.Box_Head.Text = "0"
        Me.Box_Head.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Equipo1_Name
        '
        Me.Label_Equipo1_Name.BackColor = System.Drawing.Color.Transparent
        Me.Label_Equipo1_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Equipo1_Name.ForeColor = System.Drawing.Color.White
        Me.Label_Equipo1_Name.Location = New System.Drawing.Point(20, 70)
        Me.Label_Equipo1_Name.Name = "Label_Equipo1_Name"
        Me.Label_Equipo1_Name.Size = New System.Drawing.Size(250, 30)
        Me.Label_Equipo1_Name.Text = ""
        Me.Label_Equipo1_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Left
        '
        Me.Box_Left.BackColor = System.Drawing.Color.Black
        Me.Box_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Left.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Left.Location = New System.Drawing.Point(20, 105)
        Me.Box_Left.Name = "Box_Left"
        Me.Box_Left.Size = New System.Drawing.Size(250, 70)
        Me.Box_Left.Text = "0"
        Me.Box_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Foco_Verde_Izquierda
        '
        Me.Foco_Verde_Izquierda.BackColor = System.Drawing.Color.Lime
        Me.Foco_Verde_Izquierda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foco_Verde_Izquierda.ForeColor = System.Drawing.Color.Lime
        Me.Foco_Verde_Izquierda.Location = New System.Drawing.Point(120, 185)
        Me.Foco_Verde_Izquierda.Name = "Foco_Verde_Izquierda"
        Me.Foco_Verde_Izquierda.Size = New System.Drawing.Size(50, 20)
        Me.Foco_Verde_Izquierda.Text = ""
        Me.Foco_Verde_Izquierda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Foco_Verde_Izquierda.Visible = False
        '
        'Label_Equipo2_Name
        '
        Me.Label_Equipo2_Name.BackColor = System.Drawing.Color.Transparent
        Me.Label_Equipo2_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Equipo2_Name.ForeColor = System.Drawing.Color.White
        Me.Label_Equipo2_Name.Location = New System.Drawing.Point(730, 70)
        Me.Label_Equipo2_Name.Name = "Label_Equipo2_Name"
        Me.Label_Equipo2_Name.Size = New System.Drawing.Size(250, 30)
        Me.Label_Equipo2_Name.Text = ""
        Me.Label_Equipo2_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Box_Right
        '
        Me.Box_Right.BackColor = System.Drawing.Color.Black
        Me.Box_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Right.ForeColor = System.Drawing.Color.Yellow
        Me.Box_Right.Location = New System.Drawing.Point(730, 105)
        Me.Box_Right.Name = "Box_Right"
        Me.Box_Right.Size = New System.Drawing.Size(250, 70)
        Me.Box_Right.Text = "0"
        Me.Box_Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Foco_Verde_Derecha
        '
        Me.Foco_Verde_Derecha.BackColor = System.Drawing.Color.Lime
        Me.Foco_Verde_Derecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foco_Verde_Derecha.ForeColor = System.Drawing.Color.Lime
        Me.Foco_Verde_Derecha.Location = New System.Drawing.Point(830, 185)
        Me.Foco_Verde_Derecha.Name = "Foco_Verde_Derecha"
        Me.Foco_Verde_Derecha.Size = New System.Drawing.Size(50, 20)
        Me.Foco_Verde_Derecha.Text = ""
        Me.Foco_Verde_Derecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Foco_Verde_Derecha.Visible = False
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.Label_Rondas)
        Me.Controls.Add(Me.Img_Tache1)
        Me.Controls.Add(Me.Img_Tache2)
        Me.Controls.Add(Me.Img_Tache3)
        Me.Controls.Add(Me.Tapa_Win)
        Me.Controls.Add(Me.Tapa1)
        Me.Controls.Add(Me.Tapa2)
        Me.Controls.Add(Me.Tapa3)
        Me.Controls.Add(Me.Tapa4)
        Me.Controls.Add(Me.Tapa5)
        Me.Controls.Add(Me.Box_Opc1)
        Me.Controls.Add(Me.Box_Opc1_Value)
        Me.Controls.Add(Me.Box_Opc2)
        Me.Controls.Add(Me.Box_Opc2_Value)
        Me.Controls.Add(Me.Box_Opc3)
        Me.Controls.Add(Me.Box_Opc3_Value)
        Me.Controls.Add(Me.Box_Opc4)
        Me.Controls.Add(Me.Box_Opc4_Value)
        Me.Controls.Add(Me.Box_Opc5)
        Me.Controls.Add(Me.Box_Opc5_Value)
        Me.Controls.Add(Me.Label_Title)
        Me.Controls.Add(Me.Box_Head)
        Me.Controls.Add(Me.Label_Equipo1_Name)
        Me.Controls.Add(Me.Box_Left)
        Me.Controls.Add(Me.Foco_Verde_Izquierda)
        Me.Controls.Add(Me.Label_Equipo2_Name)
        Me.Controls.Add(Me.Box_Right)
        Me.Controls.Add(Me.Foco_Verde_Derecha)
        Me.Name = "Form1"
        Me.Text = "Tablero"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label_Rondas As Label
    Friend WithEvents Img_Tache1 As Label
    Friend WithEvents Img_Tache2 As Label
    Friend WithEvents Img_Tache3 As Label
    Friend WithEvents Tapa_Win As Label
    Friend WithEvents Tapa1 As Label
    Friend WithEvents Tapa2 As Label
    Friend WithEvents Tapa3 As Label
    Friend WithEvents Tapa4 As Label
    Friend WithEvents Tapa5 As Label
    Friend WithEvents Box_Opc1 As Label
    Friend WithEvents Box_Opc1_Value As Label
    Friend WithEvents Box_Opc2 As Label
    Friend WithEvents Box_Opc2_Value As Label
    Friend WithEvents Box_Opc3 As Label
    Friend WithEvents Box_Opc3_Value As Label
    Friend WithEvents Box_Opc4 As Label
    Friend WithEvents Box_Opc4_Value As Label
    Friend WithEvents Box_Opc5 As Label
    Friend WithEvents Box_Opc5_Value As Label
    Friend WithEvents Label_Title As Label
    Friend WithEvents Box_Head As Label
    Friend WithEvents Label_Equipo1_Name As Label
    Friend WithEvents Box_Left As Label
    Friend WithEvents Foco_Verde_Izquierda As Label
    Friend WithEvents Label_Equipo2_Name As Label
    Friend WithEvents Box_Right As Label
    Friend WithEvents Foco_Verde_Derecha As Label
End Class
