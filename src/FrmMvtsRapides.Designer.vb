<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMvtsRapides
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMvtsRapides))
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TabCMvt = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdCreer = New System.Windows.Forms.Button()
        Me.chkAjout = New System.Windows.Forms.CheckBox()
        Me.ImgEmpr = New System.Windows.Forms.PictureBox()
        Me.cmdInfoEmpr = New System.Windows.Forms.Button()
        Me.LblMess = New System.Windows.Forms.Label()
        Me.cmdEffacer = New System.Windows.Forms.Button()
        Me.C1FGSorties = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmdAjout = New System.Windows.Forms.Button()
        Me.TxtSortie2 = New System.Windows.Forms.TextBox()
        Me.lblSortie2 = New System.Windows.Forms.Label()
        Me.TxtSortie0 = New System.Windows.Forms.TextBox()
        Me.CmdEquip = New System.Windows.Forms.Button()
        Me.lblSortie0 = New System.Windows.Forms.Label()
        Me.TxtSortie1 = New System.Windows.Forms.TextBox()
        Me.lblSortie1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkAjout2 = New System.Windows.Forms.CheckBox()
        Me.CmdEffacer2 = New System.Windows.Forms.Button()
        Me.C1FGRetours = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.CmdPlus = New System.Windows.Forms.Button()
        Me.TxtRetour0 = New System.Windows.Forms.TextBox()
        Me.LblRetour0 = New System.Windows.Forms.Label()
        Me.TlbMvts = New System.Windows.Forms.ToolStrip()
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.CmdVA2 = New System.Windows.Forms.Button()
        Me.CmdVA3 = New System.Windows.Forms.Button()
        Me.chkFermer = New System.Windows.Forms.CheckBox()
        Me.TabCMvt.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.C1FGRetours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbMvts.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(308, 496)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 12
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(460, 496)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 13
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'TabCMvt
        '
        Me.TabCMvt.Controls.Add(Me.TabPage1)
        Me.TabCMvt.Controls.Add(Me.TabPage2)
        Me.TabCMvt.Location = New System.Drawing.Point(4, 48)
        Me.TabCMvt.Name = "TabCMvt"
        Me.TabCMvt.SelectedIndex = 0
        Me.TabCMvt.Size = New System.Drawing.Size(812, 412)
        Me.TabCMvt.TabIndex = 14
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmdCreer)
        Me.TabPage1.Controls.Add(Me.chkAjout)
        Me.TabPage1.Controls.Add(Me.ImgEmpr)
        Me.TabPage1.Controls.Add(Me.cmdInfoEmpr)
        Me.TabPage1.Controls.Add(Me.LblMess)
        Me.TabPage1.Controls.Add(Me.cmdEffacer)
        Me.TabPage1.Controls.Add(Me.C1FGSorties)
        Me.TabPage1.Controls.Add(Me.cmdAjout)
        Me.TabPage1.Controls.Add(Me.TxtSortie2)
        Me.TabPage1.Controls.Add(Me.lblSortie2)
        Me.TabPage1.Controls.Add(Me.TxtSortie0)
        Me.TabPage1.Controls.Add(Me.CmdEquip)
        Me.TabPage1.Controls.Add(Me.lblSortie0)
        Me.TabPage1.Controls.Add(Me.TxtSortie1)
        Me.TabPage1.Controls.Add(Me.lblSortie1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(804, 386)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmdCreer
        '
        Me.cmdCreer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreer.Location = New System.Drawing.Point(430, 21)
        Me.cmdCreer.Name = "cmdCreer"
        Me.cmdCreer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreer.Size = New System.Drawing.Size(44, 41)
        Me.cmdCreer.TabIndex = 171
        Me.cmdCreer.UseVisualStyleBackColor = False
        '
        'chkAjout
        '
        Me.chkAjout.AutoSize = True
        Me.chkAjout.Checked = True
        Me.chkAjout.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAjout.Location = New System.Drawing.Point(233, 100)
        Me.chkAjout.Name = "chkAjout"
        Me.chkAjout.Size = New System.Drawing.Size(68, 17)
        Me.chkAjout.TabIndex = 170
        Me.chkAjout.Text = "chkAjout"
        Me.chkAjout.UseVisualStyleBackColor = True
        '
        'ImgEmpr
        '
        Me.ImgEmpr.Location = New System.Drawing.Point(672, 6)
        Me.ImgEmpr.Name = "ImgEmpr"
        Me.ImgEmpr.Size = New System.Drawing.Size(125, 120)
        Me.ImgEmpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgEmpr.TabIndex = 101
        Me.ImgEmpr.TabStop = False
        '
        'cmdInfoEmpr
        '
        Me.cmdInfoEmpr.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInfoEmpr.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInfoEmpr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInfoEmpr.Location = New System.Drawing.Point(480, 21)
        Me.cmdInfoEmpr.Name = "cmdInfoEmpr"
        Me.cmdInfoEmpr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInfoEmpr.Size = New System.Drawing.Size(44, 41)
        Me.cmdInfoEmpr.TabIndex = 99
        Me.cmdInfoEmpr.TabStop = False
        Me.cmdInfoEmpr.UseVisualStyleBackColor = False
        '
        'LblMess
        '
        Me.LblMess.AutoSize = True
        Me.LblMess.Location = New System.Drawing.Point(530, 47)
        Me.LblMess.Name = "LblMess"
        Me.LblMess.Size = New System.Drawing.Size(78, 13)
        Me.LblMess.TabIndex = 98
        Me.LblMess.Text = "Prets et retards"
        '
        'cmdEffacer
        '
        Me.cmdEffacer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEffacer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEffacer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEffacer.Location = New System.Drawing.Point(496, 68)
        Me.cmdEffacer.Name = "cmdEffacer"
        Me.cmdEffacer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEffacer.Size = New System.Drawing.Size(24, 21)
        Me.cmdEffacer.TabIndex = 97
        Me.cmdEffacer.TabStop = False
        Me.cmdEffacer.Text = "X"
        Me.cmdEffacer.UseVisualStyleBackColor = False
        '
        'C1FGSorties
        '
        Me.C1FGSorties.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGSorties.AutoResize = True
        Me.C1FGSorties.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGSorties.ColumnInfo = resources.GetString("C1FGSorties.ColumnInfo")
        Me.C1FGSorties.ExtendLastCol = True
        Me.C1FGSorties.Location = New System.Drawing.Point(0, 132)
        Me.C1FGSorties.Name = "C1FGSorties"
        Me.C1FGSorties.Rows.Count = 1
        Me.C1FGSorties.Rows.DefaultSize = 19
        Me.C1FGSorties.Size = New System.Drawing.Size(800, 253)
        Me.C1FGSorties.StyleInfo = resources.GetString("C1FGSorties.StyleInfo")
        Me.C1FGSorties.TabIndex = 96
        Me.C1FGSorties.TabStop = False
        '
        'cmdAjout
        '
        Me.cmdAjout.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAjout.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAjout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAjout.Location = New System.Drawing.Point(192, 96)
        Me.cmdAjout.Name = "cmdAjout"
        Me.cmdAjout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAjout.Size = New System.Drawing.Size(24, 21)
        Me.cmdAjout.TabIndex = 4
        Me.cmdAjout.Text = "+"
        Me.cmdAjout.UseVisualStyleBackColor = False
        Me.cmdAjout.Visible = False
        '
        'TxtSortie2
        '
        Me.TxtSortie2.AcceptsReturn = True
        Me.TxtSortie2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSortie2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSortie2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSortie2.Location = New System.Drawing.Point(192, 68)
        Me.TxtSortie2.MaxLength = 50
        Me.TxtSortie2.Name = "TxtSortie2"
        Me.TxtSortie2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSortie2.Size = New System.Drawing.Size(292, 20)
        Me.TxtSortie2.TabIndex = 3
        '
        'lblSortie2
        '
        Me.lblSortie2.BackColor = System.Drawing.Color.Transparent
        Me.lblSortie2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSortie2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSortie2.ForeColor = System.Drawing.Color.Blue
        Me.lblSortie2.Location = New System.Drawing.Point(8, 68)
        Me.lblSortie2.Name = "lblSortie2"
        Me.lblSortie2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSortie2.Size = New System.Drawing.Size(169, 17)
        Me.lblSortie2.TabIndex = 23
        Me.lblSortie2.Text = "Label1"
        Me.lblSortie2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtSortie0
        '
        Me.TxtSortie0.AcceptsReturn = True
        Me.TxtSortie0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSortie0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSortie0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSortie0.Location = New System.Drawing.Point(116, 40)
        Me.TxtSortie0.MaxLength = 50
        Me.TxtSortie0.Name = "TxtSortie0"
        Me.TxtSortie0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSortie0.Size = New System.Drawing.Size(273, 20)
        Me.TxtSortie0.TabIndex = 0
        '
        'CmdEquip
        '
        Me.CmdEquip.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEquip.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEquip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEquip.Location = New System.Drawing.Point(395, 41)
        Me.CmdEquip.Name = "CmdEquip"
        Me.CmdEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEquip.Size = New System.Drawing.Size(24, 21)
        Me.CmdEquip.TabIndex = 1
        Me.CmdEquip.TabStop = False
        Me.CmdEquip.Text = "?"
        Me.CmdEquip.UseVisualStyleBackColor = False
        '
        'lblSortie0
        '
        Me.lblSortie0.BackColor = System.Drawing.Color.Transparent
        Me.lblSortie0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSortie0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSortie0.ForeColor = System.Drawing.Color.Blue
        Me.lblSortie0.Location = New System.Drawing.Point(8, 40)
        Me.lblSortie0.Name = "lblSortie0"
        Me.lblSortie0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSortie0.Size = New System.Drawing.Size(97, 17)
        Me.lblSortie0.TabIndex = 22
        Me.lblSortie0.Text = "Label1"
        Me.lblSortie0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtSortie1
        '
        Me.TxtSortie1.AcceptsReturn = True
        Me.TxtSortie1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSortie1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSortie1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSortie1.Location = New System.Drawing.Point(184, 12)
        Me.TxtSortie1.MaxLength = 10
        Me.TxtSortie1.Name = "TxtSortie1"
        Me.TxtSortie1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSortie1.Size = New System.Drawing.Size(73, 20)
        Me.TxtSortie1.TabIndex = 2
        Me.TxtSortie1.TabStop = False
        '
        'lblSortie1
        '
        Me.lblSortie1.BackColor = System.Drawing.Color.Transparent
        Me.lblSortie1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSortie1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSortie1.ForeColor = System.Drawing.Color.Blue
        Me.lblSortie1.Location = New System.Drawing.Point(8, 12)
        Me.lblSortie1.Name = "lblSortie1"
        Me.lblSortie1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSortie1.Size = New System.Drawing.Size(169, 17)
        Me.lblSortie1.TabIndex = 19
        Me.lblSortie1.Text = "Label1"
        Me.lblSortie1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkAjout2)
        Me.TabPage2.Controls.Add(Me.CmdEffacer2)
        Me.TabPage2.Controls.Add(Me.C1FGRetours)
        Me.TabPage2.Controls.Add(Me.CmdPlus)
        Me.TabPage2.Controls.Add(Me.TxtRetour0)
        Me.TabPage2.Controls.Add(Me.LblRetour0)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(804, 386)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkAjout2
        '
        Me.chkAjout2.AutoSize = True
        Me.chkAjout2.Checked = True
        Me.chkAjout2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAjout2.Location = New System.Drawing.Point(237, 43)
        Me.chkAjout2.Name = "chkAjout2"
        Me.chkAjout2.Size = New System.Drawing.Size(81, 17)
        Me.chkAjout2.TabIndex = 171
        Me.chkAjout2.Text = "CheckBox1"
        Me.chkAjout2.UseVisualStyleBackColor = True
        '
        'CmdEffacer2
        '
        Me.CmdEffacer2.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEffacer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEffacer2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEffacer2.Location = New System.Drawing.Point(500, 12)
        Me.CmdEffacer2.Name = "CmdEffacer2"
        Me.CmdEffacer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEffacer2.Size = New System.Drawing.Size(24, 21)
        Me.CmdEffacer2.TabIndex = 102
        Me.CmdEffacer2.TabStop = False
        Me.CmdEffacer2.Text = "X"
        Me.CmdEffacer2.UseVisualStyleBackColor = False
        '
        'C1FGRetours
        '
        Me.C1FGRetours.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGRetours.AutoResize = True
        Me.C1FGRetours.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGRetours.ColumnInfo = resources.GetString("C1FGRetours.ColumnInfo")
        Me.C1FGRetours.ExtendLastCol = True
        Me.C1FGRetours.Location = New System.Drawing.Point(4, 76)
        Me.C1FGRetours.Name = "C1FGRetours"
        Me.C1FGRetours.Rows.Count = 1
        Me.C1FGRetours.Rows.DefaultSize = 19
        Me.C1FGRetours.Size = New System.Drawing.Size(800, 304)
        Me.C1FGRetours.StyleInfo = resources.GetString("C1FGRetours.StyleInfo")
        Me.C1FGRetours.TabIndex = 101
        Me.C1FGRetours.TabStop = False
        '
        'CmdPlus
        '
        Me.CmdPlus.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPlus.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPlus.Location = New System.Drawing.Point(196, 40)
        Me.CmdPlus.Name = "CmdPlus"
        Me.CmdPlus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPlus.Size = New System.Drawing.Size(24, 21)
        Me.CmdPlus.TabIndex = 99
        Me.CmdPlus.Text = "+"
        Me.CmdPlus.UseVisualStyleBackColor = False
        Me.CmdPlus.Visible = False
        '
        'TxtRetour0
        '
        Me.TxtRetour0.AcceptsReturn = True
        Me.TxtRetour0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRetour0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRetour0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRetour0.Location = New System.Drawing.Point(196, 12)
        Me.TxtRetour0.MaxLength = 50
        Me.TxtRetour0.Name = "TxtRetour0"
        Me.TxtRetour0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRetour0.Size = New System.Drawing.Size(292, 20)
        Me.TxtRetour0.TabIndex = 98
        '
        'LblRetour0
        '
        Me.LblRetour0.BackColor = System.Drawing.Color.Transparent
        Me.LblRetour0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRetour0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRetour0.ForeColor = System.Drawing.Color.Blue
        Me.LblRetour0.Location = New System.Drawing.Point(12, 12)
        Me.LblRetour0.Name = "LblRetour0"
        Me.LblRetour0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRetour0.Size = New System.Drawing.Size(169, 17)
        Me.LblRetour0.TabIndex = 100
        Me.LblRetour0.Text = "Label1"
        Me.LblRetour0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbMvts
        '
        Me.TlbMvts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbMvts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1})
        Me.TlbMvts.Location = New System.Drawing.Point(0, 0)
        Me.TlbMvts.Name = "TlbMvts"
        Me.TlbMvts.Size = New System.Drawing.Size(817, 25)
        Me.TlbMvts.TabIndex = 15
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1})
        Me.TlbFonctions.Location = New System.Drawing.Point(8, 466)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions.TabIndex = 16
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmdVA2
        '
        Me.CmdVA2.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA2.Location = New System.Drawing.Point(304, 494)
        Me.CmdVA2.Name = "CmdVA2"
        Me.CmdVA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA2.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA2.TabIndex = 17
        Me.CmdVA2.UseVisualStyleBackColor = False
        Me.CmdVA2.Visible = False
        '
        'CmdVA3
        '
        Me.CmdVA3.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA3.Location = New System.Drawing.Point(464, 494)
        Me.CmdVA3.Name = "CmdVA3"
        Me.CmdVA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA3.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA3.TabIndex = 18
        Me.CmdVA3.UseVisualStyleBackColor = False
        Me.CmdVA3.Visible = False
        '
        'chkFermer
        '
        Me.chkFermer.AutoSize = True
        Me.chkFermer.Checked = True
        Me.chkFermer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFermer.Location = New System.Drawing.Point(82, 466)
        Me.chkFermer.Name = "chkFermer"
        Me.chkFermer.Size = New System.Drawing.Size(81, 17)
        Me.chkFermer.TabIndex = 19
        Me.chkFermer.Text = "CheckBox1"
        Me.chkFermer.UseVisualStyleBackColor = True
        '
        'FrmMvtsRapides
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 547)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkFermer)
        Me.Controls.Add(Me.CmdVA3)
        Me.Controls.Add(Me.CmdVA2)
        Me.Controls.Add(Me.TlbFonctions)
        Me.Controls.Add(Me.TlbMvts)
        Me.Controls.Add(Me.TabCMvt)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMvtsRapides"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabCMvt.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.C1FGRetours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbMvts.ResumeLayout(False)
        Me.TlbMvts.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Friend WithEvents TabCMvt As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TxtSortie1 As System.Windows.Forms.TextBox
    Public WithEvents lblSortie1 As System.Windows.Forms.Label
    Public WithEvents TxtSortie0 As System.Windows.Forms.TextBox
    Public WithEvents CmdEquip As System.Windows.Forms.Button
    Public WithEvents lblSortie0 As System.Windows.Forms.Label
    Public WithEvents TxtSortie2 As System.Windows.Forms.TextBox
    Public WithEvents lblSortie2 As System.Windows.Forms.Label
    Public WithEvents cmdAjout As System.Windows.Forms.Button
    Friend WithEvents C1FGSorties As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents cmdEffacer As System.Windows.Forms.Button
    Public WithEvents TlbMvts As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblMess As System.Windows.Forms.Label
    Public WithEvents cmdInfoEmpr As System.Windows.Forms.Button
    Public WithEvents CmdVA2 As System.Windows.Forms.Button
    Public WithEvents CmdVA3 As System.Windows.Forms.Button
    Public WithEvents CmdEffacer2 As System.Windows.Forms.Button
    Friend WithEvents C1FGRetours As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents CmdPlus As System.Windows.Forms.Button
    Public WithEvents TxtRetour0 As System.Windows.Forms.TextBox
    Public WithEvents LblRetour0 As System.Windows.Forms.Label
    Friend WithEvents ImgEmpr As System.Windows.Forms.PictureBox
    Friend WithEvents chkAjout As System.Windows.Forms.CheckBox
    Friend WithEvents chkAjout2 As System.Windows.Forms.CheckBox
    Public WithEvents cmdCreer As System.Windows.Forms.Button
    Friend WithEvents chkFermer As System.Windows.Forms.CheckBox
End Class
