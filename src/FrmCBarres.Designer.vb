<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCBarres
	Inherits System.Windows.Forms.Form

	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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

	Private components As System.ComponentModel.IContainer
	Public WithEvents ctlCB As ctlCB_Alretor
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
	Public WithEvents _TlbPieces_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPieces_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPieces_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPieces_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPieces_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbPieces As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbFonctions_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbFonctions_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.TlbPieces = New System.Windows.Forms.ToolStrip()
        Me._TlbPieces_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraPiece = New System.Windows.Forms.GroupBox()
        Me.CboFamille = New System.Windows.Forms.ComboBox()
        Me.LblPieces1 = New System.Windows.Forms.Label()
        Me.CboModeles = New System.Windows.Forms.ComboBox()
        Me.LblFiltre4 = New System.Windows.Forms.Label()
        Me.FraDesti = New System.Windows.Forms.GroupBox()
        Me.LblService = New System.Windows.Forms.Label()
        Me.CboService = New System.Windows.Forms.ComboBox()
        Me.ctlCB = New Alretor.ctlCB_Alretor()
        Me.TlbPieces.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraPiece.SuspendLayout()
        Me.FraDesti.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbPieces
        '
        Me.TlbPieces.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPieces_Button1, Me._TlbPieces_Button2, Me._TlbPieces_Button3, Me._TlbPieces_Button4, Me._TlbPieces_Button5})
        Me.TlbPieces.Location = New System.Drawing.Point(0, 0)
        Me.TlbPieces.Name = "TlbPieces"
        Me.TlbPieces.Size = New System.Drawing.Size(830, 25)
        Me.TlbPieces.TabIndex = 12
        '
        '_TlbPieces_Button1
        '
        Me._TlbPieces_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button1.Name = "_TlbPieces_Button1"
        Me._TlbPieces_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button2
        '
        Me._TlbPieces_Button2.Name = "_TlbPieces_Button2"
        Me._TlbPieces_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button3
        '
        Me._TlbPieces_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button3.Name = "_TlbPieces_Button3"
        Me._TlbPieces_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button4
        '
        Me._TlbPieces_Button4.Name = "_TlbPieces_Button4"
        Me._TlbPieces_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button5
        '
        Me._TlbPieces_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button5.Name = "_TlbPieces_Button5"
        Me._TlbPieces_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3, Me._TlbFonctions_Button4, Me._TlbFonctions_Button5})
        Me.TlbFonctions.Location = New System.Drawing.Point(3, 460)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(84, 25)
        Me.TlbFonctions.TabIndex = 13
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
        '_TlbFonctions_Button4
        '
        Me._TlbFonctions_Button4.Name = "_TlbFonctions_Button4"
        Me._TlbFonctions_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button5
        '
        Me._TlbFonctions_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button5.Name = "_TlbFonctions_Button5"
        Me._TlbFonctions_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AutoResize = True
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces.ColumnInfo = "8,0,0,0,0,95,Columns:0{Width:159;}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Style:""DataType:System.Int16;TextAlign:LeftCenter;"";StyleFixed:""TextAlign:L" & _
    "eftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & ""
        Me.C1FGPieces.ExtendLastCol = True
        Me.C1FGPieces.Location = New System.Drawing.Point(4, 90)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 1
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.Size = New System.Drawing.Size(824, 366)
        Me.C1FGPieces.TabIndex = 91
        '
        'FraPiece
        '
        Me.FraPiece.Controls.Add(Me.CboFamille)
        Me.FraPiece.Controls.Add(Me.LblPieces1)
        Me.FraPiece.Location = New System.Drawing.Point(3, 45)
        Me.FraPiece.Name = "FraPiece"
        Me.FraPiece.Size = New System.Drawing.Size(309, 39)
        Me.FraPiece.TabIndex = 92
        Me.FraPiece.TabStop = False
        '
        'CboFamille
        '
        Me.CboFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFamille.Location = New System.Drawing.Point(123, 14)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFamille.Size = New System.Drawing.Size(180, 21)
        Me.CboFamille.TabIndex = 100
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces1.Location = New System.Drawing.Point(9, 16)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(99, 17)
        Me.LblPieces1.TabIndex = 99
        Me.LblPieces1.Text = "Famille"
        Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboModeles
        '
        Me.CboModeles.BackColor = System.Drawing.SystemColors.Window
        Me.CboModeles.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboModeles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboModeles.Location = New System.Drawing.Point(509, 59)
        Me.CboModeles.Name = "CboModeles"
        Me.CboModeles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboModeles.Size = New System.Drawing.Size(161, 21)
        Me.CboModeles.TabIndex = 94
        '
        'LblFiltre4
        '
        Me.LblFiltre4.BackColor = System.Drawing.Color.Transparent
        Me.LblFiltre4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFiltre4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFiltre4.ForeColor = System.Drawing.Color.Blue
        Me.LblFiltre4.Location = New System.Drawing.Point(332, 59)
        Me.LblFiltre4.Name = "LblFiltre4"
        Me.LblFiltre4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFiltre4.Size = New System.Drawing.Size(161, 17)
        Me.LblFiltre4.TabIndex = 93
        Me.LblFiltre4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraDesti
        '
        Me.FraDesti.Controls.Add(Me.LblService)
        Me.FraDesti.Controls.Add(Me.CboService)
        Me.FraDesti.Location = New System.Drawing.Point(3, 45)
        Me.FraDesti.Name = "FraDesti"
        Me.FraDesti.Size = New System.Drawing.Size(309, 39)
        Me.FraDesti.TabIndex = 95
        Me.FraDesti.TabStop = False
        Me.FraDesti.Visible = False
        '
        'LblService
        '
        Me.LblService.BackColor = System.Drawing.Color.Transparent
        Me.LblService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblService.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblService.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblService.Location = New System.Drawing.Point(9, 16)
        Me.LblService.Name = "LblService"
        Me.LblService.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblService.Size = New System.Drawing.Size(99, 17)
        Me.LblService.TabIndex = 102
        Me.LblService.Text = "Service"
        Me.LblService.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboService
        '
        Me.CboService.BackColor = System.Drawing.SystemColors.Window
        Me.CboService.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboService.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboService.Location = New System.Drawing.Point(127, 14)
        Me.CboService.Name = "CboService"
        Me.CboService.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboService.Size = New System.Drawing.Size(176, 21)
        Me.CboService.TabIndex = 101
        '
        'ctlCB
        '
        Me.ctlCB.AccessibleName = "ctlCB_Alretor"
        Me.ctlCB.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ctlCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlCB.Location = New System.Drawing.Point(512, 462)
        Me.ctlCB.Name = "ctlCB"
        Me.ctlCB.Size = New System.Drawing.Size(57, 41)
        Me.ctlCB.TabIndex = 20
        Me.ctlCB.Visible = False
        '
        'FrmCBarres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(830, 506)
        Me.Controls.Add(Me.CboModeles)
        Me.Controls.Add(Me.LblFiltre4)
        Me.Controls.Add(Me.C1FGPieces)
        Me.Controls.Add(Me.ctlCB)
        Me.Controls.Add(Me.TlbPieces)
        Me.Controls.Add(Me.TlbFonctions)
        Me.Controls.Add(Me.FraDesti)
        Me.Controls.Add(Me.FraPiece)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(152, 22)
        Me.Name = "FrmCBarres"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbPieces.ResumeLayout(False)
        Me.TlbPieces.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraPiece.ResumeLayout(False)
        Me.FraDesti.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents FraPiece As System.Windows.Forms.GroupBox
    Public WithEvents CboModeles As System.Windows.Forms.ComboBox
    Public WithEvents LblFiltre4 As System.Windows.Forms.Label
    Friend WithEvents FraDesti As System.Windows.Forms.GroupBox
    Public WithEvents CboFamille As System.Windows.Forms.ComboBox
    Public WithEvents LblPieces1 As System.Windows.Forms.Label
    Public WithEvents LblService As System.Windows.Forms.Label
    Public WithEvents CboService As System.Windows.Forms.ComboBox
End Class
