<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRelance
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TlbRelances = New System.Windows.Forms.ToolStrip()
        Me._TlbRelances_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbRelances_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbRelances_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbRelances_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbRelances_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbRelances_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbRelances_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.TxtPret5 = New System.Windows.Forms.TextBox()
        Me.TxtPret1 = New System.Windows.Forms.TextBox()
        Me.TxtPret0 = New System.Windows.Forms.TextBox()
        Me.TxtPret2 = New System.Windows.Forms.TextBox()
        Me.TxtPret4 = New System.Windows.Forms.TextBox()
        Me.LblPret4 = New System.Windows.Forms.Label()
        Me.LblPret5 = New System.Windows.Forms.Label()
        Me.LblPret3 = New System.Windows.Forms.Label()
        Me.LblPret0 = New System.Windows.Forms.Label()
        Me.LblPret1 = New System.Windows.Forms.Label()
        Me.LblPret2 = New System.Windows.Forms.Label()
        Me.TxtPret3 = New System.Windows.Forms.TextBox()
        Me.LblPret6 = New System.Windows.Forms.Label()
        Me.LblPret7 = New System.Windows.Forms.Label()
        Me.TxtPret6 = New System.Windows.Forms.TextBox()
        Me.TxtPret7 = New System.Windows.Forms.TextBox()
        Me.LblPret8 = New System.Windows.Forms.Label()
        Me.TxtPret8 = New System.Windows.Forms.TextBox()
        Me.TabRelances = New System.Windows.Forms.TabControl()
        Me.FraRelance = New System.Windows.Forms.GroupBox()
        Me.lblRel5 = New System.Windows.Forms.Label()
        Me.TxtRel5 = New System.Windows.Forms.TextBox()
        Me.TxtRel3 = New System.Windows.Forms.TextBox()
        Me.TxtRel2 = New System.Windows.Forms.TextBox()
        Me.TxtRel1 = New System.Windows.Forms.TextBox()
        Me.lblRel2 = New System.Windows.Forms.Label()
        Me.lblRel1 = New System.Windows.Forms.Label()
        Me.lblRel3 = New System.Windows.Forms.Label()
        Me.TlbRelances.SuspendLayout()
        Me.FraRelance.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbRelances
        '
        Me.TlbRelances.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbRelances.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbRelances_Button1, Me._TlbRelances_Button2, Me._TlbRelances_Button3, Me._TlbRelances_Button4, Me._TlbRelances_Button5, Me._TlbRelances_Button6, Me._TlbRelances_Button7})
        Me.TlbRelances.Location = New System.Drawing.Point(0, 0)
        Me.TlbRelances.Name = "TlbRelances"
        Me.TlbRelances.Size = New System.Drawing.Size(703, 25)
        Me.TlbRelances.TabIndex = 18
        '
        '_TlbRelances_Button1
        '
        Me._TlbRelances_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbRelances_Button1.Name = "_TlbRelances_Button1"
        Me._TlbRelances_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbRelances_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbRelances_Button2
        '
        Me._TlbRelances_Button2.Name = "_TlbRelances_Button2"
        Me._TlbRelances_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbRelances_Button3
        '
        Me._TlbRelances_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbRelances_Button3.Name = "_TlbRelances_Button3"
        Me._TlbRelances_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbRelances_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbRelances_Button4
        '
        Me._TlbRelances_Button4.Name = "_TlbRelances_Button4"
        Me._TlbRelances_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbRelances_Button5
        '
        Me._TlbRelances_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbRelances_Button5.Name = "_TlbRelances_Button5"
        Me._TlbRelances_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbRelances_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbRelances_Button6
        '
        Me._TlbRelances_Button6.Name = "_TlbRelances_Button6"
        Me._TlbRelances_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbRelances_Button7
        '
        Me._TlbRelances_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbRelances_Button7.Name = "_TlbRelances_Button7"
        Me._TlbRelances_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbRelances_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TxtPret5
        '
        Me.TxtPret5.AcceptsReturn = True
        Me.TxtPret5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret5.Enabled = False
        Me.TxtPret5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret5.Location = New System.Drawing.Point(116, 174)
        Me.TxtPret5.MaxLength = 0
        Me.TxtPret5.Multiline = True
        Me.TxtPret5.Name = "TxtPret5"
        Me.TxtPret5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtPret5.Size = New System.Drawing.Size(563, 79)
        Me.TxtPret5.TabIndex = 24
        '
        'TxtPret1
        '
        Me.TxtPret1.AcceptsReturn = True
        Me.TxtPret1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret1.Enabled = False
        Me.TxtPret1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret1.Location = New System.Drawing.Point(116, 95)
        Me.TxtPret1.MaxLength = 10
        Me.TxtPret1.Name = "TxtPret1"
        Me.TxtPret1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret1.Size = New System.Drawing.Size(273, 20)
        Me.TxtPret1.TabIndex = 20
        '
        'TxtPret0
        '
        Me.TxtPret0.AcceptsReturn = True
        Me.TxtPret0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret0.Enabled = False
        Me.TxtPret0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret0.Location = New System.Drawing.Point(116, 44)
        Me.TxtPret0.MaxLength = 50
        Me.TxtPret0.Name = "TxtPret0"
        Me.TxtPret0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret0.Size = New System.Drawing.Size(121, 20)
        Me.TxtPret0.TabIndex = 19
        '
        'TxtPret2
        '
        Me.TxtPret2.AcceptsReturn = True
        Me.TxtPret2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret2.Enabled = False
        Me.TxtPret2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret2.Location = New System.Drawing.Point(116, 69)
        Me.TxtPret2.MaxLength = 50
        Me.TxtPret2.Name = "TxtPret2"
        Me.TxtPret2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret2.Size = New System.Drawing.Size(273, 20)
        Me.TxtPret2.TabIndex = 21
        '
        'TxtPret4
        '
        Me.TxtPret4.AcceptsReturn = True
        Me.TxtPret4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret4.Enabled = False
        Me.TxtPret4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret4.Location = New System.Drawing.Point(116, 121)
        Me.TxtPret4.MaxLength = 0
        Me.TxtPret4.Multiline = True
        Me.TxtPret4.Name = "TxtPret4"
        Me.TxtPret4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret4.Size = New System.Drawing.Size(563, 47)
        Me.TxtPret4.TabIndex = 22
        '
        'LblPret4
        '
        Me.LblPret4.BackColor = System.Drawing.Color.Transparent
        Me.LblPret4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret4.Location = New System.Drawing.Point(12, 121)
        Me.LblPret4.Name = "LblPret4"
        Me.LblPret4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret4.Size = New System.Drawing.Size(97, 17)
        Me.LblPret4.TabIndex = 30
        Me.LblPret4.Text = "Label1"
        Me.LblPret4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPret5
        '
        Me.LblPret5.BackColor = System.Drawing.Color.Transparent
        Me.LblPret5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret5.Location = New System.Drawing.Point(13, 174)
        Me.LblPret5.Name = "LblPret5"
        Me.LblPret5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret5.Size = New System.Drawing.Size(97, 17)
        Me.LblPret5.TabIndex = 29
        Me.LblPret5.Text = "Label1"
        Me.LblPret5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPret3
        '
        Me.LblPret3.BackColor = System.Drawing.Color.Transparent
        Me.LblPret3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret3.Location = New System.Drawing.Point(395, 98)
        Me.LblPret3.Name = "LblPret3"
        Me.LblPret3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret3.Size = New System.Drawing.Size(97, 17)
        Me.LblPret3.TabIndex = 28
        Me.LblPret3.Text = "Label1"
        Me.LblPret3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPret0
        '
        Me.LblPret0.BackColor = System.Drawing.Color.Transparent
        Me.LblPret0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret0.Location = New System.Drawing.Point(12, 47)
        Me.LblPret0.Name = "LblPret0"
        Me.LblPret0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret0.Size = New System.Drawing.Size(97, 17)
        Me.LblPret0.TabIndex = 31
        Me.LblPret0.Text = "Label1"
        Me.LblPret0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPret1
        '
        Me.LblPret1.BackColor = System.Drawing.Color.Transparent
        Me.LblPret1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret1.Location = New System.Drawing.Point(13, 97)
        Me.LblPret1.Name = "LblPret1"
        Me.LblPret1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret1.Size = New System.Drawing.Size(97, 17)
        Me.LblPret1.TabIndex = 32
        Me.LblPret1.Text = "Label1"
        Me.LblPret1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPret2
        '
        Me.LblPret2.BackColor = System.Drawing.Color.Transparent
        Me.LblPret2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret2.Location = New System.Drawing.Point(12, 71)
        Me.LblPret2.Name = "LblPret2"
        Me.LblPret2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret2.Size = New System.Drawing.Size(97, 17)
        Me.LblPret2.TabIndex = 33
        Me.LblPret2.Text = "Label1"
        Me.LblPret2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPret3
        '
        Me.TxtPret3.AcceptsReturn = True
        Me.TxtPret3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret3.Enabled = False
        Me.TxtPret3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret3.Location = New System.Drawing.Point(499, 95)
        Me.TxtPret3.MaxLength = 50
        Me.TxtPret3.Name = "TxtPret3"
        Me.TxtPret3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret3.Size = New System.Drawing.Size(37, 20)
        Me.TxtPret3.TabIndex = 34
        '
        'LblPret6
        '
        Me.LblPret6.BackColor = System.Drawing.Color.Transparent
        Me.LblPret6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret6.Location = New System.Drawing.Point(13, 266)
        Me.LblPret6.Name = "LblPret6"
        Me.LblPret6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret6.Size = New System.Drawing.Size(97, 17)
        Me.LblPret6.TabIndex = 35
        Me.LblPret6.Text = "Label1"
        Me.LblPret6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPret7
        '
        Me.LblPret7.BackColor = System.Drawing.Color.Transparent
        Me.LblPret7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret7.Location = New System.Drawing.Point(207, 266)
        Me.LblPret7.Name = "LblPret7"
        Me.LblPret7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret7.Size = New System.Drawing.Size(145, 17)
        Me.LblPret7.TabIndex = 36
        Me.LblPret7.Text = "Label1"
        Me.LblPret7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPret6
        '
        Me.TxtPret6.AcceptsReturn = True
        Me.TxtPret6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret6.Enabled = False
        Me.TxtPret6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret6.Location = New System.Drawing.Point(116, 264)
        Me.TxtPret6.MaxLength = 50
        Me.TxtPret6.Name = "TxtPret6"
        Me.TxtPret6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret6.Size = New System.Drawing.Size(85, 20)
        Me.TxtPret6.TabIndex = 37
        Me.TxtPret6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPret7
        '
        Me.TxtPret7.AcceptsReturn = True
        Me.TxtPret7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret7.Enabled = False
        Me.TxtPret7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret7.Location = New System.Drawing.Point(358, 266)
        Me.TxtPret7.MaxLength = 50
        Me.TxtPret7.Name = "TxtPret7"
        Me.TxtPret7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret7.Size = New System.Drawing.Size(85, 20)
        Me.TxtPret7.TabIndex = 38
        Me.TxtPret7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblPret8
        '
        Me.LblPret8.BackColor = System.Drawing.Color.Transparent
        Me.LblPret8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPret8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPret8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPret8.Location = New System.Drawing.Point(449, 266)
        Me.LblPret8.Name = "LblPret8"
        Me.LblPret8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPret8.Size = New System.Drawing.Size(139, 17)
        Me.LblPret8.TabIndex = 41
        Me.LblPret8.Text = "Label1"
        Me.LblPret8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPret8
        '
        Me.TxtPret8.AcceptsReturn = True
        Me.TxtPret8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPret8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPret8.Enabled = False
        Me.TxtPret8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPret8.Location = New System.Drawing.Point(594, 264)
        Me.TxtPret8.MaxLength = 50
        Me.TxtPret8.Name = "TxtPret8"
        Me.TxtPret8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPret8.Size = New System.Drawing.Size(85, 20)
        Me.TxtPret8.TabIndex = 42
        Me.TxtPret8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabRelances
        '
        Me.TabRelances.Location = New System.Drawing.Point(12, 292)
        Me.TabRelances.Name = "TabRelances"
        Me.TabRelances.SelectedIndex = 0
        Me.TabRelances.Size = New System.Drawing.Size(686, 29)
        Me.TabRelances.TabIndex = 43
        '
        'FraRelance
        '
        Me.FraRelance.Controls.Add(Me.lblRel5)
        Me.FraRelance.Controls.Add(Me.TxtRel5)
        Me.FraRelance.Controls.Add(Me.TxtRel3)
        Me.FraRelance.Controls.Add(Me.TxtRel2)
        Me.FraRelance.Controls.Add(Me.TxtRel1)
        Me.FraRelance.Controls.Add(Me.lblRel2)
        Me.FraRelance.Controls.Add(Me.lblRel1)
        Me.FraRelance.Controls.Add(Me.lblRel3)
        Me.FraRelance.Location = New System.Drawing.Point(16, 323)
        Me.FraRelance.Name = "FraRelance"
        Me.FraRelance.Size = New System.Drawing.Size(682, 272)
        Me.FraRelance.TabIndex = 52
        Me.FraRelance.TabStop = False
        '
        'lblRel5
        '
        Me.lblRel5.BackColor = System.Drawing.Color.Transparent
        Me.lblRel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel5.Location = New System.Drawing.Point(7, 181)
        Me.lblRel5.Name = "lblRel5"
        Me.lblRel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel5.Size = New System.Drawing.Size(97, 17)
        Me.lblRel5.TabIndex = 59
        Me.lblRel5.Text = "Label1"
        Me.lblRel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtRel5
        '
        Me.TxtRel5.AcceptsReturn = True
        Me.TxtRel5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel5.Enabled = False
        Me.TxtRel5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel5.Location = New System.Drawing.Point(109, 179)
        Me.TxtRel5.MaxLength = 0
        Me.TxtRel5.Multiline = True
        Me.TxtRel5.Name = "TxtRel5"
        Me.TxtRel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRel5.Size = New System.Drawing.Size(563, 87)
        Me.TxtRel5.TabIndex = 58
        '
        'TxtRel3
        '
        Me.TxtRel3.AcceptsReturn = True
        Me.TxtRel3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel3.Enabled = False
        Me.TxtRel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel3.Location = New System.Drawing.Point(110, 94)
        Me.TxtRel3.MaxLength = 0
        Me.TxtRel3.Multiline = True
        Me.TxtRel3.Name = "TxtRel3"
        Me.TxtRel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRel3.Size = New System.Drawing.Size(563, 79)
        Me.TxtRel3.TabIndex = 54
        '
        'TxtRel2
        '
        Me.TxtRel2.AcceptsReturn = True
        Me.TxtRel2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel2.Enabled = False
        Me.TxtRel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel2.Location = New System.Drawing.Point(110, 41)
        Me.TxtRel2.MaxLength = 0
        Me.TxtRel2.Multiline = True
        Me.TxtRel2.Name = "TxtRel2"
        Me.TxtRel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel2.Size = New System.Drawing.Size(563, 47)
        Me.TxtRel2.TabIndex = 53
        '
        'TxtRel1
        '
        Me.TxtRel1.AcceptsReturn = True
        Me.TxtRel1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel1.Enabled = False
        Me.TxtRel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel1.Location = New System.Drawing.Point(110, 19)
        Me.TxtRel1.MaxLength = 0
        Me.TxtRel1.Name = "TxtRel1"
        Me.TxtRel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel1.Size = New System.Drawing.Size(562, 20)
        Me.TxtRel1.TabIndex = 52
        '
        'lblRel2
        '
        Me.lblRel2.BackColor = System.Drawing.Color.Transparent
        Me.lblRel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel2.Location = New System.Drawing.Point(7, 43)
        Me.lblRel2.Name = "lblRel2"
        Me.lblRel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel2.Size = New System.Drawing.Size(97, 17)
        Me.lblRel2.TabIndex = 57
        Me.lblRel2.Text = "Label1"
        Me.lblRel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRel1
        '
        Me.lblRel1.BackColor = System.Drawing.Color.Transparent
        Me.lblRel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel1.ForeColor = System.Drawing.Color.Blue
        Me.lblRel1.Location = New System.Drawing.Point(8, 19)
        Me.lblRel1.Name = "lblRel1"
        Me.lblRel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel1.Size = New System.Drawing.Size(98, 17)
        Me.lblRel1.TabIndex = 56
        Me.lblRel1.Text = "Label1"
        Me.lblRel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRel3
        '
        Me.lblRel3.BackColor = System.Drawing.Color.Transparent
        Me.lblRel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel3.Location = New System.Drawing.Point(7, 96)
        Me.lblRel3.Name = "lblRel3"
        Me.lblRel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel3.Size = New System.Drawing.Size(97, 17)
        Me.lblRel3.TabIndex = 55
        Me.lblRel3.Text = "Label1"
        Me.lblRel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmRelance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraRelance)
        Me.Controls.Add(Me.TabRelances)
        Me.Controls.Add(Me.TxtPret8)
        Me.Controls.Add(Me.LblPret8)
        Me.Controls.Add(Me.TxtPret7)
        Me.Controls.Add(Me.TxtPret6)
        Me.Controls.Add(Me.LblPret7)
        Me.Controls.Add(Me.LblPret6)
        Me.Controls.Add(Me.TxtPret3)
        Me.Controls.Add(Me.LblPret2)
        Me.Controls.Add(Me.LblPret1)
        Me.Controls.Add(Me.LblPret0)
        Me.Controls.Add(Me.TxtPret5)
        Me.Controls.Add(Me.TxtPret1)
        Me.Controls.Add(Me.TxtPret0)
        Me.Controls.Add(Me.TxtPret2)
        Me.Controls.Add(Me.TxtPret4)
        Me.Controls.Add(Me.LblPret4)
        Me.Controls.Add(Me.LblPret5)
        Me.Controls.Add(Me.LblPret3)
        Me.Controls.Add(Me.TlbRelances)
        Me.Name = "FrmRelance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relance"
        Me.TlbRelances.ResumeLayout(False)
        Me.TlbRelances.PerformLayout()
        Me.FraRelance.ResumeLayout(False)
        Me.FraRelance.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TlbRelances As ToolStrip
    Public WithEvents _TlbRelances_Button1 As ToolStripButton
    Public WithEvents _TlbRelances_Button2 As ToolStripSeparator
    Public WithEvents _TlbRelances_Button3 As ToolStripButton
    Public WithEvents _TlbRelances_Button4 As ToolStripSeparator
    Public WithEvents _TlbRelances_Button5 As ToolStripButton
    Public WithEvents _TlbRelances_Button6 As ToolStripSeparator
    Public WithEvents _TlbRelances_Button7 As ToolStripButton
    Public WithEvents TxtPret5 As TextBox
    Public WithEvents TxtPret1 As TextBox
    Public WithEvents TxtPret0 As TextBox
    Public WithEvents TxtPret2 As TextBox
    Public WithEvents TxtPret4 As TextBox
    Public WithEvents LblPret4 As Label
    Public WithEvents LblPret5 As Label
    Public WithEvents LblPret3 As Label
    Public WithEvents LblPret0 As Label
    Public WithEvents LblPret1 As Label
    Public WithEvents LblPret2 As Label
    Public WithEvents TxtPret3 As TextBox
    Public WithEvents LblPret6 As Label
    Public WithEvents LblPret7 As Label
    Public WithEvents TxtPret6 As TextBox
    Public WithEvents TxtPret7 As TextBox
    Public WithEvents LblPret8 As Label
    Public WithEvents TxtPret8 As TextBox
    Friend WithEvents TabRelances As TabControl
    Friend WithEvents FraRelance As GroupBox
    Public WithEvents lblRel5 As Label
    Public WithEvents TxtRel5 As TextBox
    Public WithEvents TxtRel3 As TextBox
    Public WithEvents TxtRel2 As TextBox
    Public WithEvents TxtRel1 As TextBox
    Public WithEvents lblRel2 As Label
    Public WithEvents lblRel1 As Label
    Public WithEvents lblRel3 As Label
End Class
