<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPieces
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            Static bTermine As Boolean
            If Not bTermine Then
                bTermine = True
            End If
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbPieces_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPieces As System.Windows.Forms.ToolStrip
    Public ComDImageOpen As System.Windows.Forms.OpenFileDialog
    ' REMARQUE: el Diseñador de Windows Forms requiere el siguiente procedimiento
    ' Puede modificarse utilizando el Diseñador de Windows Forms. 
    ' No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPieces))
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbPieces = New System.Windows.Forms.ToolStrip()
        Me._TlbPieces_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.ComDImageOpen = New System.Windows.Forms.OpenFileDialog()
        Me.LblPiece = New System.Windows.Forms.Label()
        Me.CmdPiece = New System.Windows.Forms.Button()
        Me.TxtPiece = New System.Windows.Forms.TextBox()
        Me.C1FGPieces1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.CboFiltreFamille = New System.Windows.Forms.ComboBox()
        Me.LblFam = New System.Windows.Forms.Label()
        Me.CboFiltreEtat = New System.Windows.Forms.ComboBox()
        Me.LblEtat = New System.Windows.Forms.Label()
        Me.Frapieces0 = New System.Windows.Forms.GroupBox()
        Me.CboFamille = New System.Windows.Forms.ComboBox()
        Me.CboEtat = New System.Windows.Forms.ComboBox()
        Me.TxtPieces21 = New System.Windows.Forms.TextBox()
        Me.LblPieces8 = New System.Windows.Forms.Label()
        Me.TxtPieces6 = New System.Windows.Forms.TextBox()
        Me.LblPieces9 = New System.Windows.Forms.Label()
        Me.TxtPieces18 = New System.Windows.Forms.TextBox()
        Me.TxtPieces19 = New System.Windows.Forms.TextBox()
        Me.CmdMag = New System.Windows.Forms.Button()
        Me.LblPieces4 = New System.Windows.Forms.Label()
        Me.LblPieces5 = New System.Windows.Forms.Label()
        Me.CmdImage = New System.Windows.Forms.Button()
        Me.TxtPieces15 = New System.Windows.Forms.TextBox()
        Me.LblPieces6 = New System.Windows.Forms.Label()
        Me.TxtPieces5 = New System.Windows.Forms.TextBox()
        Me.TxtPieces2 = New System.Windows.Forms.TextBox()
        Me.TxtPieces0 = New System.Windows.Forms.TextBox()
        Me.TxtPieces1 = New System.Windows.Forms.TextBox()
        Me.LblPieces7 = New System.Windows.Forms.Label()
        Me.LblPieces3 = New System.Windows.Forms.Label()
        Me.LblPieces2 = New System.Windows.Forms.Label()
        Me.LblPieces0 = New System.Windows.Forms.Label()
        Me.LblPieces1 = New System.Windows.Forms.Label()
        Me.chkFiltre = New System.Windows.Forms.CheckBox()
        Me.LblPrets = New System.Windows.Forms.Label()
        Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbPieces.SuspendLayout()
        CType(Me.C1FGPieces1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frapieces0.SuspendLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(704, 500)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 0
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(861, 500)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbPieces
        '
        Me.TlbPieces.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPieces.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TlbPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPieces_Button1, Me._TlbPieces_Button2, Me._TlbPieces_Button3, Me._TlbPieces_Button4, Me._TlbPieces_Button5, Me._TlbPieces_Button6, Me._TlbPieces_Button7, Me._TlbPieces_Button8, Me._TlbPieces_Button9, Me._TlbPieces_Button10, Me._TlbPieces_Button11, Me._TlbPieces_Button12, Me._TlbPieces_Button13})
        Me.TlbPieces.Location = New System.Drawing.Point(0, 0)
        Me.TlbPieces.Name = "TlbPieces"
        Me.TlbPieces.Size = New System.Drawing.Size(1495, 25)
        Me.TlbPieces.TabIndex = 27
        '
        '_TlbPieces_Button1
        '
        Me._TlbPieces_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        Me._TlbPieces_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        Me._TlbPieces_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button5.Name = "_TlbPieces_Button5"
        Me._TlbPieces_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button6
        '
        Me._TlbPieces_Button6.Name = "_TlbPieces_Button6"
        Me._TlbPieces_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button7
        '
        Me._TlbPieces_Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button7.Name = "_TlbPieces_Button7"
        Me._TlbPieces_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button8
        '
        Me._TlbPieces_Button8.Name = "_TlbPieces_Button8"
        Me._TlbPieces_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button9
        '
        Me._TlbPieces_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button9.Name = "_TlbPieces_Button9"
        Me._TlbPieces_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button10
        '
        Me._TlbPieces_Button10.Name = "_TlbPieces_Button10"
        Me._TlbPieces_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button11
        '
        Me._TlbPieces_Button11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button11.Name = "_TlbPieces_Button11"
        Me._TlbPieces_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button12
        '
        Me._TlbPieces_Button12.Name = "_TlbPieces_Button12"
        Me._TlbPieces_Button12.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button13
        '
        Me._TlbPieces_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button13.Name = "_TlbPieces_Button13"
        Me._TlbPieces_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LblPiece
        '
        Me.LblPiece.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece.Location = New System.Drawing.Point(337, 47)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece.Size = New System.Drawing.Size(194, 17)
        Me.LblPiece.TabIndex = 89
        Me.LblPiece.Text = "Label1"
        Me.LblPiece.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdPiece
        '
        Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece.Location = New System.Drawing.Point(535, 31)
        Me.CmdPiece.Name = "CmdPiece"
        Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece.Size = New System.Drawing.Size(33, 33)
        Me.CmdPiece.TabIndex = 88
        Me.CmdPiece.UseVisualStyleBackColor = False
        '
        'TxtPiece
        '
        Me.TxtPiece.AcceptsReturn = True
        Me.TxtPiece.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece.Location = New System.Drawing.Point(337, 67)
        Me.TxtPiece.MaxLength = 0
        Me.TxtPiece.Name = "TxtPiece"
        Me.TxtPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece.Size = New System.Drawing.Size(234, 20)
        Me.TxtPiece.TabIndex = 87
        Me.TxtPiece.TabStop = False
        '
        'C1FGPieces1
        '
        Me.C1FGPieces1.AutoResize = True
        Me.C1FGPieces1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces1.ColumnInfo = resources.GetString("C1FGPieces1.ColumnInfo")
        Me.C1FGPieces1.ExtendLastCol = True
        Me.C1FGPieces1.Location = New System.Drawing.Point(4, 112)
        Me.C1FGPieces1.Name = "C1FGPieces1"
        Me.C1FGPieces1.Rows.Count = 2
        Me.C1FGPieces1.Rows.DefaultSize = 19
        Me.C1FGPieces1.Size = New System.Drawing.Size(516, 460)
        Me.C1FGPieces1.TabIndex = 90
        '
        'CboFiltreFamille
        '
        Me.CboFiltreFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreFamille.Location = New System.Drawing.Point(5, 67)
        Me.CboFiltreFamille.Name = "CboFiltreFamille"
        Me.CboFiltreFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreFamille.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreFamille.TabIndex = 100
        '
        'LblFam
        '
        Me.LblFam.BackColor = System.Drawing.Color.Transparent
        Me.LblFam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFam.Location = New System.Drawing.Point(4, 47)
        Me.LblFam.Name = "LblFam"
        Me.LblFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFam.Size = New System.Drawing.Size(160, 17)
        Me.LblFam.TabIndex = 99
        Me.LblFam.Text = "Famille"
        Me.LblFam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboFiltreEtat
        '
        Me.CboFiltreEtat.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreEtat.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreEtat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreEtat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreEtat.Location = New System.Drawing.Point(171, 67)
        Me.CboFiltreEtat.Name = "CboFiltreEtat"
        Me.CboFiltreEtat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreEtat.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreEtat.TabIndex = 102
        '
        'LblEtat
        '
        Me.LblEtat.BackColor = System.Drawing.Color.Transparent
        Me.LblEtat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEtat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEtat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEtat.Location = New System.Drawing.Point(171, 47)
        Me.LblEtat.Name = "LblEtat"
        Me.LblEtat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEtat.Size = New System.Drawing.Size(160, 17)
        Me.LblEtat.TabIndex = 101
        Me.LblEtat.Text = "Etat"
        Me.LblEtat.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frapieces0
        '
        Me.Frapieces0.BackColor = System.Drawing.SystemColors.Control
        Me.Frapieces0.Controls.Add(Me.CboFamille)
        Me.Frapieces0.Controls.Add(Me.CboEtat)
        Me.Frapieces0.Controls.Add(Me.TxtPieces21)
        Me.Frapieces0.Controls.Add(Me.LblPieces8)
        Me.Frapieces0.Controls.Add(Me.TxtPieces6)
        Me.Frapieces0.Controls.Add(Me.LblPieces9)
        Me.Frapieces0.Controls.Add(Me.TxtPieces18)
        Me.Frapieces0.Controls.Add(Me.TxtPieces19)
        Me.Frapieces0.Controls.Add(Me.CmdMag)
        Me.Frapieces0.Controls.Add(Me.LblPieces4)
        Me.Frapieces0.Controls.Add(Me.LblPieces5)
        Me.Frapieces0.Controls.Add(Me.CmdImage)
        Me.Frapieces0.Controls.Add(Me.TxtPieces15)
        Me.Frapieces0.Controls.Add(Me.LblPieces6)
        Me.Frapieces0.Controls.Add(Me.TxtPieces5)
        Me.Frapieces0.Controls.Add(Me.TxtPieces2)
        Me.Frapieces0.Controls.Add(Me.TxtPieces0)
        Me.Frapieces0.Controls.Add(Me.TxtPieces1)
        Me.Frapieces0.Controls.Add(Me.LblPieces7)
        Me.Frapieces0.Controls.Add(Me.LblPieces3)
        Me.Frapieces0.Controls.Add(Me.LblPieces2)
        Me.Frapieces0.Controls.Add(Me.LblPieces0)
        Me.Frapieces0.Controls.Add(Me.LblPieces1)
        Me.Frapieces0.Enabled = False
        Me.Frapieces0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapieces0.Location = New System.Drawing.Point(526, 112)
        Me.Frapieces0.Name = "Frapieces0"
        Me.Frapieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapieces0.Size = New System.Drawing.Size(510, 382)
        Me.Frapieces0.TabIndex = 103
        Me.Frapieces0.TabStop = False
        '
        'CboFamille
        '
        Me.CboFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFamille.Location = New System.Drawing.Point(110, 170)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFamille.Size = New System.Drawing.Size(160, 21)
        Me.CboFamille.TabIndex = 92
        '
        'CboEtat
        '
        Me.CboEtat.BackColor = System.Drawing.SystemColors.Window
        Me.CboEtat.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboEtat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEtat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboEtat.Location = New System.Drawing.Point(113, 258)
        Me.CboEtat.Name = "CboEtat"
        Me.CboEtat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboEtat.Size = New System.Drawing.Size(160, 21)
        Me.CboEtat.TabIndex = 91
        '
        'TxtPieces21
        '
        Me.TxtPieces21.AcceptsReturn = True
        Me.TxtPieces21.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces21.Location = New System.Drawing.Point(408, 323)
        Me.TxtPieces21.MaxLength = 40
        Me.TxtPieces21.Name = "TxtPieces21"
        Me.TxtPieces21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces21.Size = New System.Drawing.Size(95, 20)
        Me.TxtPieces21.TabIndex = 8
        Me.TxtPieces21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPieces8
        '
        Me.LblPieces8.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces8.Location = New System.Drawing.Point(307, 323)
        Me.LblPieces8.Name = "LblPieces8"
        Me.LblPieces8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces8.Size = New System.Drawing.Size(95, 17)
        Me.LblPieces8.TabIndex = 89
        Me.LblPieces8.Text = "Prix"
        Me.LblPieces8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPieces6
        '
        Me.TxtPieces6.AcceptsReturn = True
        Me.TxtPieces6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces6.Location = New System.Drawing.Point(178, 352)
        Me.TxtPieces6.MaxLength = 80
        Me.TxtPieces6.Name = "TxtPieces6"
        Me.TxtPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces6.Size = New System.Drawing.Size(157, 20)
        Me.TxtPieces6.TabIndex = 9
        '
        'LblPieces9
        '
        Me.LblPieces9.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces9.Location = New System.Drawing.Point(5, 354)
        Me.LblPieces9.Name = "LblPieces9"
        Me.LblPieces9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces9.Size = New System.Drawing.Size(161, 17)
        Me.LblPieces9.TabIndex = 88
        Me.LblPieces9.Text = "Référence fabricant"
        Me.LblPieces9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPieces18
        '
        Me.TxtPieces18.AcceptsReturn = True
        Me.TxtPieces18.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces18.Enabled = False
        Me.TxtPieces18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces18.Location = New System.Drawing.Point(112, 199)
        Me.TxtPieces18.MaxLength = 20
        Me.TxtPieces18.Name = "TxtPieces18"
        Me.TxtPieces18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces18.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces18.TabIndex = 72
        '
        'TxtPieces19
        '
        Me.TxtPieces19.AcceptsReturn = True
        Me.TxtPieces19.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces19.Enabled = False
        Me.TxtPieces19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces19.Location = New System.Drawing.Point(112, 223)
        Me.TxtPieces19.MaxLength = 30
        Me.TxtPieces19.Name = "TxtPieces19"
        Me.TxtPieces19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces19.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces19.TabIndex = 73
        '
        'CmdMag
        '
        Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag.Location = New System.Drawing.Point(256, 223)
        Me.CmdMag.Name = "CmdMag"
        Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag.Size = New System.Drawing.Size(24, 21)
        Me.CmdMag.TabIndex = 4
        Me.CmdMag.Text = "..."
        Me.CmdMag.UseVisualStyleBackColor = False
        '
        'LblPieces4
        '
        Me.LblPieces4.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces4.Location = New System.Drawing.Point(5, 201)
        Me.LblPieces4.Name = "LblPieces4"
        Me.LblPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces4.Size = New System.Drawing.Size(99, 17)
        Me.LblPieces4.TabIndex = 75
        Me.LblPieces4.Text = "Emplacement"
        Me.LblPieces4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces5
        '
        Me.LblPieces5.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces5.Location = New System.Drawing.Point(5, 258)
        Me.LblPieces5.Name = "LblPieces5"
        Me.LblPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces5.Size = New System.Drawing.Size(101, 17)
        Me.LblPieces5.TabIndex = 49
        Me.LblPieces5.Text = "Etat"
        Me.LblPieces5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdImage
        '
        Me.CmdImage.BackColor = System.Drawing.SystemColors.Control
        Me.CmdImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdImage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdImage.Location = New System.Drawing.Point(477, 291)
        Me.CmdImage.Name = "CmdImage"
        Me.CmdImage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdImage.Size = New System.Drawing.Size(26, 21)
        Me.CmdImage.TabIndex = 6
        Me.CmdImage.Text = "..."
        Me.CmdImage.UseVisualStyleBackColor = False
        '
        'TxtPieces15
        '
        Me.TxtPieces15.AcceptsReturn = True
        Me.TxtPieces15.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces15.Location = New System.Drawing.Point(112, 291)
        Me.TxtPieces15.MaxLength = 255
        Me.TxtPieces15.Name = "TxtPieces15"
        Me.TxtPieces15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces15.Size = New System.Drawing.Size(359, 20)
        Me.TxtPieces15.TabIndex = 11
        '
        'LblPieces6
        '
        Me.LblPieces6.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces6.Location = New System.Drawing.Point(5, 291)
        Me.LblPieces6.Name = "LblPieces6"
        Me.LblPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces6.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces6.TabIndex = 47
        Me.LblPieces6.Text = "Image"
        Me.LblPieces6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPieces5
        '
        Me.TxtPieces5.AcceptsReturn = True
        Me.TxtPieces5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces5.Location = New System.Drawing.Point(111, 323)
        Me.TxtPieces5.MaxLength = 50
        Me.TxtPieces5.Name = "TxtPieces5"
        Me.TxtPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces5.Size = New System.Drawing.Size(168, 20)
        Me.TxtPieces5.TabIndex = 7
        '
        'TxtPieces2
        '
        Me.TxtPieces2.AcceptsReturn = True
        Me.TxtPieces2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces2.Location = New System.Drawing.Point(112, 67)
        Me.TxtPieces2.MaxLength = 0
        Me.TxtPieces2.Multiline = True
        Me.TxtPieces2.Name = "TxtPieces2"
        Me.TxtPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces2.Size = New System.Drawing.Size(392, 96)
        Me.TxtPieces2.TabIndex = 2
        '
        'TxtPieces0
        '
        Me.TxtPieces0.AcceptsReturn = True
        Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces0.Location = New System.Drawing.Point(112, 16)
        Me.TxtPieces0.MaxLength = 50
        Me.TxtPieces0.Name = "TxtPieces0"
        Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces0.Size = New System.Drawing.Size(306, 20)
        Me.TxtPieces0.TabIndex = 0
        '
        'TxtPieces1
        '
        Me.TxtPieces1.AcceptsReturn = True
        Me.TxtPieces1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces1.Location = New System.Drawing.Point(112, 40)
        Me.TxtPieces1.MaxLength = 150
        Me.TxtPieces1.Name = "TxtPieces1"
        Me.TxtPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces1.Size = New System.Drawing.Size(392, 20)
        Me.TxtPieces1.TabIndex = 1
        '
        'LblPieces7
        '
        Me.LblPieces7.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces7.Location = New System.Drawing.Point(5, 323)
        Me.LblPieces7.Name = "LblPieces7"
        Me.LblPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces7.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces7.TabIndex = 41
        Me.LblPieces7.Text = "Code barres"
        Me.LblPieces7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces3
        '
        Me.LblPieces3.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces3.Location = New System.Drawing.Point(5, 172)
        Me.LblPieces3.Name = "LblPieces3"
        Me.LblPieces3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces3.Size = New System.Drawing.Size(99, 17)
        Me.LblPieces3.TabIndex = 40
        Me.LblPieces3.Text = "Famille"
        Me.LblPieces3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces2
        '
        Me.LblPieces2.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces2.Location = New System.Drawing.Point(9, 67)
        Me.LblPieces2.Name = "LblPieces2"
        Me.LblPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces2.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces2.TabIndex = 38
        Me.LblPieces2.Text = "Remarque"
        Me.LblPieces2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces0
        '
        Me.LblPieces0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces0.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces0.Location = New System.Drawing.Point(8, 16)
        Me.LblPieces0.Name = "LblPieces0"
        Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces0.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces0.TabIndex = 30
        Me.LblPieces0.Text = "Identifiant"
        Me.LblPieces0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces1.Location = New System.Drawing.Point(8, 40)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces1.TabIndex = 29
        Me.LblPieces1.Text = "Désignation"
        Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkFiltre
        '
        Me.chkFiltre.AutoSize = True
        Me.chkFiltre.Checked = True
        Me.chkFiltre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFiltre.Location = New System.Drawing.Point(12, 94)
        Me.chkFiltre.Name = "chkFiltre"
        Me.chkFiltre.Size = New System.Drawing.Size(81, 17)
        Me.chkFiltre.TabIndex = 104
        Me.chkFiltre.Text = "CheckBox1"
        Me.chkFiltre.UseVisualStyleBackColor = True
        '
        'LblPrets
        '
        Me.LblPrets.BackColor = System.Drawing.Color.Transparent
        Me.LblPrets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrets.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPrets.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPrets.Location = New System.Drawing.Point(1042, 123)
        Me.LblPrets.Name = "LblPrets"
        Me.LblPrets.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPrets.Size = New System.Drawing.Size(447, 17)
        Me.LblPrets.TabIndex = 108
        Me.LblPrets.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGPrets
        '
        Me.C1FGPrets.AutoResize = True
        Me.C1FGPrets.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPrets.ColumnInfo = resources.GetString("C1FGPrets.ColumnInfo")
        Me.C1FGPrets.ExtendLastCol = True
        Me.C1FGPrets.Location = New System.Drawing.Point(1042, 147)
        Me.C1FGPrets.Name = "C1FGPrets"
        Me.C1FGPrets.Rows.Count = 1
        Me.C1FGPrets.Rows.DefaultSize = 19
        Me.C1FGPrets.Size = New System.Drawing.Size(447, 347)
        Me.C1FGPrets.TabIndex = 107
        '
        'FrmPieces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1495, 573)
        Me.Controls.Add(Me.LblPrets)
        Me.Controls.Add(Me.C1FGPrets)
        Me.Controls.Add(Me.chkFiltre)
        Me.Controls.Add(Me.Frapieces0)
        Me.Controls.Add(Me.CboFiltreEtat)
        Me.Controls.Add(Me.LblEtat)
        Me.Controls.Add(Me.CboFiltreFamille)
        Me.Controls.Add(Me.LblFam)
        Me.Controls.Add(Me.C1FGPieces1)
        Me.Controls.Add(Me.LblPiece)
        Me.Controls.Add(Me.CmdPiece)
        Me.Controls.Add(Me.TxtPiece)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbPieces)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 30)
        Me.Name = "FrmPieces"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbPieces.ResumeLayout(False)
        Me.TlbPieces.PerformLayout()
        CType(Me.C1FGPieces1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frapieces0.ResumeLayout(False)
        Me.Frapieces0.PerformLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents LblPiece As System.Windows.Forms.Label
    Public WithEvents CmdPiece As System.Windows.Forms.Button
    Public WithEvents TxtPiece As System.Windows.Forms.TextBox
    Friend WithEvents C1FGPieces1 As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents CboFiltreFamille As System.Windows.Forms.ComboBox
    Public WithEvents LblFam As System.Windows.Forms.Label
    Public WithEvents CboFiltreEtat As System.Windows.Forms.ComboBox
    Public WithEvents LblEtat As System.Windows.Forms.Label
    Public WithEvents Frapieces0 As System.Windows.Forms.GroupBox
    Public WithEvents CboFamille As System.Windows.Forms.ComboBox
    Public WithEvents CboEtat As System.Windows.Forms.ComboBox
    Public WithEvents TxtPieces21 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces8 As System.Windows.Forms.Label
    Public WithEvents TxtPieces6 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces9 As System.Windows.Forms.Label
    Public WithEvents TxtPieces18 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces19 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag As System.Windows.Forms.Button
    Public WithEvents LblPieces4 As System.Windows.Forms.Label
    Public WithEvents LblPieces5 As System.Windows.Forms.Label
    Public WithEvents CmdImage As System.Windows.Forms.Button
    Public WithEvents TxtPieces15 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces6 As System.Windows.Forms.Label
    Public WithEvents TxtPieces5 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces2 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces1 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces7 As System.Windows.Forms.Label
    Public WithEvents LblPieces3 As System.Windows.Forms.Label
    Public WithEvents LblPieces2 As System.Windows.Forms.Label
    Public WithEvents LblPieces0 As System.Windows.Forms.Label
    Public WithEvents LblPieces1 As System.Windows.Forms.Label
    Friend WithEvents chkFiltre As System.Windows.Forms.CheckBox
    Public WithEvents LblPrets As System.Windows.Forms.Label
    Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
