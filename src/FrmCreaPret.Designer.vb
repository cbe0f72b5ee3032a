<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaPret
#Region "Evlalor - Windows Form Designer"
#Region "Code généré par le concepteur Windows Form "
    Inherits System.Windows.Forms.Form

    'Form annule la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public WithEvents CmdVa1 As System.Windows.Forms.Button
    Public WithEvents CmdVa0 As System.Windows.Forms.Button
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle doit être modifiée à l'aide du Concepteur Windows Form.  
    'Ne pas la modifier à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.cmdCreer = New System.Windows.Forms.Button()
        Me.ImgEmpr = New System.Windows.Forms.PictureBox()
        Me.CmdEmpr = New System.Windows.Forms.Button()
        Me.CboProjet = New System.Windows.Forms.ComboBox()
        Me.TxtDate3 = New System.Windows.Forms.TextBox()
        Me.lblmodop8 = New System.Windows.Forms.Label()
        Me.TxtMoDop5 = New System.Windows.Forms.TextBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop0 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop3 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop4 = New System.Windows.Forms.TextBox()
        Me.TxtDate2 = New System.Windows.Forms.TextBox()
        Me.lblmodop3 = New System.Windows.Forms.Label()
        Me.lblmodop7 = New System.Windows.Forms.Label()
        Me.lblmodop5 = New System.Windows.Forms.Label()
        Me.lblProjet = New System.Windows.Forms.Label()
        Me.lblmodop0 = New System.Windows.Forms.Label()
        Me.lblmodop2 = New System.Windows.Forms.Label()
        Me.lblmodop6 = New System.Windows.Forms.Label()
        Me.lblmodop4 = New System.Windows.Forms.Label()
        Me.TextDropList_Empr = New TextDropList.TextDropList()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(371, 362)
        Me.CmdVa1.Name = "CmdVa1"
        Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa1.TabIndex = 11
        Me.CmdVa1.UseVisualStyleBackColor = False
        '
        'CmdVa0
        '
        Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa0.Location = New System.Drawing.Point(211, 362)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 10
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'cmdCreer
        '
        Me.cmdCreer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreer.Location = New System.Drawing.Point(436, 38)
        Me.cmdCreer.Name = "cmdCreer"
        Me.cmdCreer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreer.Size = New System.Drawing.Size(44, 41)
        Me.cmdCreer.TabIndex = 3
        Me.cmdCreer.UseVisualStyleBackColor = False
        '
        'ImgEmpr
        '
        Me.ImgEmpr.Location = New System.Drawing.Point(495, 5)
        Me.ImgEmpr.Name = "ImgEmpr"
        Me.ImgEmpr.Size = New System.Drawing.Size(126, 101)
        Me.ImgEmpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgEmpr.TabIndex = 194
        Me.ImgEmpr.TabStop = False
        '
        'CmdEmpr
        '
        Me.CmdEmpr.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEmpr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEmpr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEmpr.Location = New System.Drawing.Point(394, 58)
        Me.CmdEmpr.Name = "CmdEmpr"
        Me.CmdEmpr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEmpr.Size = New System.Drawing.Size(26, 21)
        Me.CmdEmpr.TabIndex = 2
        Me.CmdEmpr.Text = "..."
        Me.CmdEmpr.UseVisualStyleBackColor = False
        '
        'CboProjet
        '
        Me.CboProjet.BackColor = System.Drawing.SystemColors.Window
        Me.CboProjet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboProjet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboProjet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboProjet.Location = New System.Drawing.Point(115, 85)
        Me.CboProjet.Name = "CboProjet"
        Me.CboProjet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboProjet.Size = New System.Drawing.Size(273, 21)
        Me.CboProjet.TabIndex = 4
        '
        'TxtDate3
        '
        Me.TxtDate3.AcceptsReturn = True
        Me.TxtDate3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate3.Location = New System.Drawing.Point(463, 327)
        Me.TxtDate3.MaxLength = 10
        Me.TxtDate3.Name = "TxtDate3"
        Me.TxtDate3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate3.Size = New System.Drawing.Size(73, 20)
        Me.TxtDate3.TabIndex = 9
        '
        'lblmodop8
        '
        Me.lblmodop8.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop8.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop8.Location = New System.Drawing.Point(288, 327)
        Me.lblmodop8.Name = "lblmodop8"
        Me.lblmodop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop8.Size = New System.Drawing.Size(169, 17)
        Me.lblmodop8.TabIndex = 192
        Me.lblmodop8.Text = "Label1"
        Me.lblmodop8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtMoDop5
        '
        Me.TxtMoDop5.AcceptsReturn = True
        Me.TxtMoDop5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop5.Location = New System.Drawing.Point(115, 191)
        Me.TxtMoDop5.MaxLength = 0
        Me.TxtMoDop5.Multiline = True
        Me.TxtMoDop5.Name = "TxtMoDop5"
        Me.TxtMoDop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMoDop5.Size = New System.Drawing.Size(506, 127)
        Me.TxtMoDop5.TabIndex = 7
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(115, 35)
        Me.TxtDate1.MaxLength = 10
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(81, 20)
        Me.TxtDate1.TabIndex = 0
        '
        'TxtMoDop0
        '
        Me.TxtMoDop0.AcceptsReturn = True
        Me.TxtMoDop0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop0.Enabled = False
        Me.TxtMoDop0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop0.Location = New System.Drawing.Point(116, 9)
        Me.TxtMoDop0.MaxLength = 50
        Me.TxtMoDop0.Name = "TxtMoDop0"
        Me.TxtMoDop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop0.Size = New System.Drawing.Size(121, 20)
        Me.TxtMoDop0.TabIndex = 175
        '
        'TxtMoDop3
        '
        Me.TxtMoDop3.AcceptsReturn = True
        Me.TxtMoDop3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop3.Location = New System.Drawing.Point(115, 112)
        Me.TxtMoDop3.MaxLength = 0
        Me.TxtMoDop3.Multiline = True
        Me.TxtMoDop3.Name = "TxtMoDop3"
        Me.TxtMoDop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop3.Size = New System.Drawing.Size(506, 47)
        Me.TxtMoDop3.TabIndex = 5
        '
        'TxtMoDop4
        '
        Me.TxtMoDop4.AcceptsReturn = True
        Me.TxtMoDop4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop4.Location = New System.Drawing.Point(115, 165)
        Me.TxtMoDop4.MaxLength = 50
        Me.TxtMoDop4.Name = "TxtMoDop4"
        Me.TxtMoDop4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop4.Size = New System.Drawing.Size(33, 20)
        Me.TxtMoDop4.TabIndex = 6
        Me.TxtMoDop4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDate2
        '
        Me.TxtDate2.AcceptsReturn = True
        Me.TxtDate2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate2.Location = New System.Drawing.Point(187, 325)
        Me.TxtDate2.MaxLength = 10
        Me.TxtDate2.Name = "TxtDate2"
        Me.TxtDate2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate2.Size = New System.Drawing.Size(73, 20)
        Me.TxtDate2.TabIndex = 8
        '
        'lblmodop3
        '
        Me.lblmodop3.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop3.Location = New System.Drawing.Point(12, 112)
        Me.lblmodop3.Name = "lblmodop3"
        Me.lblmodop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop3.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop3.TabIndex = 191
        Me.lblmodop3.Text = "Label1"
        Me.lblmodop3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop7
        '
        Me.lblmodop7.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop7.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop7.Location = New System.Drawing.Point(12, 325)
        Me.lblmodop7.Name = "lblmodop7"
        Me.lblmodop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop7.Size = New System.Drawing.Size(169, 17)
        Me.lblmodop7.TabIndex = 190
        Me.lblmodop7.Text = "Label1"
        Me.lblmodop7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop5
        '
        Me.lblmodop5.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop5.Location = New System.Drawing.Point(12, 191)
        Me.lblmodop5.Name = "lblmodop5"
        Me.lblmodop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop5.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop5.TabIndex = 189
        Me.lblmodop5.Text = "Label1"
        Me.lblmodop5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblProjet
        '
        Me.lblProjet.BackColor = System.Drawing.Color.Transparent
        Me.lblProjet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProjet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblProjet.Location = New System.Drawing.Point(12, 85)
        Me.lblProjet.Name = "lblProjet"
        Me.lblProjet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProjet.Size = New System.Drawing.Size(97, 17)
        Me.lblProjet.TabIndex = 188
        Me.lblProjet.Text = "Label1"
        Me.lblProjet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop0
        '
        Me.lblmodop0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblmodop0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop0.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop0.Location = New System.Drawing.Point(12, 9)
        Me.lblmodop0.Name = "lblmodop0"
        Me.lblmodop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop0.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop0.TabIndex = 187
        Me.lblmodop0.Text = "Label1"
        Me.lblmodop0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop2
        '
        Me.lblmodop2.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop2.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop2.Location = New System.Drawing.Point(12, 58)
        Me.lblmodop2.Name = "lblmodop2"
        Me.lblmodop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop2.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop2.TabIndex = 186
        Me.lblmodop2.Text = "Label1"
        Me.lblmodop2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop6
        '
        Me.lblmodop6.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop6.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop6.Location = New System.Drawing.Point(12, 34)
        Me.lblmodop6.Name = "lblmodop6"
        Me.lblmodop6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop6.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop6.TabIndex = 185
        Me.lblmodop6.Text = "Label1"
        Me.lblmodop6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop4
        '
        Me.lblmodop4.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop4.Location = New System.Drawing.Point(12, 165)
        Me.lblmodop4.Name = "lblmodop4"
        Me.lblmodop4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop4.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop4.TabIndex = 184
        Me.lblmodop4.Text = "Label1"
        Me.lblmodop4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextDropList_Empr
        '
        Me.TextDropList_Empr.ArrowBackColor = System.Drawing.Color.AliceBlue
        Me.TextDropList_Empr.ArrowColor = System.Drawing.Color.Blue
        Me.TextDropList_Empr.AutoSizeCols = False
        Me.TextDropList_Empr.BackColor = System.Drawing.Color.White
        Me.TextDropList_Empr.BorderColor = System.Drawing.Color.Blue
        Me.TextDropList_Empr.ColToSelect = 0
        Me.TextDropList_Empr.HeadingBackColor = System.Drawing.Color.AliceBlue
        Me.TextDropList_Empr.HeadingForeColor = System.Drawing.Color.Black
        Me.TextDropList_Empr.LargeurListeView = -1
        Me.TextDropList_Empr.Location = New System.Drawing.Point(115, 59)
        Me.TextDropList_Empr.MaxDropDownLstVItems = 5
        Me.TextDropList_Empr.Name = "TextDropList_Empr"
        Me.TextDropList_Empr.Padding = New System.Windows.Forms.Padding(2)
        Me.TextDropList_Empr.RowHoverColor = System.Drawing.Color.Chocolate
        Me.TextDropList_Empr.SelectedIndex = -1
        Me.TextDropList_Empr.Size = New System.Drawing.Size(270, 20)
        Me.TextDropList_Empr.TabIndex = 1
        Me.TextDropList_Empr.vBoolHoverRect = True
        '
        'FrmCreaPret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(630, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextDropList_Empr)
        Me.Controls.Add(Me.cmdCreer)
        Me.Controls.Add(Me.ImgEmpr)
        Me.Controls.Add(Me.CmdEmpr)
        Me.Controls.Add(Me.CboProjet)
        Me.Controls.Add(Me.TxtDate3)
        Me.Controls.Add(Me.lblmodop8)
        Me.Controls.Add(Me.TxtMoDop5)
        Me.Controls.Add(Me.TxtDate1)
        Me.Controls.Add(Me.TxtMoDop0)
        Me.Controls.Add(Me.TxtMoDop3)
        Me.Controls.Add(Me.TxtMoDop4)
        Me.Controls.Add(Me.TxtDate2)
        Me.Controls.Add(Me.lblmodop3)
        Me.Controls.Add(Me.lblmodop7)
        Me.Controls.Add(Me.lblmodop5)
        Me.Controls.Add(Me.lblProjet)
        Me.Controls.Add(Me.lblmodop0)
        Me.Controls.Add(Me.lblmodop2)
        Me.Controls.Add(Me.lblmodop6)
        Me.Controls.Add(Me.lblmodop4)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.CmdVa0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreaPret"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextDropList_Empr As TextDropList.TextDropList
    Public WithEvents cmdCreer As System.Windows.Forms.Button
  Friend WithEvents ImgEmpr As System.Windows.Forms.PictureBox
  Public WithEvents CmdEmpr As System.Windows.Forms.Button
    Public WithEvents CboProjet As System.Windows.Forms.ComboBox
    Public WithEvents TxtDate3 As System.Windows.Forms.TextBox
    Public WithEvents lblmodop8 As System.Windows.Forms.Label
    Public WithEvents TxtMoDop5 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop3 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop4 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate2 As System.Windows.Forms.TextBox
    Public WithEvents lblmodop3 As System.Windows.Forms.Label
    Public WithEvents lblmodop7 As System.Windows.Forms.Label
    Public WithEvents lblmodop5 As System.Windows.Forms.Label
    Public WithEvents lblProjet As System.Windows.Forms.Label
    Public WithEvents lblmodop0 As System.Windows.Forms.Label
    Public WithEvents lblmodop2 As System.Windows.Forms.Label
    Public WithEvents lblmodop6 As System.Windows.Forms.Label
    Public WithEvents lblmodop4 As System.Windows.Forms.Label
#End Region
#End Region
End Class
