<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Box_Config_Title = New System.Windows.Forms.TextBox()
        Me.Label_Config_Name = New System.Windows.Forms.Label()
        Me.Btn_Config_Save_Title = New System.Windows.Forms.Button()
        Me.ListBox_Rondas = New System.Windows.Forms.ListBox()
        Me.Box_Config_Pregunta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Box_Config_Rta1 = New System.Windows.Forms.TextBox()
        Me.Box_Config_Rta1_Ptos = New System.Windows.Forms.TextBox()
        Me.Label_Config_1 = New System.Windows.Forms.Label()
        Me.Label_Config_2 = New System.Windows.Forms.Label()
        Me.Box_Config_Rta2_Ptos = New System.Windows.Forms.TextBox()
        Me.Box_Config_Rta2 = New System.Windows.Forms.TextBox()
        Me.Label_Config_3 = New System.Windows.Forms.Label()
        Me.Box_Config_Rta3_Ptos = New System.Windows.Forms.TextBox()
        Me.Box_Config_Rta3 = New System.Windows.Forms.TextBox()
        Me.Label_Config_4 = New System.Windows.Forms.Label()
        Me.Box_Config_Rta4_Ptos = New System.Windows.Forms.TextBox()
        Me.Box_Config_Rta4 = New System.Windows.Forms.TextBox()
        Me.Label_Config_5 = New System.Windows.Forms.Label()
        Me.Box_Config_Rta5_Ptos = New System.Windows.Forms.TextBox()
        Me.Box_Config_Rta5 = New System.Windows.Forms.TextBox()
        Me.Btn_Config_Save_Rtas = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label_Config_6 = New System.Windows.Forms.Label()
        Me.Label_Config_Copyright = New System.Windows.Forms.Label()
        Me.Label_Config_E1 = New System.Windows.Forms.Label()
        Me.Box_Config_Equipo1 = New System.Windows.Forms.TextBox()
        Me.Box_Config_Equipo2 = New System.Windows.Forms.TextBox()
        Me.Label_Config_E2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(105, 9)
        Me.Label1.MaximumSize = New System.Drawing.Size(253, 25)
        Me.Label1.MinimumSize = New System.Drawing.Size(253, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "100 Mexicanos Dijeron"
        '
        'Box_Config_Title
        '
        Me.Box_Config_Title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Title.Location = New System.Drawing.Point(23, 51)
        Me.Box_Config_Title.Name = "Box_Config_Title"
        Me.Box_Config_Title.Size = New System.Drawing.Size(401, 26)
        Me.Box_Config_Title.TabIndex = 1
        Me.Box_Config_Title.Text = "100 Mexicanos Dijeron"
        '
        'Label_Config_Name
        '
        Me.Label_Config_Name.AutoSize = True
        Me.Label_Config_Name.Location = New System.Drawing.Point(20, 35)
        Me.Label_Config_Name.Name = "Label_Config_Name"
        Me.Label_Config_Name.Size = New System.Drawing.Size(84, 13)
        Me.Label_Config_Name.TabIndex = 2
        Me.Label_Config_Name.Text = "Título del Juego"
        '
        'Btn_Config_Save_Title
        '
        Me.Btn_Config_Save_Title.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Config_Save_Title.Location = New System.Drawing.Point(350, 138)
        Me.Btn_Config_Save_Title.Name = "Btn_Config_Save_Title"
        Me.Btn_Config_Save_Title.Size = New System.Drawing.Size(74, 27)
        Me.Btn_Config_Save_Title.TabIndex = 3
        Me.Btn_Config_Save_Title.Text = "Guardar"
        Me.Btn_Config_Save_Title.UseVisualStyleBackColor = True
        '
        'ListBox_Rondas
        '
        Me.ListBox_Rondas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_Rondas.FormattingEnabled = True
        Me.ListBox_Rondas.ItemHeight = 16
        Me.ListBox_Rondas.Items.AddRange(New Object() {"Ronda 1", "Ronda 2", "Ronda 3", "Ronda 4", "Ronda 5", "Ronda 6", "Ronda 7", "Ronda 8", "Ronda 9", "Ronda 10", "Ronda 11", "Ronda 12", "Ronda 13", "Ronda 14", "Ronda 15", "Ronda 16", "Ronda 17", "Ronda 18", "Ronda 19", "Ronda 20"})
        Me.ListBox_Rondas.Location = New System.Drawing.Point(23, 181)
        Me.ListBox_Rondas.Name = "ListBox_Rondas"
        Me.ListBox_Rondas.Size = New System.Drawing.Size(81, 324)
        Me.ListBox_Rondas.TabIndex = 4
        '
        'Box_Config_Pregunta
        '
        Me.Box_Config_Pregunta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Pregunta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Pregunta.Location = New System.Drawing.Point(110, 181)
        Me.Box_Config_Pregunta.Multiline = True
        Me.Box_Config_Pregunta.Name = "Box_Config_Pregunta"
        Me.Box_Config_Pregunta.Size = New System.Drawing.Size(314, 54)
        Me.Box_Config_Pregunta.TabIndex = 5
        Me.Box_Config_Pregunta.Text = "100 Mexicanos Dijeron"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(107, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Pregunta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(20, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Rondas"
        '
        'Box_Config_Rta1
        '
        Me.Box_Config_Rta1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta1.Location = New System.Drawing.Point(131, 269)
        Me.Box_Config_Rta1.Name = "Box_Config_Rta1"
        Me.Box_Config_Rta1.Size = New System.Drawing.Size(241, 22)
        Me.Box_Config_Rta1.TabIndex = 8
        '
        'Box_Config_Rta1_Ptos
        '
        Me.Box_Config_Rta1_Ptos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta1_Ptos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta1_Ptos.Location = New System.Drawing.Point(378, 269)
        Me.Box_Config_Rta1_Ptos.MaximumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta1_Ptos.MaxLength = 3
        Me.Box_Config_Rta1_Ptos.MinimumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta1_Ptos.Name = "Box_Config_Rta1_Ptos"
        Me.Box_Config_Rta1_Ptos.Size = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta1_Ptos.TabIndex = 9
        Me.Box_Config_Rta1_Ptos.WordWrap = False
        '
        'Label_Config_1
        '
        Me.Label_Config_1.AutoSize = True
        Me.Label_Config_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Config_1.Location = New System.Drawing.Point(110, 272)
        Me.Label_Config_1.Name = "Label_Config_1"
        Me.Label_Config_1.Size = New System.Drawing.Size(25, 16)
        Me.Label_Config_1.TabIndex = 10
        Me.Label_Config_1.Text = "1.- "
        '
        'Label_Config_2
        '
        Me.Label_Config_2.AutoSize = True
        Me.Label_Config_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Config_2.Location = New System.Drawing.Point(110, 300)
        Me.Label_Config_2.Name = "Label_Config_2"
        Me.Label_Config_2.Size = New System.Drawing.Size(25, 16)
        Me.Label_Config_2.TabIndex = 13
        Me.Label_Config_2.Text = "2.- "
        '
        'Box_Config_Rta2_Ptos
        '
        Me.Box_Config_Rta2_Ptos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta2_Ptos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta2_Ptos.Location = New System.Drawing.Point(378, 297)
        Me.Box_Config_Rta2_Ptos.MaximumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta2_Ptos.MaxLength = 3
        Me.Box_Config_Rta2_Ptos.MinimumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta2_Ptos.Name = "Box_Config_Rta2_Ptos"
        Me.Box_Config_Rta2_Ptos.Size = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta2_Ptos.TabIndex = 12
        Me.Box_Config_Rta2_Ptos.WordWrap = False
        '
        'Box_Config_Rta2
        '
        Me.Box_Config_Rta2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta2.Location = New System.Drawing.Point(131, 297)
        Me.Box_Config_Rta2.Name = "Box_Config_Rta2"
        Me.Box_Config_Rta2.Size = New System.Drawing.Size(241, 22)
        Me.Box_Config_Rta2.TabIndex = 11
        '
        'Label_Config_3
        '
        Me.Label_Config_3.AutoSize = True
        Me.Label_Config_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Config_3.Location = New System.Drawing.Point(110, 328)
        Me.Label_Config_3.Name = "Label_Config_3"
        Me.Label_Config_3.Size = New System.Drawing.Size(25, 16)
        Me.Label_Config_3.TabIndex = 16
        Me.Label_Config_3.Text = "3.- "
        '
        'Box_Config_Rta3_Ptos
        '
        Me.Box_Config_Rta3_Ptos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta3_Ptos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta3_Ptos.Location = New System.Drawing.Point(378, 325)
        Me.Box_Config_Rta3_Ptos.MaximumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta3_Ptos.MaxLength = 3
        Me.Box_Config_Rta3_Ptos.MinimumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta3_Ptos.Name = "Box_Config_Rta3_Ptos"
        Me.Box_Config_Rta3_Ptos.Size = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta3_Ptos.TabIndex = 15
        Me.Box_Config_Rta3_Ptos.WordWrap = False
        '
        'Box_Config_Rta3
        '
        Me.Box_Config_Rta3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta3.Location = New System.Drawing.Point(131, 325)
        Me.Box_Config_Rta3.Name = "Box_Config_Rta3"
        Me.Box_Config_Rta3.Size = New System.Drawing.Size(241, 22)
        Me.Box_Config_Rta3.TabIndex = 14
        '
        'Label_Config_4
        '
        Me.Label_Config_4.AutoSize = True
        Me.Label_Config_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Config_4.Location = New System.Drawing.Point(110, 356)
        Me.Label_Config_4.Name = "Label_Config_4"
        Me.Label_Config_4.Size = New System.Drawing.Size(25, 16)
        Me.Label_Config_4.TabIndex = 19
        Me.Label_Config_4.Text = "4.- "
        '
        'Box_Config_Rta4_Ptos
        '
        Me.Box_Config_Rta4_Ptos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta4_Ptos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta4_Ptos.Location = New System.Drawing.Point(378, 353)
        Me.Box_Config_Rta4_Ptos.MaximumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta4_Ptos.MaxLength = 3
        Me.Box_Config_Rta4_Ptos.MinimumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta4_Ptos.Name = "Box_Config_Rta4_Ptos"
        Me.Box_Config_Rta4_Ptos.Size = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta4_Ptos.TabIndex = 18
        Me.Box_Config_Rta4_Ptos.WordWrap = False
        '
        'Box_Config_Rta4
        '
        Me.Box_Config_Rta4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta4.Location = New System.Drawing.Point(131, 353)
        Me.Box_Config_Rta4.Name = "Box_Config_Rta4"
        Me.Box_Config_Rta4.Size = New System.Drawing.Size(241, 22)
        Me.Box_Config_Rta4.TabIndex = 17
        '
        'Label_Config_5
        '
        Me.Label_Config_5.AutoSize = True
        Me.Label_Config_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Config_5.Location = New System.Drawing.Point(110, 384)
        Me.Label_Config_5.Name = "Label_Config_5"
        Me.Label_Config_5.Size = New System.Drawing.Size(25, 16)
        Me.Label_Config_5.TabIndex = 22
        Me.Label_Config_5.Text = "5.- "
        '
        'Box_Config_Rta5_Ptos
        '
        Me.Box_Config_Rta5_Ptos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta5_Ptos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta5_Ptos.Location = New System.Drawing.Point(378, 381)
        Me.Box_Config_Rta5_Ptos.MaximumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta5_Ptos.MaxLength = 3
        Me.Box_Config_Rta5_Ptos.MinimumSize = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta5_Ptos.Name = "Box_Config_Rta5_Ptos"
        Me.Box_Config_Rta5_Ptos.Size = New System.Drawing.Size(46, 22)
        Me.Box_Config_Rta5_Ptos.TabIndex = 21
        Me.Box_Config_Rta5_Ptos.WordWrap = False
        '
        'Box_Config_Rta5
        '
        Me.Box_Config_Rta5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Rta5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Rta5.Location = New System.Drawing.Point(131, 381)
        Me.Box_Config_Rta5.Name = "Box_Config_Rta5"
        Me.Box_Config_Rta5.Size = New System.Drawing.Size(241, 22)
        Me.Box_Config_Rta5.TabIndex = 20
        '
        'Btn_Config_Save_Rtas
        '
        Me.Btn_Config_Save_Rtas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Config_Save_Rtas.Location = New System.Drawing.Point(350, 409)
        Me.Btn_Config_Save_Rtas.Name = "Btn_Config_Save_Rtas"
        Me.Btn_Config_Save_Rtas.Size = New System.Drawing.Size(74, 27)
        Me.Btn_Config_Save_Rtas.TabIndex = 23
        Me.Btn_Config_Save_Rtas.Text = "Guardar"
        Me.Btn_Config_Save_Rtas.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(110, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Respuestas más populares"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(375, 253)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Puntos"
        '
        'Label_Config_6
        '
        Me.Label_Config_6.AutoSize = True
        Me.Label_Config_6.Location = New System.Drawing.Point(222, 458)
        Me.Label_Config_6.Name = "Label_Config_6"
        Me.Label_Config_6.Size = New System.Drawing.Size(100, 13)
        Me.Label_Config_6.TabIndex = 26
        Me.Label_Config_6.Text = "Juego diseñado por"
        '
        'Label_Config_Copyright
        '
        Me.Label_Config_Copyright.AutoSize = True
        Me.Label_Config_Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Config_Copyright.Location = New System.Drawing.Point(199, 474)
        Me.Label_Config_Copyright.Name = "Label_Config_Copyright"
        Me.Label_Config_Copyright.Size = New System.Drawing.Size(142, 20)
        Me.Label_Config_Copyright.TabIndex = 27
        Me.Label_Config_Copyright.Text = "Carlos Ruiz Fuentes"
        '
        'Label_Config_E1
        '
        Me.Label_Config_E1.AutoSize = True
        Me.Label_Config_E1.Location = New System.Drawing.Point(20, 85)
        Me.Label_Config_E1.Name = "Label_Config_E1"
        Me.Label_Config_E1.Size = New System.Drawing.Size(49, 13)
        Me.Label_Config_E1.TabIndex = 29
        Me.Label_Config_E1.Text = "Equipo 1"
        '
        'Box_Config_Equipo1
        '
        Me.Box_Config_Equipo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Equipo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Equipo1.Location = New System.Drawing.Point(23, 101)
        Me.Box_Config_Equipo1.Name = "Box_Config_Equipo1"
        Me.Box_Config_Equipo1.Size = New System.Drawing.Size(188, 26)
        Me.Box_Config_Equipo1.TabIndex = 28
        '
        'Box_Config_Equipo2
        '
        Me.Box_Config_Equipo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Box_Config_Equipo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Config_Equipo2.Location = New System.Drawing.Point(236, 101)
        Me.Box_Config_Equipo2.Name = "Box_Config_Equipo2"
        Me.Box_Config_Equipo2.Size = New System.Drawing.Size(188, 26)
        Me.Box_Config_Equipo2.TabIndex = 30
        '
        'Label_Config_E2
        '
        Me.Label_Config_E2.AutoSize = True
        Me.Label_Config_E2.Location = New System.Drawing.Point(233, 85)
        Me.Label_Config_E2.Name = "Label_Config_E2"
        Me.Label_Config_E2.Size = New System.Drawing.Size(49, 13)
        Me.Label_Config_E2.TabIndex = 31
        Me.Label_Config_E2.Text = "Equipo 2"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PapayaWhip
        Me.ClientSize = New System.Drawing.Size(449, 518)
        Me.Controls.Add(Me.Label_Config_E2)
        Me.Controls.Add(Me.Box_Config_Equipo2)
        Me.Controls.Add(Me.Label_Config_E1)
        Me.Controls.Add(Me.Box_Config_Equipo1)
        Me.Controls.Add(Me.Label_Config_Copyright)
        Me.Controls.Add(Me.Label_Config_6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Btn_Config_Save_Rtas)
        Me.Controls.Add(Me.Box_Config_Rta5_Ptos)
        Me.Controls.Add(Me.Box_Config_Rta5)
        Me.Controls.Add(Me.Box_Config_Rta4_Ptos)
        Me.Controls.Add(Me.Box_Config_Rta4)
        Me.Controls.Add(Me.Box_Config_Rta3_Ptos)
        Me.Controls.Add(Me.Box_Config_Rta3)
        Me.Controls.Add(Me.Box_Config_Rta2_Ptos)
        Me.Controls.Add(Me.Box_Config_Rta2)
        Me.Controls.Add(Me.Box_Config_Rta1_Ptos)
        Me.Controls.Add(Me.Box_Config_Rta1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Box_Config_Pregunta)
        Me.Controls.Add(Me.ListBox_Rondas)
        Me.Controls.Add(Me.Btn_Config_Save_Title)
        Me.Controls.Add(Me.Label_Config_Name)
        Me.Controls.Add(Me.Box_Config_Title)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_Config_5)
        Me.Controls.Add(Me.Label_Config_4)
        Me.Controls.Add(Me.Label_Config_3)
        Me.Controls.Add(Me.Label_Config_2)
        Me.Controls.Add(Me.Label_Config_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.Text = "Configuración"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Box_Config_Title As TextBox
    Friend WithEvents Label_Config_Name As Label
    Friend WithEvents Btn_Config_Save_Title As Button
    Friend WithEvents ListBox_Rondas As ListBox
    Friend WithEvents Box_Config_Pregunta As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Box_Config_Rta1 As TextBox
    Friend WithEvents Box_Config_Rta1_Ptos As TextBox
    Friend WithEvents Label_Config_1 As Label
    Friend WithEvents Label_Config_2 As Label
    Friend WithEvents Box_Config_Rta2_Ptos As TextBox
    Friend WithEvents Box_Config_Rta2 As TextBox
    Friend WithEvents Label_Config_3 As Label
    Friend WithEvents Box_Config_Rta3_Ptos As TextBox
    Friend WithEvents Box_Config_Rta3 As TextBox
    Friend WithEvents Label_Config_4 As Label
    Friend WithEvents Box_Config_Rta4_Ptos As TextBox
    Friend WithEvents Box_Config_Rta4 As TextBox
    Friend WithEvents Label_Config_5 As Label
    Friend WithEvents Box_Config_Rta5_Ptos As TextBox
    Friend WithEvents Box_Config_Rta5 As TextBox
    Friend WithEvents Btn_Config_Save_Rtas As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label_Config_6 As Label
    Friend WithEvents Label_Config_Copyright As Label
    Friend WithEvents Label_Config_E1 As Label
    Friend WithEvents Box_Config_Equipo1 As TextBox
    Friend WithEvents Box_Config_Equipo2 As TextBox
    Friend WithEvents Label_Config_E2 As Label
End Class
