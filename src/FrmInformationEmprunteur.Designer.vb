<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInformationEmprunteur
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub

	'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TlbEmpr As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbEmpr_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbEmpr_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbEmpr_Button3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents TabCEmpr As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Frame0 As System.Windows.Forms.GroupBox
	Public WithEvents TxtEmpr0 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr0 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr1 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr1 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr2 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr2 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr3 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr3 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr4 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr4 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr5 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr5 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr6 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr6 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr7 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr7 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr8 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr8 As System.Windows.Forms.Label
	Public WithEvents TxtEmpr9 As System.Windows.Forms.TextBox
	Public WithEvents LblEmpr9 As System.Windows.Forms.Label
	Public WithEvents ChkUtilisable As System.Windows.Forms.CheckBox
	Public WithEvents ChkIntExt As System.Windows.Forms.CheckBox
	Friend WithEvents ImgEmpr As System.Windows.Forms.PictureBox
	Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInformationEmprunteur))
		Me.TlbEmpr = New System.Windows.Forms.ToolStrip()
		Me._TlbEmpr_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbEmpr_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbEmpr_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.TabCEmpr = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.Frame0 = New System.Windows.Forms.GroupBox()
		Me.TxtEmpr0 = New System.Windows.Forms.TextBox()
		Me.LblEmpr0 = New System.Windows.Forms.Label()
		Me.TxtEmpr1 = New System.Windows.Forms.TextBox()
		Me.LblEmpr1 = New System.Windows.Forms.Label()
		Me.TxtEmpr2 = New System.Windows.Forms.TextBox()
		Me.LblEmpr2 = New System.Windows.Forms.Label()
		Me.TxtEmpr3 = New System.Windows.Forms.TextBox()
		Me.LblEmpr3 = New System.Windows.Forms.Label()
		Me.TxtEmpr4 = New System.Windows.Forms.TextBox()
		Me.LblEmpr4 = New System.Windows.Forms.Label()
		Me.TxtEmpr5 = New System.Windows.Forms.TextBox()
		Me.LblEmpr5 = New System.Windows.Forms.Label()
		Me.TxtEmpr6 = New System.Windows.Forms.TextBox()
		Me.LblEmpr6 = New System.Windows.Forms.Label()
		Me.TxtEmpr7 = New System.Windows.Forms.TextBox()
		Me.LblEmpr7 = New System.Windows.Forms.Label()
		Me.TxtEmpr8 = New System.Windows.Forms.TextBox()
		Me.LblEmpr8 = New System.Windows.Forms.Label()
		Me.TxtEmpr9 = New System.Windows.Forms.TextBox()
		Me.LblEmpr9 = New System.Windows.Forms.Label()
		Me.ChkUtilisable = New System.Windows.Forms.CheckBox()
		Me.ChkIntExt = New System.Windows.Forms.CheckBox()
		Me.ImgEmpr = New System.Windows.Forms.PictureBox()
		Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.TlbEmpr.SuspendLayout()
		Me.TabCEmpr.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.Frame0.SuspendLayout()
		CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TlbEmpr
		'
		Me.TlbEmpr.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbEmpr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbEmpr_Button1, Me._TlbEmpr_Button2, Me._TlbEmpr_Button3})
		Me.TlbEmpr.Location = New System.Drawing.Point(0, 0)
		Me.TlbEmpr.Name = "TlbEmpr"
		Me.TlbEmpr.Size = New System.Drawing.Size(769, 25)
		Me.TlbEmpr.TabIndex = 0
		'
		'_TlbEmpr_Button1
		'
		Me._TlbEmpr_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbEmpr_Button1.Name = "_TlbEmpr_Button1"
		Me._TlbEmpr_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbEmpr_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbEmpr_Button2
		'
		Me._TlbEmpr_Button2.Name = "_TlbEmpr_Button2"
		Me._TlbEmpr_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbEmpr_Button3
		'
		Me._TlbEmpr_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbEmpr_Button3.Name = "_TlbEmpr_Button3"
		Me._TlbEmpr_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbEmpr_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'TabCEmpr
		'
		Me.TabCEmpr.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.TabCEmpr.Controls.Add(Me.TabPage1)
		Me.TabCEmpr.Controls.Add(Me.TabPage2)
		Me.TabCEmpr.Location = New System.Drawing.Point(0, 42)
		Me.TabCEmpr.Name = "TabCEmpr"
		Me.TabCEmpr.SelectedIndex = 0
		Me.TabCEmpr.Size = New System.Drawing.Size(768, 469)
		Me.TabCEmpr.TabIndex = 1
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.Frame0)
		Me.TabPage1.Location = New System.Drawing.Point(4, 4)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(760, 443)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.C1FGPrets)
		Me.TabPage2.Location = New System.Drawing.Point(4, 4)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(760, 443)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'Frame0
		'
		Me.Frame0.Controls.Add(Me.ImgEmpr)
		Me.Frame0.Controls.Add(Me.ChkUtilisable)
		Me.Frame0.Controls.Add(Me.ChkIntExt)
		Me.Frame0.Controls.Add(Me.TxtEmpr0)
		Me.Frame0.Controls.Add(Me.LblEmpr0)
		Me.Frame0.Controls.Add(Me.TxtEmpr1)
		Me.Frame0.Controls.Add(Me.LblEmpr1)
		Me.Frame0.Controls.Add(Me.TxtEmpr2)
		Me.Frame0.Controls.Add(Me.LblEmpr2)
		Me.Frame0.Controls.Add(Me.TxtEmpr3)
		Me.Frame0.Controls.Add(Me.LblEmpr3)
		Me.Frame0.Controls.Add(Me.TxtEmpr4)
		Me.Frame0.Controls.Add(Me.LblEmpr4)
		Me.Frame0.Controls.Add(Me.TxtEmpr5)
		Me.Frame0.Controls.Add(Me.LblEmpr5)
		Me.Frame0.Controls.Add(Me.TxtEmpr6)
		Me.Frame0.Controls.Add(Me.LblEmpr6)
		Me.Frame0.Controls.Add(Me.TxtEmpr7)
		Me.Frame0.Controls.Add(Me.LblEmpr7)
		Me.Frame0.Controls.Add(Me.TxtEmpr8)
		Me.Frame0.Controls.Add(Me.LblEmpr8)
		Me.Frame0.Controls.Add(Me.TxtEmpr9)
		Me.Frame0.Controls.Add(Me.LblEmpr9)
		Me.Frame0.Enabled = False
		Me.Frame0.Location = New System.Drawing.Point(2, 0)
		Me.Frame0.Name = "Frame0"
		Me.Frame0.Size = New System.Drawing.Size(755, 441)
		Me.Frame0.TabIndex = 0
		Me.Frame0.TabStop = False
		'
		'LblEmpr0
		'
		Me.LblEmpr0.Location = New System.Drawing.Point(8, 16)
		Me.LblEmpr0.Name = "LblEmpr0"
		Me.LblEmpr0.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr0.TabIndex = 20
		'
		'TxtEmpr0
		'
		Me.TxtEmpr0.Location = New System.Drawing.Point(112, 16)
		Me.TxtEmpr0.Name = "TxtEmpr0"
		Me.TxtEmpr0.Size = New System.Drawing.Size(273, 20)
		Me.TxtEmpr0.TabIndex = 0
		'
		'LblEmpr1
		'
		Me.LblEmpr1.Location = New System.Drawing.Point(8, 40)
		Me.LblEmpr1.Name = "LblEmpr1"
		Me.LblEmpr1.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr1.TabIndex = 21
		'
		'TxtEmpr1
		'
		Me.TxtEmpr1.Location = New System.Drawing.Point(112, 40)
		Me.TxtEmpr1.Name = "TxtEmpr1"
		Me.TxtEmpr1.Size = New System.Drawing.Size(521, 20)
		Me.TxtEmpr1.TabIndex = 1
		'
		'LblEmpr2
		'
		Me.LblEmpr2.Location = New System.Drawing.Point(8, 64)
		Me.LblEmpr2.Name = "LblEmpr2"
		Me.LblEmpr2.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr2.TabIndex = 22
		'
		'TxtEmpr2
		'
		Me.TxtEmpr2.Location = New System.Drawing.Point(112, 64)
		Me.TxtEmpr2.Name = "TxtEmpr2"
		Me.TxtEmpr2.Size = New System.Drawing.Size(273, 20)
		Me.TxtEmpr2.TabIndex = 2
		'
		'LblEmpr3
		'
		Me.LblEmpr3.Location = New System.Drawing.Point(8, 88)
		Me.LblEmpr3.Name = "LblEmpr3"
		Me.LblEmpr3.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr3.TabIndex = 23
		'
		'TxtEmpr3
		'
		Me.TxtEmpr3.Location = New System.Drawing.Point(112, 88)
		Me.TxtEmpr3.Multiline = True
		Me.TxtEmpr3.Name = "TxtEmpr3"
		Me.TxtEmpr3.Size = New System.Drawing.Size(521, 75)
		Me.TxtEmpr3.TabIndex = 3
		'
		'LblEmpr4
		'
		Me.LblEmpr4.Location = New System.Drawing.Point(8, 175)
		Me.LblEmpr4.Name = "LblEmpr4"
		Me.LblEmpr4.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr4.TabIndex = 24
		'
		'TxtEmpr4
		'
		Me.TxtEmpr4.Location = New System.Drawing.Point(112, 175)
		Me.TxtEmpr4.Name = "TxtEmpr4"
		Me.TxtEmpr4.Size = New System.Drawing.Size(181, 20)
		Me.TxtEmpr4.TabIndex = 4
		'
		'LblEmpr5
		'
		Me.LblEmpr5.Location = New System.Drawing.Point(8, 200)
		Me.LblEmpr5.Name = "LblEmpr5"
		Me.LblEmpr5.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr5.TabIndex = 25
		'
		'TxtEmpr5
		'
		Me.TxtEmpr5.Location = New System.Drawing.Point(112, 200)
		Me.TxtEmpr5.Name = "TxtEmpr5"
		Me.TxtEmpr5.Size = New System.Drawing.Size(181, 20)
		Me.TxtEmpr5.TabIndex = 5
		'
		'LblEmpr6
		'
		Me.LblEmpr6.Location = New System.Drawing.Point(8, 225)
		Me.LblEmpr6.Name = "LblEmpr6"
		Me.LblEmpr6.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr6.TabIndex = 26
		'
		'TxtEmpr6
		'
		Me.TxtEmpr6.Location = New System.Drawing.Point(112, 225)
		Me.TxtEmpr6.Name = "TxtEmpr6"
		Me.TxtEmpr6.Size = New System.Drawing.Size(181, 20)
		Me.TxtEmpr6.TabIndex = 6
		'
		'LblEmpr7
		'
		Me.LblEmpr7.Location = New System.Drawing.Point(8, 250)
		Me.LblEmpr7.Name = "LblEmpr7"
		Me.LblEmpr7.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr7.TabIndex = 27
		'
		'TxtEmpr7
		'
		Me.TxtEmpr7.Location = New System.Drawing.Point(112, 250)
		Me.TxtEmpr7.Name = "TxtEmpr7"
		Me.TxtEmpr7.Size = New System.Drawing.Size(361, 20)
		Me.TxtEmpr7.TabIndex = 7
		'
		'LblEmpr8
		'
		Me.LblEmpr8.Location = New System.Drawing.Point(8, 275)
		Me.LblEmpr8.Name = "LblEmpr8"
		Me.LblEmpr8.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr8.TabIndex = 28
		'
		'TxtEmpr8
		'
		Me.TxtEmpr8.Location = New System.Drawing.Point(112, 275)
		Me.TxtEmpr8.Name = "TxtEmpr8"
		Me.TxtEmpr8.Size = New System.Drawing.Size(273, 20)
		Me.TxtEmpr8.TabIndex = 8
		'
		'LblEmpr9
		'
		Me.LblEmpr9.Location = New System.Drawing.Point(8, 300)
		Me.LblEmpr9.Name = "LblEmpr9"
		Me.LblEmpr9.Size = New System.Drawing.Size(97, 17)
		Me.LblEmpr9.TabIndex = 29
		'
		'TxtEmpr9
		'
		Me.TxtEmpr9.Location = New System.Drawing.Point(112, 300)
		Me.TxtEmpr9.Name = "TxtEmpr9"
		Me.TxtEmpr9.Size = New System.Drawing.Size(361, 20)
		Me.TxtEmpr9.TabIndex = 9
		'
		'ChkUtilisable
		'
		Me.ChkUtilisable.Location = New System.Drawing.Point(112, 330)
		Me.ChkUtilisable.Name = "ChkUtilisable"
		Me.ChkUtilisable.Size = New System.Drawing.Size(150, 17)
		Me.ChkUtilisable.TabIndex = 12
		'
		'ChkIntExt
		'
		Me.ChkIntExt.Location = New System.Drawing.Point(280, 330)
		Me.ChkIntExt.Name = "ChkIntExt"
		Me.ChkIntExt.Size = New System.Drawing.Size(150, 17)
		Me.ChkIntExt.TabIndex = 13
		'
		'ImgEmpr
		'
		Me.ImgEmpr.Location = New System.Drawing.Point(535, 255)
		Me.ImgEmpr.Name = "ImgEmpr"
		Me.ImgEmpr.Size = New System.Drawing.Size(191, 166)
		Me.ImgEmpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.ImgEmpr.TabIndex = 14
		Me.ImgEmpr.TabStop = False
		'
		'C1FGPrets
		'
		Me.C1FGPrets.ColumnInfo = resources.GetString("C1FGPrets.ColumnInfo")
		Me.C1FGPrets.ExtendLastCol = True
		Me.C1FGPrets.Location = New System.Drawing.Point(0, 0)
		Me.C1FGPrets.Name = "C1FGPrets"
		Me.C1FGPrets.Rows.Count = 1
		Me.C1FGPrets.Rows.DefaultSize = 19
		Me.C1FGPrets.Size = New System.Drawing.Size(756, 440)
		Me.C1FGPrets.TabIndex = 0
		'
		'FrmInformationEmprunteur
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(769, 523)
		Me.ControlBox = False
		Me.Controls.Add(Me.TabCEmpr)
		Me.Controls.Add(Me.TlbEmpr)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmInformationEmprunteur"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbEmpr.ResumeLayout(False)
		Me.TlbEmpr.PerformLayout()
		Me.TabCEmpr.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		Me.Frame0.ResumeLayout(False)
		Me.Frame0.PerformLayout()
		CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
