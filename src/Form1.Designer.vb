<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.Panel_Close = New System.Windows.Forms.Panel()
        Me.Panel_Helper = New System.Windows.Forms.Panel()
        Me.Panel_Sonic_Helper = New System.Windows.Forms.Panel()
        Me.Panel_Hads_Helper = New System.Windows.Forms.Panel()
        Me.Panel_Camera_Helper = New System.Windows.Forms.Panel()
        Me.Panel_PT_Helper = New System.Windows.Forms.Panel()
        Me.ToolTip_M = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_M = New System.Windows.Forms.Panel()
        Me.Panel_Min = New System.Windows.Forms.Panel()
        Me.ToolTip_Hads = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Min2 = New System.Windows.Forms.Panel()
        Me.ToolTip_Cam = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Drunk = New System.Windows.Forms.Panel()
        Me.ToolTip_Int = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Int = New System.Windows.Forms.Panel()
        Me.ToolTip_Angle = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Angle = New System.Windows.Forms.Panel()
        Me.Panel_Name = New System.Windows.Forms.Panel()
        Me.ToolTip_X = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_X = New System.Windows.Forms.Panel()
        Me.ToolTip_Y = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Y = New System.Windows.Forms.Panel()
        Me.ToolTip_Z = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Z = New System.Windows.Forms.Panel()
        Me.ToolTip_Name = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtbox_Sonic = New System.Windows.Forms.TextBox()
        Me.txtbox_Min = New System.Windows.Forms.TextBox()
        Me.combox_Shake = New System.Windows.Forms.ComboBox()
        Me.txtbox_Shake = New System.Windows.Forms.TextBox()
        Me.combox_PT = New System.Windows.Forms.ComboBox()
        Me.txtbox_Int = New System.Windows.Forms.TextBox()
        Me.txtbox_Angle = New System.Windows.Forms.TextBox()
        Me.txtbox_X = New System.Windows.Forms.TextBox()
        Me.txtbox_Y = New System.Windows.Forms.TextBox()
        Me.txtbox_Z = New System.Windows.Forms.TextBox()
        Me.txtbox_Name = New System.Windows.Forms.TextBox()
        Me.picbox_Water_Off = New System.Windows.Forms.PictureBox()
        Me.picbox_Fire_Off = New System.Windows.Forms.PictureBox()
        Me.picbox_Water_On = New System.Windows.Forms.PictureBox()
        Me.picbox_Fire_On = New System.Windows.Forms.PictureBox()
        Me.picbox_Tools = New System.Windows.Forms.PictureBox()
        Me.Panel_Top.SuspendLayout()
        CType(Me.picbox_Water_Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_Fire_Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_Water_On, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_Fire_On, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_Tools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Top
        '
        Me.Panel_Top.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Top.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Top.Controls.Add(Me.Panel_Close)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(375, 45)
        Me.Panel_Top.TabIndex = 32
        '
        'Panel_Close
        '
        Me.Panel_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Close.Location = New System.Drawing.Point(356, 1)
        Me.Panel_Close.Name = "Panel_Close"
        Me.Panel_Close.Size = New System.Drawing.Size(18, 18)
        Me.Panel_Close.TabIndex = 0
        '
        'Panel_Helper
        '
        Me.Panel_Helper.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Helper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Helper.Location = New System.Drawing.Point(52, 51)
        Me.Panel_Helper.Name = "Panel_Helper"
        Me.Panel_Helper.Size = New System.Drawing.Size(31, 38)
        Me.Panel_Helper.TabIndex = 33
        '
        'Panel_Sonic_Helper
        '
        Me.Panel_Sonic_Helper.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Sonic_Helper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Sonic_Helper.Location = New System.Drawing.Point(0, 122)
        Me.Panel_Sonic_Helper.Name = "Panel_Sonic_Helper"
        Me.Panel_Sonic_Helper.Size = New System.Drawing.Size(213, 28)
        Me.Panel_Sonic_Helper.TabIndex = 34
        '
        'Panel_Hads_Helper
        '
        Me.Panel_Hads_Helper.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Hads_Helper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Hads_Helper.Location = New System.Drawing.Point(149, 211)
        Me.Panel_Hads_Helper.Name = "Panel_Hads_Helper"
        Me.Panel_Hads_Helper.Size = New System.Drawing.Size(80, 23)
        Me.Panel_Hads_Helper.TabIndex = 35
        '
        'Panel_Camera_Helper
        '
        Me.Panel_Camera_Helper.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Camera_Helper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Camera_Helper.Location = New System.Drawing.Point(0, 317)
        Me.Panel_Camera_Helper.Name = "Panel_Camera_Helper"
        Me.Panel_Camera_Helper.Size = New System.Drawing.Size(131, 24)
        Me.Panel_Camera_Helper.TabIndex = 36
        '
        'Panel_PT_Helper
        '
        Me.Panel_PT_Helper.BackColor = System.Drawing.Color.Transparent
        Me.Panel_PT_Helper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_PT_Helper.Location = New System.Drawing.Point(0, 472)
        Me.Panel_PT_Helper.Name = "Panel_PT_Helper"
        Me.Panel_PT_Helper.Size = New System.Drawing.Size(213, 25)
        Me.Panel_PT_Helper.TabIndex = 37
        '
        'ToolTip_M
        '
        Me.ToolTip_M.AutomaticDelay = 250
        Me.ToolTip_M.AutoPopDelay = 10000
        Me.ToolTip_M.InitialDelay = 250
        Me.ToolTip_M.ReshowDelay = 50
        Me.ToolTip_M.ToolTipTitle = "Metre"
        '
        'Panel_M
        '
        Me.Panel_M.BackColor = System.Drawing.Color.Transparent
        Me.Panel_M.Location = New System.Drawing.Point(312, 130)
        Me.Panel_M.Name = "Panel_M"
        Me.Panel_M.Size = New System.Drawing.Size(31, 26)
        Me.Panel_M.TabIndex = 38
        Me.ToolTip_M.SetToolTip(Me.Panel_M, "LEN [Float]")
        '
        'Panel_Min
        '
        Me.Panel_Min.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Min.Location = New System.Drawing.Point(149, 245)
        Me.Panel_Min.Name = "Panel_Min"
        Me.Panel_Min.Size = New System.Drawing.Size(80, 21)
        Me.Panel_Min.TabIndex = 39
        Me.ToolTip_Hads.SetToolTip(Me.Panel_Min, "MIN [Integer]")
        '
        'ToolTip_Hads
        '
        Me.ToolTip_Hads.AutomaticDelay = 250
        Me.ToolTip_Hads.AutoPopDelay = 10000
        Me.ToolTip_Hads.InitialDelay = 250
        Me.ToolTip_Hads.ReshowDelay = 50
        Me.ToolTip_Hads.ToolTipTitle = "H.A.D.S."
        '
        'Panel_Min2
        '
        Me.Panel_Min2.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Min2.Location = New System.Drawing.Point(132, 275)
        Me.Panel_Min2.Name = "Panel_Min2"
        Me.Panel_Min2.Size = New System.Drawing.Size(30, 24)
        Me.Panel_Min2.TabIndex = 40
        Me.ToolTip_Hads.SetToolTip(Me.Panel_Min2, "MIN [Integer]")
        '
        'ToolTip_Cam
        '
        Me.ToolTip_Cam.AutomaticDelay = 250
        Me.ToolTip_Cam.AutoPopDelay = 10000
        Me.ToolTip_Cam.InitialDelay = 250
        Me.ToolTip_Cam.ReshowDelay = 50
        Me.ToolTip_Cam.ToolTipTitle = "Shake"
        '
        'Panel_Drunk
        '
        Me.Panel_Drunk.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Drunk.Location = New System.Drawing.Point(153, 371)
        Me.Panel_Drunk.Name = "Panel_Drunk"
        Me.Panel_Drunk.Size = New System.Drawing.Size(128, 37)
        Me.Panel_Drunk.TabIndex = 41
        Me.ToolTip_Cam.SetToolTip(Me.Panel_Drunk, "%_LIM_ON/OFF [Integer]")
        '
        'ToolTip_Int
        '
        Me.ToolTip_Int.AutomaticDelay = 250
        Me.ToolTip_Int.AutoPopDelay = 10000
        Me.ToolTip_Int.InitialDelay = 250
        Me.ToolTip_Int.ReshowDelay = 50
        Me.ToolTip_Int.ToolTipTitle = "Interior"
        '
        'Panel_Int
        '
        Me.Panel_Int.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Int.Location = New System.Drawing.Point(36, 523)
        Me.Panel_Int.Name = "Panel_Int"
        Me.Panel_Int.Size = New System.Drawing.Size(107, 24)
        Me.Panel_Int.TabIndex = 42
        Me.ToolTip_Int.SetToolTip(Me.Panel_Int, "[Integer] - the ID of virtual world which the location is at")
        '
        'ToolTip_Angle
        '
        Me.ToolTip_Angle.AutomaticDelay = 250
        Me.ToolTip_Angle.AutoPopDelay = 10000
        Me.ToolTip_Angle.InitialDelay = 250
        Me.ToolTip_Angle.ReshowDelay = 50
        Me.ToolTip_Angle.ToolTipTitle = "Angle"
        '
        'Panel_Angle
        '
        Me.Panel_Angle.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Angle.Location = New System.Drawing.Point(209, 523)
        Me.Panel_Angle.Name = "Panel_Angle"
        Me.Panel_Angle.Size = New System.Drawing.Size(77, 24)
        Me.Panel_Angle.TabIndex = 43
        Me.ToolTip_Angle.SetToolTip(Me.Panel_Angle, "[Float] - angle of the TARDIS on Z axis")
        '
        'Panel_Name
        '
        Me.Panel_Name.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Name.Location = New System.Drawing.Point(37, 616)
        Me.Panel_Name.Name = "Panel_Name"
        Me.Panel_Name.Size = New System.Drawing.Size(77, 24)
        Me.Panel_Name.TabIndex = 47
        Me.ToolTip_Name.SetToolTip(Me.Panel_Name, "[String] - the name of the location. Maximum length - 15 characters")
        '
        'ToolTip_X
        '
        Me.ToolTip_X.AutomaticDelay = 250
        Me.ToolTip_X.AutoPopDelay = 10000
        Me.ToolTip_X.InitialDelay = 250
        Me.ToolTip_X.ReshowDelay = 50
        Me.ToolTip_X.ToolTipTitle = "X"
        '
        'Panel_X
        '
        Me.Panel_X.BackColor = System.Drawing.Color.Transparent
        Me.Panel_X.Location = New System.Drawing.Point(38, 570)
        Me.Panel_X.Name = "Panel_X"
        Me.Panel_X.Size = New System.Drawing.Size(21, 23)
        Me.Panel_X.TabIndex = 44
        Me.ToolTip_X.SetToolTip(Me.Panel_X, "[Float] - coordinates")
        '
        'ToolTip_Y
        '
        Me.ToolTip_Y.AutomaticDelay = 250
        Me.ToolTip_Y.AutoPopDelay = 10000
        Me.ToolTip_Y.InitialDelay = 250
        Me.ToolTip_Y.ReshowDelay = 50
        Me.ToolTip_Y.ToolTipTitle = "Y"
        '
        'Panel_Y
        '
        Me.Panel_Y.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Y.Location = New System.Drawing.Point(153, 570)
        Me.Panel_Y.Name = "Panel_Y"
        Me.Panel_Y.Size = New System.Drawing.Size(19, 23)
        Me.Panel_Y.TabIndex = 45
        Me.ToolTip_Y.SetToolTip(Me.Panel_Y, "[Float] - coordinates")
        '
        'ToolTip_Z
        '
        Me.ToolTip_Z.AutomaticDelay = 250
        Me.ToolTip_Z.AutoPopDelay = 10000
        Me.ToolTip_Z.InitialDelay = 250
        Me.ToolTip_Z.ReshowDelay = 50
        Me.ToolTip_Z.ToolTipTitle = "Z"
        '
        'Panel_Z
        '
        Me.Panel_Z.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Z.Location = New System.Drawing.Point(263, 570)
        Me.Panel_Z.Name = "Panel_Z"
        Me.Panel_Z.Size = New System.Drawing.Size(21, 23)
        Me.Panel_Z.TabIndex = 46
        Me.ToolTip_Z.SetToolTip(Me.Panel_Z, "[Float] - coordinates")
        '
        'ToolTip_Name
        '
        Me.ToolTip_Name.AutomaticDelay = 250
        Me.ToolTip_Name.AutoPopDelay = 10000
        Me.ToolTip_Name.InitialDelay = 250
        Me.ToolTip_Name.ReshowDelay = 50
        Me.ToolTip_Name.ToolTipTitle = "Name"
        '
        'txtbox_Sonic
        '
        Me.txtbox_Sonic.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.txtbox_Sonic.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Sonic.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_Sonic.ForeColor = System.Drawing.Color.White
        Me.txtbox_Sonic.Location = New System.Drawing.Point(240, 115)
        Me.txtbox_Sonic.MaximumSize = New System.Drawing.Size(100, 0)
        Me.txtbox_Sonic.MaxLength = 4
        Me.txtbox_Sonic.Name = "txtbox_Sonic"
        Me.txtbox_Sonic.Size = New System.Drawing.Size(55, 40)
        Me.txtbox_Sonic.TabIndex = 48
        Me.txtbox_Sonic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbox_Min
        '
        Me.txtbox_Min.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtbox_Min.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Min.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtbox_Min.ForeColor = System.Drawing.Color.White
        Me.txtbox_Min.Location = New System.Drawing.Point(168, 272)
        Me.txtbox_Min.MaxLength = 3
        Me.txtbox_Min.Name = "txtbox_Min"
        Me.txtbox_Min.Size = New System.Drawing.Size(76, 33)
        Me.txtbox_Min.TabIndex = 49
        '
        'combox_Shake
        '
        Me.combox_Shake.AccessibleName = ""
        Me.combox_Shake.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.combox_Shake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combox_Shake.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combox_Shake.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.combox_Shake.FormattingEnabled = True
        Me.combox_Shake.Items.AddRange(New Object() {"Basic Flight", "Dematerialisation", "Time Vortex", "Emergency Mode"})
        Me.combox_Shake.Location = New System.Drawing.Point(145, 327)
        Me.combox_Shake.MaxDropDownItems = 4
        Me.combox_Shake.Name = "combox_Shake"
        Me.combox_Shake.Size = New System.Drawing.Size(142, 27)
        Me.combox_Shake.TabIndex = 50
        '
        'txtbox_Shake
        '
        Me.txtbox_Shake.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.txtbox_Shake.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Shake.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtbox_Shake.ForeColor = System.Drawing.Color.White
        Me.txtbox_Shake.Location = New System.Drawing.Point(296, 369)
        Me.txtbox_Shake.MaxLength = 3
        Me.txtbox_Shake.Name = "txtbox_Shake"
        Me.txtbox_Shake.Size = New System.Drawing.Size(62, 33)
        Me.txtbox_Shake.TabIndex = 51
        Me.txtbox_Shake.Text = "000"
        Me.txtbox_Shake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combox_PT
        '
        Me.combox_PT.AccessibleName = ""
        Me.combox_PT.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.combox_PT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combox_PT.Font = New System.Drawing.Font("Calibri", 10.5!)
        Me.combox_PT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.combox_PT.FormattingEnabled = True
        Me.combox_PT.Items.AddRange(New Object() {"Memory Bank 1", "Memory Bank 2", "Memory Bank 3", "Memory Bank 4", "Memory Bank 5", "Memory Bank 6", "Memory Bank 7", "Memory Bank 8", "Memory Bank 9", "Memory Bank 10"})
        Me.combox_PT.Location = New System.Drawing.Point(233, 472)
        Me.combox_PT.MaxDropDownItems = 10
        Me.combox_PT.Name = "combox_PT"
        Me.combox_PT.Size = New System.Drawing.Size(123, 25)
        Me.combox_PT.TabIndex = 52
        '
        'txtbox_Int
        '
        Me.txtbox_Int.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtbox_Int.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Int.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_Int.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.txtbox_Int.Location = New System.Drawing.Point(147, 523)
        Me.txtbox_Int.MaxLength = 2
        Me.txtbox_Int.Name = "txtbox_Int"
        Me.txtbox_Int.Size = New System.Drawing.Size(55, 33)
        Me.txtbox_Int.TabIndex = 53
        Me.txtbox_Int.Text = "0"
        Me.txtbox_Int.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbox_Angle
        '
        Me.txtbox_Angle.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtbox_Angle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Angle.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_Angle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.txtbox_Angle.Location = New System.Drawing.Point(289, 523)
        Me.txtbox_Angle.MaxLength = 7
        Me.txtbox_Angle.Name = "txtbox_Angle"
        Me.txtbox_Angle.Size = New System.Drawing.Size(80, 33)
        Me.txtbox_Angle.TabIndex = 54
        Me.txtbox_Angle.Text = "0.0"
        Me.txtbox_Angle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbox_X
        '
        Me.txtbox_X.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtbox_X.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_X.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_X.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.txtbox_X.Location = New System.Drawing.Point(66, 570)
        Me.txtbox_X.MaxLength = 7
        Me.txtbox_X.Name = "txtbox_X"
        Me.txtbox_X.Size = New System.Drawing.Size(80, 33)
        Me.txtbox_X.TabIndex = 55
        Me.txtbox_X.Text = "0.0"
        Me.txtbox_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbox_Y
        '
        Me.txtbox_Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtbox_Y.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Y.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_Y.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.txtbox_Y.Location = New System.Drawing.Point(178, 570)
        Me.txtbox_Y.MaxLength = 7
        Me.txtbox_Y.Name = "txtbox_Y"
        Me.txtbox_Y.Size = New System.Drawing.Size(80, 33)
        Me.txtbox_Y.TabIndex = 56
        Me.txtbox_Y.Text = "0.0"
        Me.txtbox_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbox_Z
        '
        Me.txtbox_Z.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtbox_Z.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Z.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_Z.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.txtbox_Z.Location = New System.Drawing.Point(289, 570)
        Me.txtbox_Z.MaxLength = 7
        Me.txtbox_Z.Name = "txtbox_Z"
        Me.txtbox_Z.Size = New System.Drawing.Size(80, 33)
        Me.txtbox_Z.TabIndex = 57
        Me.txtbox_Z.Text = "0.0"
        Me.txtbox_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbox_Name
        '
        Me.txtbox_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtbox_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtbox_Name.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.txtbox_Name.Location = New System.Drawing.Point(116, 619)
        Me.txtbox_Name.MaxLength = 15
        Me.txtbox_Name.Name = "txtbox_Name"
        Me.txtbox_Name.Size = New System.Drawing.Size(191, 40)
        Me.txtbox_Name.TabIndex = 58
        Me.txtbox_Name.Text = "Allons-y"
        Me.txtbox_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picbox_Water_Off
        '
        Me.picbox_Water_Off.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Water_Off.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Water_Off.Image = CType(resources.GetObject("picbox_Water_Off.Image"), System.Drawing.Image)
        Me.picbox_Water_Off.Location = New System.Drawing.Point(16, 205)
        Me.picbox_Water_Off.Name = "picbox_Water_Off"
        Me.picbox_Water_Off.Size = New System.Drawing.Size(105, 105)
        Me.picbox_Water_Off.TabIndex = 59
        Me.picbox_Water_Off.TabStop = False
        '
        'picbox_Fire_Off
        '
        Me.picbox_Fire_Off.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Fire_Off.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Fire_Off.Image = CType(resources.GetObject("picbox_Fire_Off.Image"), System.Drawing.Image)
        Me.picbox_Fire_Off.Location = New System.Drawing.Point(251, 205)
        Me.picbox_Fire_Off.Name = "picbox_Fire_Off"
        Me.picbox_Fire_Off.Size = New System.Drawing.Size(105, 105)
        Me.picbox_Fire_Off.TabIndex = 60
        Me.picbox_Fire_Off.TabStop = False
        '
        'picbox_Water_On
        '
        Me.picbox_Water_On.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Water_On.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Water_On.Image = CType(resources.GetObject("picbox_Water_On.Image"), System.Drawing.Image)
        Me.picbox_Water_On.Location = New System.Drawing.Point(16, 205)
        Me.picbox_Water_On.Name = "picbox_Water_On"
        Me.picbox_Water_On.Size = New System.Drawing.Size(105, 105)
        Me.picbox_Water_On.TabIndex = 61
        Me.picbox_Water_On.TabStop = False
        '
        'picbox_Fire_On
        '
        Me.picbox_Fire_On.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Fire_On.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Fire_On.Image = CType(resources.GetObject("picbox_Fire_On.Image"), System.Drawing.Image)
        Me.picbox_Fire_On.Location = New System.Drawing.Point(251, 205)
        Me.picbox_Fire_On.Name = "picbox_Fire_On"
        Me.picbox_Fire_On.Size = New System.Drawing.Size(105, 105)
        Me.picbox_Fire_On.TabIndex = 62
        Me.picbox_Fire_On.TabStop = False
        '
        'picbox_Tools
        '
        Me.picbox_Tools.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picbox_Tools.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Tools.BackgroundImage = CType(resources.GetObject("picbox_Tools.BackgroundImage"), System.Drawing.Image)
        Me.picbox_Tools.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picbox_Tools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Tools.Location = New System.Drawing.Point(340, 631)
        Me.picbox_Tools.Name = "picbox_Tools"
        Me.picbox_Tools.Size = New System.Drawing.Size(29, 29)
        Me.picbox_Tools.TabIndex = 63
        Me.picbox_Tools.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(375, 667)
        Me.Controls.Add(Me.picbox_Tools)
        Me.Controls.Add(Me.txtbox_Name)
        Me.Controls.Add(Me.txtbox_Z)
        Me.Controls.Add(Me.txtbox_Y)
        Me.Controls.Add(Me.txtbox_X)
        Me.Controls.Add(Me.txtbox_Angle)
        Me.Controls.Add(Me.txtbox_Int)
        Me.Controls.Add(Me.combox_PT)
        Me.Controls.Add(Me.txtbox_Shake)
        Me.Controls.Add(Me.combox_Shake)
        Me.Controls.Add(Me.txtbox_Min)
        Me.Controls.Add(Me.txtbox_Sonic)
        Me.Controls.Add(Me.Panel_Name)
        Me.Controls.Add(Me.Panel_Z)
        Me.Controls.Add(Me.Panel_Y)
        Me.Controls.Add(Me.Panel_X)
        Me.Controls.Add(Me.Panel_Angle)
        Me.Controls.Add(Me.Panel_Int)
        Me.Controls.Add(Me.Panel_Drunk)
        Me.Controls.Add(Me.Panel_Min2)
        Me.Controls.Add(Me.Panel_Min)
        Me.Controls.Add(Me.Panel_M)
        Me.Controls.Add(Me.Panel_PT_Helper)
        Me.Controls.Add(Me.Panel_Camera_Helper)
        Me.Controls.Add(Me.Panel_Hads_Helper)
        Me.Controls.Add(Me.Panel_Sonic_Helper)
        Me.Controls.Add(Me.Panel_Helper)
        Me.Controls.Add(Me.Panel_Top)
        Me.Controls.Add(Me.picbox_Fire_Off)
        Me.Controls.Add(Me.picbox_Water_Off)
        Me.Controls.Add(Me.picbox_Fire_On)
        Me.Controls.Add(Me.picbox_Water_On)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(375, 667)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(375, 667)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DW Mod Custom Settings Editor"
        Me.Panel_Top.ResumeLayout(False)
        CType(Me.picbox_Water_Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_Fire_Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_Water_On, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_Fire_On, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_Tools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Top As Panel
    Friend WithEvents Panel_Close As Panel
    Friend WithEvents Panel_Helper As Panel
    Friend WithEvents Panel_Sonic_Helper As Panel
    Friend WithEvents Panel_Hads_Helper As Panel
    Friend WithEvents Panel_Camera_Helper As Panel
    Friend WithEvents Panel_PT_Helper As Panel
    Friend WithEvents ToolTip_M As ToolTip
    Friend WithEvents Panel_M As Panel
    Friend WithEvents Panel_Min As Panel
    Friend WithEvents ToolTip_Hads As ToolTip
    Friend WithEvents Panel_Min2 As Panel
    Friend WithEvents ToolTip_Cam As ToolTip
    Friend WithEvents Panel_Drunk As Panel
    Friend WithEvents ToolTip_Int As ToolTip
    Friend WithEvents ToolTip_Angle As ToolTip
    Friend WithEvents ToolTip_X As ToolTip
    Friend WithEvents ToolTip_Y As ToolTip
    Friend WithEvents ToolTip_Z As ToolTip
    Friend WithEvents ToolTip_Name As ToolTip
    Friend WithEvents Panel_Int As Panel
    Friend WithEvents Panel_Angle As Panel
    Friend WithEvents Panel_X As Panel
    Friend WithEvents Panel_Y As Panel
    Friend WithEvents Panel_Z As Panel
    Friend WithEvents Panel_Name As Panel
    Friend WithEvents txtbox_Sonic As TextBox
    Friend WithEvents txtbox_Min As TextBox
    Friend WithEvents combox_Shake As ComboBox
    Friend WithEvents txtbox_Shake As TextBox
    Friend WithEvents combox_PT As ComboBox
    Friend WithEvents txtbox_Int As TextBox
    Friend WithEvents txtbox_Angle As TextBox
    Friend WithEvents txtbox_X As TextBox
    Friend WithEvents txtbox_Y As TextBox
    Friend WithEvents txtbox_Z As TextBox
    Friend WithEvents txtbox_Name As TextBox
    Friend WithEvents picbox_Water_Off As PictureBox
    Friend WithEvents picbox_Fire_Off As PictureBox
    Friend WithEvents picbox_Water_On As PictureBox
    Friend WithEvents picbox_Fire_On As PictureBox
    Friend WithEvents picbox_Tools As PictureBox
End Class
