<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmDArboElem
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
	Public WithEvents TlbDArbo As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbDArbo_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDArbo_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDArbo_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDArbo_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDArbo_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDArbo_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDArbo_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents TrvDArbo As System.Windows.Forms.TreeView
	Public WithEvents FraDArbo As System.Windows.Forms.GroupBox
	Public WithEvents LblDArbo0 As System.Windows.Forms.Label
	Public WithEvents LblDArbo1 As System.Windows.Forms.Label
	Public WithEvents TxtDArbo0 As System.Windows.Forms.TextBox
	Public WithEvents TxtDArbo1 As System.Windows.Forms.TextBox
	Public WithEvents LblDArbo2 As System.Windows.Forms.Label
	Public WithEvents LblDArbo3 As System.Windows.Forms.Label
	Public WithEvents LblChoix0 As System.Windows.Forms.Label
	Public WithEvents LblChoix1 As System.Windows.Forms.Label
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TlbDArbo = New System.Windows.Forms.ToolStrip()
		Me._TlbDArbo_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDArbo_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDArbo_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDArbo_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDArbo_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDArbo_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDArbo_Button7 = New System.Windows.Forms.ToolStripButton()
		Me.TrvDArbo = New System.Windows.Forms.TreeView()
		Me.FraDArbo = New System.Windows.Forms.GroupBox()
		Me.LblDArbo0 = New System.Windows.Forms.Label()
		Me.LblDArbo1 = New System.Windows.Forms.Label()
		Me.TxtDArbo0 = New System.Windows.Forms.TextBox()
		Me.TxtDArbo1 = New System.Windows.Forms.TextBox()
		Me.LblDArbo2 = New System.Windows.Forms.Label()
		Me.LblDArbo3 = New System.Windows.Forms.Label()
		Me.LblChoix0 = New System.Windows.Forms.Label()
		Me.LblChoix1 = New System.Windows.Forms.Label()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.TlbDArbo.SuspendLayout()
		Me.FraDArbo.SuspendLayout()
		Me.SuspendLayout()
		'
		'TlbDArbo
		'
		Me.TlbDArbo.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDArbo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDArbo_Button1, Me._TlbDArbo_Button2, Me._TlbDArbo_Button3, Me._TlbDArbo_Button4, Me._TlbDArbo_Button5, Me._TlbDArbo_Button6, Me._TlbDArbo_Button7})
		Me.TlbDArbo.Location = New System.Drawing.Point(0, 0)
		Me.TlbDArbo.Name = "TlbDArbo"
		Me.TlbDArbo.Size = New System.Drawing.Size(560, 25)
		Me.TlbDArbo.TabIndex = 0
		'
		'_TlbDArbo_Button1
		'
		Me._TlbDArbo_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDArbo_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDArbo_Button1.Name = "_TlbDArbo_Button1"
		Me._TlbDArbo_Button1.Size = New System.Drawing.Size(23, 22)
		'
		'_TlbDArbo_Button2
		'
		Me._TlbDArbo_Button2.Name = "_TlbDArbo_Button2"
		Me._TlbDArbo_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDArbo_Button3
		'
		Me._TlbDArbo_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDArbo_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDArbo_Button3.Name = "_TlbDArbo_Button3"
		Me._TlbDArbo_Button3.Size = New System.Drawing.Size(23, 22)
		'
		'_TlbDArbo_Button4
		'
		Me._TlbDArbo_Button4.Name = "_TlbDArbo_Button4"
		Me._TlbDArbo_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDArbo_Button5
		'
		Me._TlbDArbo_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDArbo_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDArbo_Button5.Name = "_TlbDArbo_Button5"
		Me._TlbDArbo_Button5.Size = New System.Drawing.Size(23, 22)
		'
		'_TlbDArbo_Button6
		'
		Me._TlbDArbo_Button6.Name = "_TlbDArbo_Button6"
		Me._TlbDArbo_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDArbo_Button7
		'
		Me._TlbDArbo_Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDArbo_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDArbo_Button7.Name = "_TlbDArbo_Button7"
		Me._TlbDArbo_Button7.Size = New System.Drawing.Size(23, 22)
		'
		'TrvDArbo
		'
		Me.TrvDArbo.HideSelection = False
		Me.TrvDArbo.Location = New System.Drawing.Point(0, 28)
		Me.TrvDArbo.Name = "TrvDArbo"
		Me.TrvDArbo.Size = New System.Drawing.Size(245, 342)
		Me.TrvDArbo.TabIndex = 1
		'
		'FraDArbo
		'
		Me.FraDArbo.Controls.Add(Me.TxtDArbo1)
		Me.FraDArbo.Controls.Add(Me.TxtDArbo0)
		Me.FraDArbo.Controls.Add(Me.LblDArbo1)
		Me.FraDArbo.Controls.Add(Me.LblDArbo0)
		Me.FraDArbo.Enabled = False
		Me.FraDArbo.Location = New System.Drawing.Point(251, 40)
		Me.FraDArbo.Name = "FraDArbo"
		Me.FraDArbo.Size = New System.Drawing.Size(301, 81)
		Me.FraDArbo.TabIndex = 2
		Me.FraDArbo.TabStop = False
		'
		'LblDArbo0
		'
		Me.LblDArbo0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDArbo0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDArbo0.ForeColor = System.Drawing.Color.Blue
		Me.LblDArbo0.Location = New System.Drawing.Point(8, 18)
		Me.LblDArbo0.Name = "LblDArbo0"
		Me.LblDArbo0.Size = New System.Drawing.Size(97, 17)
		Me.LblDArbo0.TabIndex = 5
		Me.LblDArbo0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDArbo1
		'
		Me.LblDArbo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDArbo1.Location = New System.Drawing.Point(8, 50)
		Me.LblDArbo1.Name = "LblDArbo1"
		Me.LblDArbo1.Size = New System.Drawing.Size(97, 17)
		Me.LblDArbo1.TabIndex = 6
		Me.LblDArbo1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtDArbo0
		'
		Me.TxtDArbo0.Location = New System.Drawing.Point(112, 16)
		Me.TxtDArbo0.MaxLength = 25
		Me.TxtDArbo0.Name = "TxtDArbo0"
		Me.TxtDArbo0.Size = New System.Drawing.Size(181, 20)
		Me.TxtDArbo0.TabIndex = 3
		'
		'TxtDArbo1
		'
		Me.TxtDArbo1.Location = New System.Drawing.Point(112, 48)
		Me.TxtDArbo1.MaxLength = 50
		Me.TxtDArbo1.Name = "TxtDArbo1"
		Me.TxtDArbo1.Size = New System.Drawing.Size(181, 20)
		Me.TxtDArbo1.TabIndex = 4
		'
		'LblDArbo2
		'
		Me.LblDArbo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDArbo2.Location = New System.Drawing.Point(259, 140)
		Me.LblDArbo2.Name = "LblDArbo2"
		Me.LblDArbo2.Size = New System.Drawing.Size(97, 17)
		Me.LblDArbo2.TabIndex = 7
		Me.LblDArbo2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDArbo3
		'
		Me.LblDArbo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDArbo3.Location = New System.Drawing.Point(259, 168)
		Me.LblDArbo3.Name = "LblDArbo3"
		Me.LblDArbo3.Size = New System.Drawing.Size(97, 17)
		Me.LblDArbo3.TabIndex = 8
		Me.LblDArbo3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChoix0
		'
		Me.LblChoix0.BackColor = System.Drawing.SystemColors.Window
		Me.LblChoix0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblChoix0.Location = New System.Drawing.Point(363, 140)
		Me.LblChoix0.Name = "LblChoix0"
		Me.LblChoix0.Size = New System.Drawing.Size(181, 19)
		Me.LblChoix0.TabIndex = 9
		'
		'LblChoix1
		'
		Me.LblChoix1.BackColor = System.Drawing.SystemColors.Window
		Me.LblChoix1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblChoix1.Location = New System.Drawing.Point(363, 168)
		Me.LblChoix1.Name = "LblChoix1"
		Me.LblChoix1.Size = New System.Drawing.Size(181, 19)
		Me.LblChoix1.TabIndex = 10
		'
		'CmdVA0
		'
		Me.CmdVA0.Location = New System.Drawing.Point(423, 291)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 11
		Me.CmdVA0.Visible = False
		'
		'CmdVA1
		'
		Me.CmdVA1.Location = New System.Drawing.Point(495, 291)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 12
		Me.CmdVA1.Visible = False
		'
		'FrmDArboElem
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(560, 372)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LblChoix1)
		Me.Controls.Add(Me.LblChoix0)
		Me.Controls.Add(Me.LblDArbo3)
		Me.Controls.Add(Me.LblDArbo2)
		Me.Controls.Add(Me.FraDArbo)
		Me.Controls.Add(Me.TrvDArbo)
		Me.Controls.Add(Me.TlbDArbo)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDArboElem"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbDArbo.ResumeLayout(False)
		Me.TlbDArbo.PerformLayout()
		Me.FraDArbo.ResumeLayout(False)
		Me.FraDArbo.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
