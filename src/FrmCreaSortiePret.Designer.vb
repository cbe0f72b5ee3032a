<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCreaSortiePret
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
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtAdrBS0 As System.Windows.Forms.TextBox
	Public WithEvents LblAdrBS0 As System.Windows.Forms.Label
	Public WithEvents TxtAdrBS1 As System.Windows.Forms.TextBox
	Public WithEvents LblAdrBS1 As System.Windows.Forms.Label
	Public WithEvents TxtAdrBS2 As System.Windows.Forms.TextBox
	Public WithEvents LblAdrBS2 As System.Windows.Forms.Label
	Public WithEvents TxtAdrBS3 As System.Windows.Forms.TextBox
	Public WithEvents LblAdrBS3 As System.Windows.Forms.Label
	Public WithEvents TxtAdrBS4 As System.Windows.Forms.TextBox
	Public WithEvents LblAdrBS4 As System.Windows.Forms.Label
	Public WithEvents TxtDateDepDem As System.Windows.Forms.TextBox
	Public WithEvents LblDateDepDem As System.Windows.Forms.Label
	Public WithEvents TxtDateRetDem As System.Windows.Forms.TextBox
	Public WithEvents LblDateRetDem As System.Windows.Forms.Label
	Public WithEvents TxtAdrBS7 As System.Windows.Forms.TextBox
	Public WithEvents LblAdrBS7 As System.Windows.Forms.Label
	Public WithEvents LblSortie As System.Windows.Forms.Label
	Public WithEvents FraLigne As System.Windows.Forms.GroupBox
	Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.FraLigne = New System.Windows.Forms.GroupBox()
		Me.TxtAdrBS0 = New System.Windows.Forms.TextBox()
		Me.LblAdrBS0 = New System.Windows.Forms.Label()
		Me.TxtAdrBS1 = New System.Windows.Forms.TextBox()
		Me.LblAdrBS1 = New System.Windows.Forms.Label()
		Me.TxtAdrBS2 = New System.Windows.Forms.TextBox()
		Me.LblAdrBS2 = New System.Windows.Forms.Label()
		Me.TxtAdrBS3 = New System.Windows.Forms.TextBox()
		Me.LblAdrBS3 = New System.Windows.Forms.Label()
		Me.TxtAdrBS4 = New System.Windows.Forms.TextBox()
		Me.LblAdrBS4 = New System.Windows.Forms.Label()
		Me.TxtDateDepDem = New System.Windows.Forms.TextBox()
		Me.LblDateDepDem = New System.Windows.Forms.Label()
		Me.TxtDateRetDem = New System.Windows.Forms.TextBox()
		Me.LblDateRetDem = New System.Windows.Forms.Label()
		Me.TxtAdrBS7 = New System.Windows.Forms.TextBox()
		Me.LblAdrBS7 = New System.Windows.Forms.Label()
		Me.LblSortie = New System.Windows.Forms.Label()
		Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
		Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.FraLigne.SuspendLayout()
		Me.TlbFonctions.SuspendLayout()
		Me.SuspendLayout()
		'
		'FraLigne
		'
		Me.FraLigne.Controls.Add(Me.TxtAdrBS0)
		Me.FraLigne.Controls.Add(Me.LblAdrBS0)
		Me.FraLigne.Controls.Add(Me.TxtAdrBS1)
		Me.FraLigne.Controls.Add(Me.LblAdrBS1)
		Me.FraLigne.Controls.Add(Me.TxtAdrBS2)
		Me.FraLigne.Controls.Add(Me.LblAdrBS2)
		Me.FraLigne.Controls.Add(Me.TxtAdrBS3)
		Me.FraLigne.Controls.Add(Me.LblAdrBS3)
		Me.FraLigne.Controls.Add(Me.TxtAdrBS4)
		Me.FraLigne.Controls.Add(Me.LblAdrBS4)
		Me.FraLigne.Controls.Add(Me.TxtDateDepDem)
		Me.FraLigne.Controls.Add(Me.LblDateDepDem)
		Me.FraLigne.Controls.Add(Me.TxtDateRetDem)
		Me.FraLigne.Controls.Add(Me.LblDateRetDem)
		Me.FraLigne.Controls.Add(Me.TxtAdrBS7)
		Me.FraLigne.Controls.Add(Me.LblAdrBS7)
		Me.FraLigne.Controls.Add(Me.LblSortie)
		Me.FraLigne.Location = New System.Drawing.Point(12, 0)
		Me.FraLigne.Name = "FraLigne"
		Me.FraLigne.Size = New System.Drawing.Size(552, 264)
		Me.FraLigne.TabIndex = 20
		Me.FraLigne.TabStop = False
		'
		'LblAdrBS0
		'
		Me.LblAdrBS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAdrBS0.Location = New System.Drawing.Point(8, 34)
		Me.LblAdrBS0.Name = "LblAdrBS0"
		Me.LblAdrBS0.Size = New System.Drawing.Size(178, 17)
		Me.LblAdrBS0.TabIndex = 40
		Me.LblAdrBS0.Text = "Label1"
		Me.LblAdrBS0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS0
		'
		Me.TxtAdrBS0.Enabled = False
		Me.TxtAdrBS0.Location = New System.Drawing.Point(192, 34)
		Me.TxtAdrBS0.Name = "TxtAdrBS0"
		Me.TxtAdrBS0.Size = New System.Drawing.Size(120, 20)
		Me.TxtAdrBS0.TabIndex = 0
		'
		'LblAdrBS1
		'
		Me.LblAdrBS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAdrBS1.Location = New System.Drawing.Point(8, 58)
		Me.LblAdrBS1.Name = "LblAdrBS1"
		Me.LblAdrBS1.Size = New System.Drawing.Size(178, 17)
		Me.LblAdrBS1.TabIndex = 41
		Me.LblAdrBS1.Text = "Label1"
		Me.LblAdrBS1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS1
		'
		Me.TxtAdrBS1.Enabled = False
		Me.TxtAdrBS1.Location = New System.Drawing.Point(192, 58)
		Me.TxtAdrBS1.Name = "TxtAdrBS1"
		Me.TxtAdrBS1.Size = New System.Drawing.Size(120, 20)
		Me.TxtAdrBS1.TabIndex = 1
		'
		'LblAdrBS2
		'
		Me.LblAdrBS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAdrBS2.Location = New System.Drawing.Point(8, 82)
		Me.LblAdrBS2.Name = "LblAdrBS2"
		Me.LblAdrBS2.Size = New System.Drawing.Size(178, 17)
		Me.LblAdrBS2.TabIndex = 42
		Me.LblAdrBS2.Text = "Label1"
		Me.LblAdrBS2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS2
		'
		Me.TxtAdrBS2.Enabled = False
		Me.TxtAdrBS2.Location = New System.Drawing.Point(192, 82)
		Me.TxtAdrBS2.Name = "TxtAdrBS2"
		Me.TxtAdrBS2.Size = New System.Drawing.Size(120, 20)
		Me.TxtAdrBS2.TabIndex = 2
		'
		'LblAdrBS3
		'
		Me.LblAdrBS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAdrBS3.Location = New System.Drawing.Point(8, 106)
		Me.LblAdrBS3.Name = "LblAdrBS3"
		Me.LblAdrBS3.Size = New System.Drawing.Size(178, 17)
		Me.LblAdrBS3.TabIndex = 43
		Me.LblAdrBS3.Text = "Label1"
		Me.LblAdrBS3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS3
		'
		Me.TxtAdrBS3.Enabled = False
		Me.TxtAdrBS3.Location = New System.Drawing.Point(192, 106)
		Me.TxtAdrBS3.Name = "TxtAdrBS3"
		Me.TxtAdrBS3.Size = New System.Drawing.Size(345, 20)
		Me.TxtAdrBS3.TabIndex = 3
		'
		'LblAdrBS4
		'
		Me.LblAdrBS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAdrBS4.Location = New System.Drawing.Point(8, 130)
		Me.LblAdrBS4.Name = "LblAdrBS4"
		Me.LblAdrBS4.Size = New System.Drawing.Size(178, 17)
		Me.LblAdrBS4.TabIndex = 44
		Me.LblAdrBS4.Text = "Label1"
		Me.LblAdrBS4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS4
		'
		Me.TxtAdrBS4.Enabled = False
		Me.TxtAdrBS4.Location = New System.Drawing.Point(192, 130)
		Me.TxtAdrBS4.Name = "TxtAdrBS4"
		Me.TxtAdrBS4.Size = New System.Drawing.Size(60, 20)
		Me.TxtAdrBS4.TabIndex = 4
		'
		'LblDateDepDem
		'
		Me.LblDateDepDem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDateDepDem.Location = New System.Drawing.Point(8, 160)
		Me.LblDateDepDem.Name = "LblDateDepDem"
		Me.LblDateDepDem.Size = New System.Drawing.Size(178, 17)
		Me.LblDateDepDem.TabIndex = 45
		Me.LblDateDepDem.Text = "Label1"
		Me.LblDateDepDem.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtDateDepDem
		'
		Me.TxtDateDepDem.Location = New System.Drawing.Point(192, 160)
		Me.TxtDateDepDem.Name = "TxtDateDepDem"
		Me.TxtDateDepDem.Size = New System.Drawing.Size(89, 20)
		Me.TxtDateDepDem.TabIndex = 5
		Me.TxtDateDepDem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'LblDateRetDem
		'
		Me.LblDateRetDem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDateRetDem.Location = New System.Drawing.Point(8, 184)
		Me.LblDateRetDem.Name = "LblDateRetDem"
		Me.LblDateRetDem.Size = New System.Drawing.Size(178, 17)
		Me.LblDateRetDem.TabIndex = 46
		Me.LblDateRetDem.Text = "Label1"
		Me.LblDateRetDem.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtDateRetDem
		'
		Me.TxtDateRetDem.Location = New System.Drawing.Point(192, 184)
		Me.TxtDateRetDem.Name = "TxtDateRetDem"
		Me.TxtDateRetDem.Size = New System.Drawing.Size(89, 20)
		Me.TxtDateRetDem.TabIndex = 6
		Me.TxtDateRetDem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'LblAdrBS7
		'
		Me.LblAdrBS7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAdrBS7.Location = New System.Drawing.Point(8, 208)
		Me.LblAdrBS7.Name = "LblAdrBS7"
		Me.LblAdrBS7.Size = New System.Drawing.Size(178, 17)
		Me.LblAdrBS7.TabIndex = 47
		Me.LblAdrBS7.Text = "Label1"
		Me.LblAdrBS7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS7
		'
		Me.TxtAdrBS7.Location = New System.Drawing.Point(192, 208)
		Me.TxtAdrBS7.MaxLength = 255
		Me.TxtAdrBS7.Multiline = True
		Me.TxtAdrBS7.Name = "TxtAdrBS7"
		Me.TxtAdrBS7.Size = New System.Drawing.Size(345, 43)
		Me.TxtAdrBS7.TabIndex = 7
		'
		'LblSortie
		'
		Me.LblSortie.Location = New System.Drawing.Point(8, 14)
		Me.LblSortie.Name = "LblSortie"
		Me.LblSortie.Size = New System.Drawing.Size(529, 17)
		Me.LblSortie.TabIndex = 39
		Me.LblSortie.Text = "LblSortie"
		'
		'TlbFonctions
		'
		Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3})
		Me.TlbFonctions.Location = New System.Drawing.Point(12, 272)
		Me.TlbFonctions.Name = "TlbFonctions"
		Me.TlbFonctions.Size = New System.Drawing.Size(240, 41)
		Me.TlbFonctions.TabIndex = 10
		'
		'_TlbFonctions_Button1
		'
		Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
		Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbFonctions_Button2
		'
		Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
		Me._TlbFonctions_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbFonctions_Button3
		'
		Me._TlbFonctions_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
		Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbFonctions_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'CmdVA1
		'
		Me.CmdVA1.Location = New System.Drawing.Point(515, 272)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 11
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'FrmCreaSortiePret
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(574, 345)
		Me.ControlBox = False
		Me.Controls.Add(Me.TlbFonctions)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.FraLigne)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCreaSortiePret"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraLigne.ResumeLayout(False)
		Me.FraLigne.PerformLayout()
		Me.TlbFonctions.ResumeLayout(False)
		Me.TlbFonctions.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
