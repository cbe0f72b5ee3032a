<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmDElem
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
				fTerminateCalled = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents chkUtilisable As System.Windows.Forms.CheckBox
	Public WithEvents TxtDElem48 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem47 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem50 As System.Windows.Forms.Label
	Public WithEvents LblDElem49 As System.Windows.Forms.Label
	Public WithEvents FraDelem0 As System.Windows.Forms.GroupBox
	Public WithEvents TxtDElem51 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem50 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem49 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem53 As System.Windows.Forms.Label
	Public WithEvents LblDElem52 As System.Windows.Forms.Label
	Public WithEvents LblDElem51 As System.Windows.Forms.Label
	Public WithEvents FraDelem1 As System.Windows.Forms.GroupBox
	Public WithEvents TxtDElem4 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem3 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem4 As System.Windows.Forms.Label
	Public WithEvents LblDElem3 As System.Windows.Forms.Label
	Public WithEvents FraDelem2 As System.Windows.Forms.GroupBox
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents LstDElem As System.Windows.Forms.ListBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.FraDelem0 = New System.Windows.Forms.GroupBox()
		Me.chkUtilisable = New System.Windows.Forms.CheckBox()
		Me.TxtDElem48 = New System.Windows.Forms.TextBox()
		Me.TxtDElem47 = New System.Windows.Forms.TextBox()
		Me.LblDElem50 = New System.Windows.Forms.Label()
		Me.LblDElem49 = New System.Windows.Forms.Label()
		Me.FraDelem1 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem51 = New System.Windows.Forms.TextBox()
		Me.TxtDElem50 = New System.Windows.Forms.TextBox()
		Me.TxtDElem49 = New System.Windows.Forms.TextBox()
		Me.LblDElem53 = New System.Windows.Forms.Label()
		Me.LblDElem52 = New System.Windows.Forms.Label()
		Me.LblDElem51 = New System.Windows.Forms.Label()
		Me.FraDelem2 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem4 = New System.Windows.Forms.TextBox()
		Me.TxtDElem3 = New System.Windows.Forms.TextBox()
		Me.LblDElem4 = New System.Windows.Forms.Label()
		Me.LblDElem3 = New System.Windows.Forms.Label()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.LstDElem = New System.Windows.Forms.ListBox()
		Me.TlbDElem = New System.Windows.Forms.ToolStrip()
		Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button9 = New System.Windows.Forms.ToolStripButton()
		Me.FraDelem3 = New System.Windows.Forms.GroupBox()
		Me.ChkActif = New System.Windows.Forms.CheckBox()
		Me.TxtDElem5 = New System.Windows.Forms.TextBox()
		Me.TxtDElem6 = New System.Windows.Forms.TextBox()
		Me.LblDElem5 = New System.Windows.Forms.Label()
		Me.LblDElem6 = New System.Windows.Forms.Label()
		Me.FraDelem0.SuspendLayout()
		Me.FraDelem1.SuspendLayout()
		Me.FraDelem2.SuspendLayout()
		Me.TlbDElem.SuspendLayout()
		Me.FraDelem3.SuspendLayout()
		Me.SuspendLayout()
		'
		'FraDelem0
		'
		Me.FraDelem0.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem0.Controls.Add(Me.chkUtilisable)
		Me.FraDelem0.Controls.Add(Me.TxtDElem48)
		Me.FraDelem0.Controls.Add(Me.TxtDElem47)
		Me.FraDelem0.Controls.Add(Me.LblDElem50)
		Me.FraDelem0.Controls.Add(Me.LblDElem49)
		Me.FraDelem0.Enabled = False
		Me.FraDelem0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem0.Location = New System.Drawing.Point(251, 47)
		Me.FraDelem0.Name = "FraDelem0"
		Me.FraDelem0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem0.Size = New System.Drawing.Size(401, 105)
		Me.FraDelem0.TabIndex = 122
		Me.FraDelem0.TabStop = False
		Me.FraDelem0.Visible = False
		'
		'chkUtilisable
		'
		Me.chkUtilisable.BackColor = System.Drawing.SystemColors.Control
		Me.chkUtilisable.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkUtilisable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkUtilisable.Location = New System.Drawing.Point(112, 80)
		Me.chkUtilisable.Name = "chkUtilisable"
		Me.chkUtilisable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkUtilisable.Size = New System.Drawing.Size(281, 17)
		Me.chkUtilisable.TabIndex = 134
		Me.chkUtilisable.Text = "Util"
		Me.chkUtilisable.UseVisualStyleBackColor = False
		'
		'TxtDElem48
		'
		Me.TxtDElem48.AcceptsReturn = True
		Me.TxtDElem48.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem48.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem48.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem48.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem48.MaxLength = 30
		Me.TxtDElem48.Name = "TxtDElem48"
		Me.TxtDElem48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem48.Size = New System.Drawing.Size(169, 20)
		Me.TxtDElem48.TabIndex = 123
		'
		'TxtDElem47
		'
		Me.TxtDElem47.AcceptsReturn = True
		Me.TxtDElem47.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem47.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem47.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem47.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem47.MaxLength = 150
		Me.TxtDElem47.Name = "TxtDElem47"
		Me.TxtDElem47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem47.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem47.TabIndex = 124
		'
		'LblDElem50
		'
		Me.LblDElem50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem50.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem50.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem50.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem50.Name = "LblDElem50"
		Me.LblDElem50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem50.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem50.TabIndex = 126
		Me.LblDElem50.Text = "Label1"
		Me.LblDElem50.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem49
		'
		Me.LblDElem49.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem49.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem49.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem49.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem49.Name = "LblDElem49"
		Me.LblDElem49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem49.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem49.TabIndex = 125
		Me.LblDElem49.Text = "Label1"
		Me.LblDElem49.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem1
		'
		Me.FraDelem1.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem1.Controls.Add(Me.TxtDElem51)
		Me.FraDelem1.Controls.Add(Me.TxtDElem50)
		Me.FraDelem1.Controls.Add(Me.TxtDElem49)
		Me.FraDelem1.Controls.Add(Me.LblDElem53)
		Me.FraDelem1.Controls.Add(Me.LblDElem52)
		Me.FraDelem1.Controls.Add(Me.LblDElem51)
		Me.FraDelem1.Enabled = False
		Me.FraDelem1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem1.Location = New System.Drawing.Point(251, 47)
		Me.FraDelem1.Name = "FraDelem1"
		Me.FraDelem1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem1.Size = New System.Drawing.Size(401, 115)
		Me.FraDelem1.TabIndex = 127
		Me.FraDelem1.TabStop = False
		Me.FraDelem1.Visible = False
		'
		'TxtDElem51
		'
		Me.TxtDElem51.AcceptsReturn = True
		Me.TxtDElem51.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem51.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem51.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem51.Location = New System.Drawing.Point(112, 80)
		Me.TxtDElem51.MaxLength = 60
		Me.TxtDElem51.Name = "TxtDElem51"
		Me.TxtDElem51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem51.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TxtDElem51.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem51.TabIndex = 130
		'
		'TxtDElem50
		'
		Me.TxtDElem50.AcceptsReturn = True
		Me.TxtDElem50.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem50.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem50.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem50.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem50.MaxLength = 150
		Me.TxtDElem50.Name = "TxtDElem50"
		Me.TxtDElem50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem50.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem50.TabIndex = 129
		'
		'TxtDElem49
		'
		Me.TxtDElem49.AcceptsReturn = True
		Me.TxtDElem49.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem49.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem49.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem49.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem49.MaxLength = 30
		Me.TxtDElem49.Name = "TxtDElem49"
		Me.TxtDElem49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem49.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem49.TabIndex = 128
		'
		'LblDElem53
		'
		Me.LblDElem53.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem53.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem53.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem53.Location = New System.Drawing.Point(8, 80)
		Me.LblDElem53.Name = "LblDElem53"
		Me.LblDElem53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem53.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem53.TabIndex = 133
		Me.LblDElem53.Text = "Label1"
		Me.LblDElem53.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem52
		'
		Me.LblDElem52.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem52.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem52.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem52.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem52.Name = "LblDElem52"
		Me.LblDElem52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem52.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem52.TabIndex = 132
		Me.LblDElem52.Text = "Label1"
		Me.LblDElem52.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem51
		'
		Me.LblDElem51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem51.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem51.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem51.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem51.Name = "LblDElem51"
		Me.LblDElem51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem51.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem51.TabIndex = 131
		Me.LblDElem51.Text = "Label1"
		Me.LblDElem51.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem2
		'
		Me.FraDelem2.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem2.Controls.Add(Me.TxtDElem4)
		Me.FraDelem2.Controls.Add(Me.TxtDElem3)
		Me.FraDelem2.Controls.Add(Me.LblDElem4)
		Me.FraDelem2.Controls.Add(Me.LblDElem3)
		Me.FraDelem2.Enabled = False
		Me.FraDelem2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem2.Location = New System.Drawing.Point(251, 47)
		Me.FraDelem2.Name = "FraDelem2"
		Me.FraDelem2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem2.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem2.TabIndex = 11
		Me.FraDelem2.TabStop = False
		Me.FraDelem2.Visible = False
		'
		'TxtDElem4
		'
		Me.TxtDElem4.AcceptsReturn = True
		Me.TxtDElem4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem4.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem4.MaxLength = 50
		Me.TxtDElem4.Name = "TxtDElem4"
		Me.TxtDElem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem4.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem4.TabIndex = 13
		'
		'TxtDElem3
		'
		Me.TxtDElem3.AcceptsReturn = True
		Me.TxtDElem3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem3.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem3.MaxLength = 25
		Me.TxtDElem3.Name = "TxtDElem3"
		Me.TxtDElem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem3.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem3.TabIndex = 12
		'
		'LblDElem4
		'
		Me.LblDElem4.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem4.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem4.Name = "LblDElem4"
		Me.LblDElem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem4.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem4.TabIndex = 15
		Me.LblDElem4.Text = "Label1"
		Me.LblDElem4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem3
		'
		Me.LblDElem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem3.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem3.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem3.Name = "LblDElem3"
		Me.LblDElem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem3.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem3.TabIndex = 14
		Me.LblDElem3.Text = "Label1"
		Me.LblDElem3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(467, 301)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 5
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(387, 301)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 4
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'LstDElem
		'
		Me.LstDElem.BackColor = System.Drawing.SystemColors.Window
		Me.LstDElem.Cursor = System.Windows.Forms.Cursors.Default
		Me.LstDElem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstDElem.Location = New System.Drawing.Point(0, 48)
		Me.LstDElem.Name = "LstDElem"
		Me.LstDElem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LstDElem.Size = New System.Drawing.Size(245, 342)
		Me.LstDElem.TabIndex = 3
		'
		'TlbDElem
		'
		Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3, Me._TlbDElem_Button4, Me._TlbDElem_Button5, Me._TlbDElem_Button6, Me._TlbDElem_Button9})
		Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
		Me.TlbDElem.Name = "TlbDElem"
		Me.TlbDElem.Size = New System.Drawing.Size(660, 25)
		Me.TlbDElem.TabIndex = 128
		'
		'_TlbDElem_Button1
		'
		Me._TlbDElem_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button1.Name = "_TlbDElem_Button1"
		Me._TlbDElem_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button2
		'
		Me._TlbDElem_Button2.Name = "_TlbDElem_Button2"
		Me._TlbDElem_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button3
		'
		Me._TlbDElem_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button3.Name = "_TlbDElem_Button3"
		Me._TlbDElem_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button4
		'
		Me._TlbDElem_Button4.Name = "_TlbDElem_Button4"
		Me._TlbDElem_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button5
		'
		Me._TlbDElem_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button5.Name = "_TlbDElem_Button5"
		Me._TlbDElem_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button6
		'
		Me._TlbDElem_Button6.Name = "_TlbDElem_Button6"
		Me._TlbDElem_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button9
		'
		Me._TlbDElem_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button9.Name = "_TlbDElem_Button9"
		Me._TlbDElem_Button9.Size = New System.Drawing.Size(23, 22)
		'
		'FraDelem3
		'
		Me.FraDelem3.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem3.Controls.Add(Me.ChkActif)
		Me.FraDelem3.Controls.Add(Me.TxtDElem5)
		Me.FraDelem3.Controls.Add(Me.TxtDElem6)
		Me.FraDelem3.Controls.Add(Me.LblDElem5)
		Me.FraDelem3.Controls.Add(Me.LblDElem6)
		Me.FraDelem3.Enabled = False
		Me.FraDelem3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem3.Location = New System.Drawing.Point(251, 47)
		Me.FraDelem3.Name = "FraDelem3"
		Me.FraDelem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem3.Size = New System.Drawing.Size(401, 105)
		Me.FraDelem3.TabIndex = 131
		Me.FraDelem3.TabStop = False
		Me.FraDelem3.Visible = False
		'
		'ChkActif
		'
		Me.ChkActif.BackColor = System.Drawing.SystemColors.Control
		Me.ChkActif.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkActif.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkActif.Location = New System.Drawing.Point(112, 80)
		Me.ChkActif.Name = "ChkActif"
		Me.ChkActif.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkActif.Size = New System.Drawing.Size(281, 17)
		Me.ChkActif.TabIndex = 134
		Me.ChkActif.Text = "Util"
		Me.ChkActif.UseVisualStyleBackColor = False
		'
		'TxtDElem5
		'
		Me.TxtDElem5.AcceptsReturn = True
		Me.TxtDElem5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem5.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem5.MaxLength = 30
		Me.TxtDElem5.Name = "TxtDElem5"
		Me.TxtDElem5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem5.Size = New System.Drawing.Size(169, 20)
		Me.TxtDElem5.TabIndex = 123
		'
		'TxtDElem6
		'
		Me.TxtDElem6.AcceptsReturn = True
		Me.TxtDElem6.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem6.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem6.MaxLength = 255
		Me.TxtDElem6.Name = "TxtDElem6"
		Me.TxtDElem6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem6.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem6.TabIndex = 124
		'
		'LblDElem5
		'
		Me.LblDElem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem5.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem5.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem5.Name = "LblDElem5"
		Me.LblDElem5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem5.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem5.TabIndex = 126
		Me.LblDElem5.Text = "Label1"
		Me.LblDElem5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem6
		'
		Me.LblDElem6.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem6.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem6.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem6.Name = "LblDElem6"
		Me.LblDElem6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem6.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem6.TabIndex = 125
		Me.LblDElem6.Text = "Label1"
		Me.LblDElem6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FrmDElem
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(660, 395)
		Me.ControlBox = False
		Me.Controls.Add(Me.FraDelem3)
		Me.Controls.Add(Me.TlbDElem)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LstDElem)
		Me.Controls.Add(Me.FraDelem0)
		Me.Controls.Add(Me.FraDelem2)
		Me.Controls.Add(Me.FraDelem1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDElem"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraDelem0.ResumeLayout(False)
		Me.FraDelem0.PerformLayout()
		Me.FraDelem1.ResumeLayout(False)
		Me.FraDelem1.PerformLayout()
		Me.FraDelem2.ResumeLayout(False)
		Me.FraDelem2.PerformLayout()
		Me.TlbDElem.ResumeLayout(False)
		Me.TlbDElem.PerformLayout()
		Me.FraDelem3.ResumeLayout(False)
		Me.FraDelem3.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button6 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents _TlbDElem_Button9 As System.Windows.Forms.ToolStripButton
	Public WithEvents FraDelem3 As System.Windows.Forms.GroupBox
	Public WithEvents ChkActif As System.Windows.Forms.CheckBox
	Public WithEvents TxtDElem5 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem6 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem5 As System.Windows.Forms.Label
	Public WithEvents LblDElem6 As System.Windows.Forms.Label
#End Region
End Class
