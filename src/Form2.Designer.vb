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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Panel_Close = New System.Windows.Forms.Panel()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.Panel_Shut = New System.Windows.Forms.Panel()
        Me.panel_Save = New System.Windows.Forms.Panel()
        Me.ToolTip_Save = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_Prompt = New System.Windows.Forms.Label()
        Me.Panel_Search = New System.Windows.Forms.Panel()
        Me.Panel_Sort = New System.Windows.Forms.Panel()
        Me.Panel_Reset = New System.Windows.Forms.Panel()
        Me.ToolTip_Search = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Sort = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Reset = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Extra = New System.Windows.Forms.Panel()
        Me.ToolTip_Security = New System.Windows.Forms.ToolTip(Me.components)
        Me.picbox_Security = New System.Windows.Forms.PictureBox()
        Me.trabar_Details = New System.Windows.Forms.TrackBar()
        Me.picbox_Details = New System.Windows.Forms.PictureBox()
        Me.ToolTip_Details = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Top.SuspendLayout()
        CType(Me.picbox_Security, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trabar_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Close
        '
        Me.Panel_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Close.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Close.Location = New System.Drawing.Point(356, 1)
        Me.Panel_Close.Name = "Panel_Close"
        Me.Panel_Close.Size = New System.Drawing.Size(18, 18)
        Me.Panel_Close.TabIndex = 1
        '
        'Panel_Top
        '
        Me.Panel_Top.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Top.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Top.Controls.Add(Me.Panel_Shut)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(375, 39)
        Me.Panel_Top.TabIndex = 33
        '
        'Panel_Shut
        '
        Me.Panel_Shut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Shut.Location = New System.Drawing.Point(356, 1)
        Me.Panel_Shut.Name = "Panel_Shut"
        Me.Panel_Shut.Size = New System.Drawing.Size(18, 18)
        Me.Panel_Shut.TabIndex = 34
        '
        'panel_Save
        '
        Me.panel_Save.BackColor = System.Drawing.Color.Transparent
        Me.panel_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panel_Save.Location = New System.Drawing.Point(237, 103)
        Me.panel_Save.Name = "panel_Save"
        Me.panel_Save.Size = New System.Drawing.Size(63, 63)
        Me.panel_Save.TabIndex = 34
        Me.ToolTip_Save.SetToolTip(Me.panel_Save, "Save the current changes")
        '
        'ToolTip_Save
        '
        Me.ToolTip_Save.AutomaticDelay = 250
        Me.ToolTip_Save.AutoPopDelay = 5000
        Me.ToolTip_Save.InitialDelay = 250
        Me.ToolTip_Save.ReshowDelay = 50
        Me.ToolTip_Save.ToolTipTitle = "Save"
        '
        'lbl_Prompt
        '
        Me.lbl_Prompt.AutoSize = True
        Me.lbl_Prompt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prompt.Font = New System.Drawing.Font("Calibri", 66.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prompt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.lbl_Prompt.Location = New System.Drawing.Point(28, 497)
        Me.lbl_Prompt.Name = "lbl_Prompt"
        Me.lbl_Prompt.Size = New System.Drawing.Size(318, 109)
        Me.lbl_Prompt.TabIndex = 35
        Me.lbl_Prompt.Text = "SAVED!"
        Me.lbl_Prompt.Visible = False
        '
        'Panel_Search
        '
        Me.Panel_Search.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Search.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Search.Location = New System.Drawing.Point(37, 225)
        Me.Panel_Search.Name = "Panel_Search"
        Me.Panel_Search.Size = New System.Drawing.Size(63, 67)
        Me.Panel_Search.TabIndex = 36
        Me.ToolTip_Search.SetToolTip(Me.Panel_Search, "Looking for a specific memory bank?")
        '
        'Panel_Sort
        '
        Me.Panel_Sort.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Sort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Sort.Location = New System.Drawing.Point(274, 225)
        Me.Panel_Sort.Name = "Panel_Sort"
        Me.Panel_Sort.Size = New System.Drawing.Size(63, 67)
        Me.Panel_Sort.TabIndex = 37
        Me.ToolTip_Sort.SetToolTip(Me.Panel_Sort, "Rearrange memory banks in alphabetical order")
        '
        'Panel_Reset
        '
        Me.Panel_Reset.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Reset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Reset.Location = New System.Drawing.Point(295, 354)
        Me.Panel_Reset.Name = "Panel_Reset"
        Me.Panel_Reset.Size = New System.Drawing.Size(63, 63)
        Me.Panel_Reset.TabIndex = 38
        Me.ToolTip_Reset.SetToolTip(Me.Panel_Reset, "Restore everything back to default")
        '
        'ToolTip_Search
        '
        Me.ToolTip_Search.AutomaticDelay = 250
        Me.ToolTip_Search.AutoPopDelay = 5000
        Me.ToolTip_Search.InitialDelay = 250
        Me.ToolTip_Search.ReshowDelay = 50
        Me.ToolTip_Search.ToolTipTitle = "Search"
        '
        'ToolTip_Sort
        '
        Me.ToolTip_Sort.AutomaticDelay = 250
        Me.ToolTip_Sort.AutoPopDelay = 5000
        Me.ToolTip_Sort.InitialDelay = 250
        Me.ToolTip_Sort.ReshowDelay = 50
        Me.ToolTip_Sort.ToolTipTitle = "Sort"
        '
        'ToolTip_Reset
        '
        Me.ToolTip_Reset.AutomaticDelay = 250
        Me.ToolTip_Reset.AutoPopDelay = 5000
        Me.ToolTip_Reset.InitialDelay = 250
        Me.ToolTip_Reset.ReshowDelay = 50
        Me.ToolTip_Reset.ToolTipTitle = "Reset"
        '
        'Panel_Extra
        '
        Me.Panel_Extra.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Extra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Extra.Location = New System.Drawing.Point(3, 628)
        Me.Panel_Extra.Name = "Panel_Extra"
        Me.Panel_Extra.Size = New System.Drawing.Size(36, 36)
        Me.Panel_Extra.TabIndex = 39
        '
        'ToolTip_Security
        '
        Me.ToolTip_Security.AutomaticDelay = 250
        Me.ToolTip_Security.AutoPopDelay = 5000
        Me.ToolTip_Security.InitialDelay = 250
        Me.ToolTip_Security.ReshowDelay = 50
        Me.ToolTip_Security.ToolTipTitle = "Oh?"
        '
        'picbox_Security
        '
        Me.picbox_Security.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Security.BackgroundImage = CType(resources.GetObject("picbox_Security.BackgroundImage"), System.Drawing.Image)
        Me.picbox_Security.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picbox_Security.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Security.Location = New System.Drawing.Point(154, 450)
        Me.picbox_Security.Name = "picbox_Security"
        Me.picbox_Security.Size = New System.Drawing.Size(67, 133)
        Me.picbox_Security.TabIndex = 43
        Me.picbox_Security.TabStop = False
        Me.ToolTip_Security.SetToolTip(Me.picbox_Security, "Spoilers~")
        '
        'trabar_Details
        '
        Me.trabar_Details.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trabar_Details.AutoSize = False
        Me.trabar_Details.Cursor = System.Windows.Forms.Cursors.Hand
        Me.trabar_Details.Location = New System.Drawing.Point(120, 631)
        Me.trabar_Details.Maximum = 3
        Me.trabar_Details.Name = "trabar_Details"
        Me.trabar_Details.Size = New System.Drawing.Size(137, 27)
        Me.trabar_Details.TabIndex = 41
        Me.ToolTip_Details.SetToolTip(Me.trabar_Details, "0 - very low, 1 - low, 2 - medium, 3 - high")
        '
        'picbox_Details
        '
        Me.picbox_Details.BackColor = System.Drawing.Color.Transparent
        Me.picbox_Details.BackgroundImage = CType(resources.GetObject("picbox_Details.BackgroundImage"), System.Drawing.Image)
        Me.picbox_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picbox_Details.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picbox_Details.Location = New System.Drawing.Point(70, 591)
        Me.picbox_Details.Name = "picbox_Details"
        Me.picbox_Details.Size = New System.Drawing.Size(236, 31)
        Me.picbox_Details.TabIndex = 42
        Me.picbox_Details.TabStop = False
        '
        'ToolTip_Details
        '
        Me.ToolTip_Details.AutomaticDelay = 250
        Me.ToolTip_Details.AutoPopDelay = 5000
        Me.ToolTip_Details.InitialDelay = 250
        Me.ToolTip_Details.ReshowDelay = 50
        Me.ToolTip_Details.ToolTipTitle = "Details"
        '
        'Form2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(375, 667)
        Me.Controls.Add(Me.trabar_Details)
        Me.Controls.Add(Me.Panel_Extra)
        Me.Controls.Add(Me.Panel_Reset)
        Me.Controls.Add(Me.Panel_Sort)
        Me.Controls.Add(Me.Panel_Search)
        Me.Controls.Add(Me.panel_Save)
        Me.Controls.Add(Me.Panel_Top)
        Me.Controls.Add(Me.Panel_Close)
        Me.Controls.Add(Me.picbox_Security)
        Me.Controls.Add(Me.picbox_Details)
        Me.Controls.Add(Me.lbl_Prompt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DW Mod Custom Settings Editor"
        Me.Panel_Top.ResumeLayout(False)
        CType(Me.picbox_Security, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trabar_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Close As System.Windows.Forms.Panel
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents Panel_Shut As Panel
    Friend WithEvents panel_Save As Panel
    Friend WithEvents ToolTip_Save As ToolTip
    Friend WithEvents lbl_Prompt As Label
    Friend WithEvents Panel_Search As Panel
    Friend WithEvents Panel_Sort As Panel
    Friend WithEvents Panel_Reset As Panel
    Friend WithEvents ToolTip_Search As ToolTip
    Friend WithEvents ToolTip_Sort As ToolTip
    Friend WithEvents ToolTip_Reset As ToolTip
    Friend WithEvents Panel_Extra As Panel
    Friend WithEvents ToolTip_Security As ToolTip
    Friend WithEvents trabar_Details As TrackBar
    Friend WithEvents picbox_Details As PictureBox
    Friend WithEvents picbox_Security As PictureBox
    Friend WithEvents ToolTip_Details As ToolTip
End Class
