<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanning
#Region "Code généré par le Concepteur Windows Form "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public WithEvents TlbPlanning As System.Windows.Forms.ToolStrip
    Public WithEvents TlbPlanning_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
    Public WithEvents CboProjet As System.Windows.Forms.ComboBox
    Public WithEvents LblProjet As System.Windows.Forms.Label
    Public WithEvents CboService As System.Windows.Forms.ComboBox
    Public WithEvents LblService As System.Windows.Forms.Label
    Public WithEvents ChkEtat3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat0 As System.Windows.Forms.CheckBox
    Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents LblDate0 As System.Windows.Forms.Label
    Public WithEvents LblDate1 As System.Windows.Forms.Label
    Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents imgListTaches As System.Windows.Forms.ImageList
    Public WithEvents CmdLigne As System.Windows.Forms.Button
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.   
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlanning))
        Me.TlbPlanning = New System.Windows.Forms.ToolStrip()
        Me.TlbPlanning_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.CboProjet = New System.Windows.Forms.ComboBox()
        Me.LblProjet = New System.Windows.Forms.Label()
        Me.CboService = New System.Windows.Forms.ComboBox()
        Me.LblService = New System.Windows.Forms.Label()
        Me.ChkEtat3 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat2 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat1 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat0 = New System.Windows.Forms.CheckBox()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.LblDate1 = New System.Windows.Forms.Label()
        Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.imgListTaches = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdLigne = New System.Windows.Forms.Button()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbPlanning.SuspendLayout()
        Me.FraFiltres.SuspendLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbPlanning
        '
        Me.TlbPlanning.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPlanning.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbPlanning_Button1})
        Me.TlbPlanning.Location = New System.Drawing.Point(0, 0)
        Me.TlbPlanning.Name = "TlbPlanning"
        Me.TlbPlanning.Size = New System.Drawing.Size(1025, 25)
        Me.TlbPlanning.TabIndex = 78
        '
        'TlbPlanning_Button1
        '
        Me.TlbPlanning_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPlanning_Button1.Name = "TlbPlanning_Button1"
        Me.TlbPlanning_Button1.Size = New System.Drawing.Size(23, 22)
        Me.TlbPlanning_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.CboProjet)
        Me.FraFiltres.Controls.Add(Me.LblProjet)
        Me.FraFiltres.Controls.Add(Me.CboService)
        Me.FraFiltres.Controls.Add(Me.LblService)
        Me.FraFiltres.Controls.Add(Me.ChkEtat3)
        Me.FraFiltres.Controls.Add(Me.ChkEtat2)
        Me.FraFiltres.Controls.Add(Me.ChkEtat1)
        Me.FraFiltres.Controls.Add(Me.ChkEtat0)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.Controls.Add(Me.LblDate1)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 41)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(1018, 76)
        Me.FraFiltres.TabIndex = 80
        Me.FraFiltres.TabStop = False
        '
        'CboProjet
        '
        Me.CboProjet.BackColor = System.Drawing.SystemColors.Window
        Me.CboProjet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboProjet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboProjet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboProjet.Location = New System.Drawing.Point(509, 13)
        Me.CboProjet.Name = "CboProjet"
        Me.CboProjet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboProjet.Size = New System.Drawing.Size(160, 21)
        Me.CboProjet.TabIndex = 104
        '
        'LblProjet
        '
        Me.LblProjet.BackColor = System.Drawing.Color.Transparent
        Me.LblProjet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProjet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProjet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblProjet.Location = New System.Drawing.Point(384, 17)
        Me.LblProjet.Name = "LblProjet"
        Me.LblProjet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblProjet.Size = New System.Drawing.Size(99, 17)
        Me.LblProjet.TabIndex = 103
        Me.LblProjet.Text = "Projet"
        Me.LblProjet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboService
        '
        Me.CboService.BackColor = System.Drawing.SystemColors.Window
        Me.CboService.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboService.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboService.Location = New System.Drawing.Point(126, 15)
        Me.CboService.Name = "CboService"
        Me.CboService.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboService.Size = New System.Drawing.Size(160, 21)
        Me.CboService.TabIndex = 102
        '
        'LblService
        '
        Me.LblService.BackColor = System.Drawing.Color.Transparent
        Me.LblService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblService.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblService.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblService.Location = New System.Drawing.Point(6, 17)
        Me.LblService.Name = "LblService"
        Me.LblService.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblService.Size = New System.Drawing.Size(99, 17)
        Me.LblService.TabIndex = 101
        Me.LblService.Text = "Service"
        Me.LblService.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkEtat3
        '
        Me.ChkEtat3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat3.Location = New System.Drawing.Point(866, 43)
        Me.ChkEtat3.Name = "ChkEtat3"
        Me.ChkEtat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat3.Size = New System.Drawing.Size(137, 18)
        Me.ChkEtat3.TabIndex = 19
        Me.ChkEtat3.Text = "Check1"
        Me.ChkEtat3.UseVisualStyleBackColor = False
        '
        'ChkEtat2
        '
        Me.ChkEtat2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat2.Checked = True
        Me.ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat2.Location = New System.Drawing.Point(707, 43)
        Me.ChkEtat2.Name = "ChkEtat2"
        Me.ChkEtat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat2.Size = New System.Drawing.Size(153, 18)
        Me.ChkEtat2.TabIndex = 11
        Me.ChkEtat2.Text = "Check1"
        Me.ChkEtat2.UseVisualStyleBackColor = False
        '
        'ChkEtat1
        '
        Me.ChkEtat1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat1.Checked = True
        Me.ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat1.Location = New System.Drawing.Point(555, 43)
        Me.ChkEtat1.Name = "ChkEtat1"
        Me.ChkEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat1.Size = New System.Drawing.Size(146, 18)
        Me.ChkEtat1.TabIndex = 10
        Me.ChkEtat1.Text = "Check1"
        Me.ChkEtat1.UseVisualStyleBackColor = False
        '
        'ChkEtat0
        '
        Me.ChkEtat0.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat0.Checked = True
        Me.ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat0.Location = New System.Drawing.Point(384, 43)
        Me.ChkEtat0.Name = "ChkEtat0"
        Me.ChkEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat0.Size = New System.Drawing.Size(153, 18)
        Me.ChkEtat0.TabIndex = 9
        Me.ChkEtat0.Text = "Check1"
        Me.ChkEtat0.UseVisualStyleBackColor = False
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = True
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(109, 43)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(74, 20)
        Me.TxtDate0.TabIndex = 6
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(292, 43)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(74, 20)
        Me.TxtDate1.TabIndex = 5
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblDate0
        '
        Me.LblDate0.BackColor = System.Drawing.Color.Transparent
        Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate0.Location = New System.Drawing.Point(6, 46)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(97, 17)
        Me.LblDate0.TabIndex = 8
        Me.LblDate0.Text = "Label1"
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDate1
        '
        Me.LblDate1.BackColor = System.Drawing.Color.Transparent
        Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate1.Location = New System.Drawing.Point(189, 46)
        Me.LblDate1.Name = "LblDate1"
        Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate1.Size = New System.Drawing.Size(97, 17)
        Me.LblDate1.TabIndex = 7
        Me.LblDate1.Text = "Label1"
        Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGPrets
        '
        Me.C1FGPrets.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FGPrets.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FGPrets.AutoResize = True
        Me.C1FGPrets.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGPrets.Location = New System.Drawing.Point(37, 123)
        Me.C1FGPrets.Name = "C1FGPrets"
        Me.C1FGPrets.Rows.Count = 2
        Me.C1FGPrets.Rows.DefaultSize = 19
        Me.C1FGPrets.Rows.Fixed = 2
        Me.C1FGPrets.Size = New System.Drawing.Size(981, 167)
        Me.C1FGPrets.StyleInfo = resources.GetString("C1FGPrets.StyleInfo")
        Me.C1FGPrets.TabIndex = 0
        '
        'imgListTaches
        '
        Me.imgListTaches.ImageStream = CType(resources.GetObject("imgListTaches.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListTaches.TransparentColor = System.Drawing.Color.Red
        Me.imgListTaches.Images.SetKeyName(0, "backvert.ico")
        Me.imgListTaches.Images.SetKeyName(1, "traitvert.ico")
        Me.imgListTaches.Images.SetKeyName(2, "suivantvert.ico")
        Me.imgListTaches.Images.SetKeyName(3, "backorange.ico")
        Me.imgListTaches.Images.SetKeyName(4, "traitorange.ico")
        Me.imgListTaches.Images.SetKeyName(5, "suivantorange.ico")
        Me.imgListTaches.Images.SetKeyName(6, "backrouge.ico")
        Me.imgListTaches.Images.SetKeyName(7, "traitrouge.ico")
        Me.imgListTaches.Images.SetKeyName(8, "suivantrouge.ico")
        '
        'CmdLigne
        '
        Me.CmdLigne.BackColor = System.Drawing.Color.Gold
        Me.CmdLigne.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLigne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLigne.Location = New System.Drawing.Point(6, 123)
        Me.CmdLigne.Name = "CmdLigne"
        Me.CmdLigne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdLigne.Size = New System.Drawing.Size(25, 25)
        Me.CmdLigne.TabIndex = 81
        Me.CmdLigne.Text = ">>"
        Me.CmdLigne.UseVisualStyleBackColor = False
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AutoResize = True
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.ExtendLastCol = True
        Me.C1FGLignes.Location = New System.Drawing.Point(37, 382)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.Size = New System.Drawing.Size(752, 128)
        Me.C1FGLignes.TabIndex = 93
        Me.C1FGLignes.Visible = False
        '
        'frmPlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1025, 522)
        Me.Controls.Add(Me.C1FGLignes)
        Me.Controls.Add(Me.CmdLigne)
        Me.Controls.Add(Me.C1FGPrets)
        Me.Controls.Add(Me.FraFiltres)
        Me.Controls.Add(Me.TlbPlanning)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPlanning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planning"
        Me.TlbPlanning.ResumeLayout(False)
        Me.TlbPlanning.PerformLayout()
        Me.FraFiltres.ResumeLayout(False)
        Me.FraFiltres.PerformLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
