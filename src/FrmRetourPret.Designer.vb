<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRetourPret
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

	Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbLignes As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TlbLignes = New System.Windows.Forms.ToolStrip()
		Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
		Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.TlbLignes.SuspendLayout()
		Me.TlbFonctions.SuspendLayout()
		CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TlbLignes
		'
		Me.TlbLignes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbLignes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1})
		Me.TlbLignes.Location = New System.Drawing.Point(0, 0)
		Me.TlbLignes.Name = "TlbLignes"
		Me.TlbLignes.Size = New System.Drawing.Size(777, 25)
		Me.TlbLignes.TabIndex = 1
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
		Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me.ToolStripSeparator1, Me._TlbFonctions_Button2, Me.ToolStripSeparator2, Me._TlbFonctions_Button3})
		Me.TlbFonctions.Location = New System.Drawing.Point(8, 368)
		Me.TlbFonctions.Name = "TlbFonctions"
		Me.TlbFonctions.Size = New System.Drawing.Size(84, 25)
		Me.TlbFonctions.TabIndex = 2
		'
		'_TlbFonctions_Button1
		'
		Me._TlbFonctions_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
		Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbFonctions_Button2
		'
		Me._TlbFonctions_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbFonctions_Button2.ImageTransparentColor = System.Drawing.Color.Magenta
		Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
		Me._TlbFonctions_Button2.Size = New System.Drawing.Size(23, 22)
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbFonctions_Button3
		'
		Me._TlbFonctions_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbFonctions_Button3.ImageTransparentColor = System.Drawing.Color.Magenta
		Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
		Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
		'
		'C1FGLignes
		'
		Me.C1FGLignes.AutoResize = True
		Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGLignes.ColumnInfo = "11,0,0,0,0,95,Columns:0{Width:50;AllowSorting:False;Style:""DataType:System.Bool" &
	"ean;TextAlign:LeftCenter;ImageAlign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
		Me.C1FGLignes.ExtendLastCol = True
		Me.C1FGLignes.Location = New System.Drawing.Point(0, 48)
		Me.C1FGLignes.Name = "C1FGLignes"
		Me.C1FGLignes.Rows.Count = 1
		Me.C1FGLignes.Rows.DefaultSize = 19
		Me.C1FGLignes.Size = New System.Drawing.Size(776, 320)
		Me.C1FGLignes.TabIndex = 92
		'
		'FrmRetourPret
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(777, 417)
		Me.ControlBox = False
		Me.Controls.Add(Me.C1FGLignes)
		Me.Controls.Add(Me.TlbLignes)
		Me.Controls.Add(Me.TlbFonctions)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmRetourPret"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbLignes.ResumeLayout(False)
		Me.TlbLignes.PerformLayout()
		Me.TlbFonctions.ResumeLayout(False)
		Me.TlbFonctions.PerformLayout()
		CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
