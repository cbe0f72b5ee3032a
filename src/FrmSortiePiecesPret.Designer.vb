<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmSortiePiecesPret
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public WithEvents TxtMag0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMag1 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag As System.Windows.Forms.Button
    Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbLignes As System.Windows.Forms.ToolStrip
    Public WithEvents ChkSortir As System.Windows.Forms.CheckBox
    Public WithEvents __TlbFonctions_1_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions1 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_0_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents __TlbFonctions_0_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents __TlbFonctions_0_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions0 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_2_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions2 As System.Windows.Forms.ToolStrip
    Public WithEvents FraCde As System.Windows.Forms.GroupBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSortiePiecesPret))
        Me.TxtMag0 = New System.Windows.Forms.TextBox()
        Me.TxtMag1 = New System.Windows.Forms.TextBox()
        Me.CmdMag = New System.Windows.Forms.Button()
        Me.TlbLignes = New System.Windows.Forms.ToolStrip()
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.FraCde = New System.Windows.Forms.GroupBox()
        Me.C1FGSorties = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGGene = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ChkSortir = New System.Windows.Forms.CheckBox()
        Me.TlbFonctions1 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_1_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions0 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_0_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.__TlbFonctions_0_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me.__TlbFonctions_0_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions2 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_2_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.CboFiltreEtat = New System.Windows.Forms.ComboBox()
        Me.LblPiece2 = New System.Windows.Forms.Label()
        Me.CboFiltreFamille = New System.Windows.Forms.ComboBox()
        Me.LblPiece1 = New System.Windows.Forms.Label()
        Me.LblPiece3 = New System.Windows.Forms.Label()
        Me.TlbLignes.SuspendLayout()
        Me.FraCde.SuspendLayout()
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGGene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFonctions1.SuspendLayout()
        Me.TlbFonctions0.SuspendLayout()
        Me.TlbFonctions2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtMag0
        '
        Me.TxtMag0.AcceptsReturn = True
        Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag0.Enabled = False
        Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag0.Location = New System.Drawing.Point(362, 62)
        Me.TxtMag0.MaxLength = 80
        Me.TxtMag0.Name = "TxtMag0"
        Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag0.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag0.TabIndex = 17
        '
        'TxtMag1
        '
        Me.TxtMag1.AcceptsReturn = True
        Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag1.Enabled = False
        Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag1.Location = New System.Drawing.Point(505, 62)
        Me.TxtMag1.MaxLength = 80
        Me.TxtMag1.Name = "TxtMag1"
        Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag1.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag1.TabIndex = 16
        '
        'CmdMag
        '
        Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag.Location = New System.Drawing.Point(362, 37)
        Me.CmdMag.Name = "CmdMag"
        Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag.Size = New System.Drawing.Size(19, 21)
        Me.CmdMag.TabIndex = 15
        Me.CmdMag.Text = "?"
        Me.CmdMag.UseVisualStyleBackColor = False
        '
        'TlbLignes
        '
        Me.TlbLignes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLignes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1})
        Me.TlbLignes.Location = New System.Drawing.Point(0, 0)
        Me.TlbLignes.Name = "TlbLignes"
        Me.TlbLignes.Size = New System.Drawing.Size(794, 25)
        Me.TlbLignes.TabIndex = 10
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FraCde
        '
        Me.FraCde.BackColor = System.Drawing.SystemColors.Control
        Me.FraCde.Controls.Add(Me.C1FGSorties)
        Me.FraCde.Controls.Add(Me.C1FGGene)
        Me.FraCde.Controls.Add(Me.ChkSortir)
        Me.FraCde.Controls.Add(Me.TlbFonctions1)
        Me.FraCde.Controls.Add(Me.TlbFonctions0)
        Me.FraCde.Controls.Add(Me.TlbFonctions2)
        Me.FraCde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraCde.Location = New System.Drawing.Point(0, 88)
        Me.FraCde.Name = "FraCde"
        Me.FraCde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraCde.Size = New System.Drawing.Size(785, 428)
        Me.FraCde.TabIndex = 0
        Me.FraCde.TabStop = False
        '
        'C1FGSorties
        '
        Me.C1FGSorties.AutoResize = True
        Me.C1FGSorties.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGSorties.ColumnInfo = "12,0,0,0,0,95,Columns:0{Width:41;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGSorties.ExtendLastCol = True
        Me.C1FGSorties.Location = New System.Drawing.Point(4, 204)
        Me.C1FGSorties.Name = "C1FGSorties"
        Me.C1FGSorties.Rows.Count = 2
        Me.C1FGSorties.Rows.DefaultSize = 19
        Me.C1FGSorties.Size = New System.Drawing.Size(776, 167)
        Me.C1FGSorties.TabIndex = 92
        '
        'C1FGGene
        '
        Me.C1FGGene.AutoResize = True
        Me.C1FGGene.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGGene.ColumnInfo = resources.GetString("C1FGGene.ColumnInfo")
        Me.C1FGGene.ExtendLastCol = True
        Me.C1FGGene.Location = New System.Drawing.Point(3, 12)
        Me.C1FGGene.Name = "C1FGGene"
        Me.C1FGGene.Rows.Count = 2
        Me.C1FGGene.Rows.DefaultSize = 19
        Me.C1FGGene.Size = New System.Drawing.Size(776, 160)
        Me.C1FGGene.TabIndex = 91
        '
        'ChkSortir
        '
        Me.ChkSortir.BackColor = System.Drawing.SystemColors.Control
        Me.ChkSortir.Checked = True
        Me.ChkSortir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSortir.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkSortir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkSortir.Location = New System.Drawing.Point(88, 184)
        Me.ChkSortir.Name = "ChkSortir"
        Me.ChkSortir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkSortir.Size = New System.Drawing.Size(361, 17)
        Me.ChkSortir.TabIndex = 19
        Me.ChkSortir.UseVisualStyleBackColor = False
        '
        'TlbFonctions1
        '
        Me.TlbFonctions1.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_1_Button1})
        Me.TlbFonctions1.Location = New System.Drawing.Point(8, 176)
        Me.TlbFonctions1.Name = "TlbFonctions1"
        Me.TlbFonctions1.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions1.TabIndex = 11
        '
        '__TlbFonctions_1_Button1
        '
        Me.__TlbFonctions_1_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_1_Button1.Name = "__TlbFonctions_1_Button1"
        Me.__TlbFonctions_1_Button1.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_1_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions0
        '
        Me.TlbFonctions0.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions0.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_0_Button1, Me.__TlbFonctions_0_Button2, Me.__TlbFonctions_0_Button3})
        Me.TlbFonctions0.Location = New System.Drawing.Point(4, 374)
        Me.TlbFonctions0.Name = "TlbFonctions0"
        Me.TlbFonctions0.Size = New System.Drawing.Size(55, 25)
        Me.TlbFonctions0.TabIndex = 12
        '
        '__TlbFonctions_0_Button1
        '
        Me.__TlbFonctions_0_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_0_Button1.Name = "__TlbFonctions_0_Button1"
        Me.__TlbFonctions_0_Button1.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_0_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '__TlbFonctions_0_Button2
        '
        Me.__TlbFonctions_0_Button2.Name = "__TlbFonctions_0_Button2"
        Me.__TlbFonctions_0_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '__TlbFonctions_0_Button3
        '
        Me.__TlbFonctions_0_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_0_Button3.Name = "__TlbFonctions_0_Button3"
        Me.__TlbFonctions_0_Button3.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_0_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions2
        '
        Me.TlbFonctions2.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_2_Button1})
        Me.TlbFonctions2.Location = New System.Drawing.Point(722, 175)
        Me.TlbFonctions2.Name = "TlbFonctions2"
        Me.TlbFonctions2.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions2.TabIndex = 20
        '
        '__TlbFonctions_2_Button1
        '
        Me.__TlbFonctions_2_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_2_Button1.Name = "__TlbFonctions_2_Button1"
        Me.__TlbFonctions_2_Button1.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_2_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CboFiltreEtat
        '
        Me.CboFiltreEtat.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreEtat.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreEtat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreEtat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreEtat.Location = New System.Drawing.Point(174, 61)
        Me.CboFiltreEtat.Name = "CboFiltreEtat"
        Me.CboFiltreEtat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreEtat.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreEtat.TabIndex = 106
        '
        'LblPiece2
        '
        Me.LblPiece2.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece2.Location = New System.Drawing.Point(174, 41)
        Me.LblPiece2.Name = "LblPiece2"
        Me.LblPiece2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece2.Size = New System.Drawing.Size(160, 17)
        Me.LblPiece2.TabIndex = 105
        Me.LblPiece2.Text = "Etat"
        Me.LblPiece2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboFiltreFamille
        '
        Me.CboFiltreFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreFamille.Location = New System.Drawing.Point(8, 61)
        Me.CboFiltreFamille.Name = "CboFiltreFamille"
        Me.CboFiltreFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreFamille.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreFamille.TabIndex = 104
        '
        'LblPiece1
        '
        Me.LblPiece1.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece1.Location = New System.Drawing.Point(8, 41)
        Me.LblPiece1.Name = "LblPiece1"
        Me.LblPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece1.Size = New System.Drawing.Size(160, 17)
        Me.LblPiece1.TabIndex = 103
        Me.LblPiece1.Text = "Famille"
        Me.LblPiece1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPiece3
        '
        Me.LblPiece3.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece3.Location = New System.Drawing.Point(387, 40)
        Me.LblPiece3.Name = "LblPiece3"
        Me.LblPiece3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece3.Size = New System.Drawing.Size(255, 17)
        Me.LblPiece3.TabIndex = 106
        Me.LblPiece3.Text = "Etat"
        Me.LblPiece3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmSortiePiecesPret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(794, 520)
        Me.Controls.Add(Me.LblPiece3)
        Me.Controls.Add(Me.CboFiltreEtat)
        Me.Controls.Add(Me.LblPiece2)
        Me.Controls.Add(Me.CboFiltreFamille)
        Me.Controls.Add(Me.LblPiece1)
        Me.Controls.Add(Me.TxtMag0)
        Me.Controls.Add(Me.TxtMag1)
        Me.Controls.Add(Me.CmdMag)
        Me.Controls.Add(Me.TlbLignes)
        Me.Controls.Add(Me.FraCde)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmSortiePiecesPret"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbLignes.ResumeLayout(False)
        Me.TlbLignes.PerformLayout()
        Me.FraCde.ResumeLayout(False)
        Me.FraCde.PerformLayout()
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGGene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFonctions1.ResumeLayout(False)
        Me.TlbFonctions1.PerformLayout()
        Me.TlbFonctions0.ResumeLayout(False)
        Me.TlbFonctions0.PerformLayout()
        Me.TlbFonctions2.ResumeLayout(False)
        Me.TlbFonctions2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGGene As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGSorties As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents CboFiltreEtat As System.Windows.Forms.ComboBox
    Public WithEvents LblPiece2 As System.Windows.Forms.Label
    Public WithEvents CboFiltreFamille As System.Windows.Forms.ComboBox
    Public WithEvents LblPiece1 As System.Windows.Forms.Label
    Public WithEvents LblPiece3 As System.Windows.Forms.Label
End Class
