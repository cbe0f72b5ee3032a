<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmRetourLignePret
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtPieces1 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces6 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces7 As System.Windows.Forms.TextBox
	Public WithEvents CboEtatAvant As System.Windows.Forms.ComboBox
	Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces1 As System.Windows.Forms.Label
    Public WithEvents LblPieces6 As System.Windows.Forms.Label
    Public WithEvents LblPieces7 As System.Windows.Forms.Label
    Public WithEvents LblPieces4 As System.Windows.Forms.Label
    Public WithEvents LblPieces0 As System.Windows.Forms.Label
    Public WithEvents FraType0 As System.Windows.Forms.GroupBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraType0 = New System.Windows.Forms.GroupBox()
        Me.CboEtatApres = New System.Windows.Forms.ComboBox()
        Me.TxtPieces1 = New System.Windows.Forms.TextBox()
        Me.TxtPieces6 = New System.Windows.Forms.TextBox()
        Me.TxtPieces7 = New System.Windows.Forms.TextBox()
        Me.CboEtatAvant = New System.Windows.Forms.ComboBox()
        Me.TxtPieces0 = New System.Windows.Forms.TextBox()
        Me.LblPieces1 = New System.Windows.Forms.Label()
        Me.LblPieces6 = New System.Windows.Forms.Label()
        Me.LblPieces7 = New System.Windows.Forms.Label()
        Me.LblPieces5 = New System.Windows.Forms.Label()
        Me.LblPieces4 = New System.Windows.Forms.Label()
        Me.LblPieces0 = New System.Windows.Forms.Label()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.FraType0.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraType0
        '
        Me.FraType0.BackColor = System.Drawing.SystemColors.Control
        Me.FraType0.Controls.Add(Me.CboEtatApres)
        Me.FraType0.Controls.Add(Me.TxtPieces1)
        Me.FraType0.Controls.Add(Me.TxtPieces6)
        Me.FraType0.Controls.Add(Me.TxtPieces7)
        Me.FraType0.Controls.Add(Me.CboEtatAvant)
        Me.FraType0.Controls.Add(Me.TxtPieces0)
        Me.FraType0.Controls.Add(Me.LblPieces1)
        Me.FraType0.Controls.Add(Me.LblPieces6)
        Me.FraType0.Controls.Add(Me.LblPieces7)
        Me.FraType0.Controls.Add(Me.LblPieces5)
        Me.FraType0.Controls.Add(Me.LblPieces4)
        Me.FraType0.Controls.Add(Me.LblPieces0)
        Me.FraType0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraType0.Location = New System.Drawing.Point(12, 0)
        Me.FraType0.Name = "FraType0"
        Me.FraType0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraType0.Size = New System.Drawing.Size(552, 240)
        Me.FraType0.TabIndex = 29
        Me.FraType0.TabStop = False
        '
        'CboEtatApres
        '
        Me.CboEtatApres.BackColor = System.Drawing.SystemColors.Window
        Me.CboEtatApres.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboEtatApres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEtatApres.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboEtatApres.Location = New System.Drawing.Point(192, 107)
        Me.CboEtatApres.Name = "CboEtatApres"
        Me.CboEtatApres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboEtatApres.Size = New System.Drawing.Size(160, 21)
        Me.CboEtatApres.TabIndex = 62
        '
        'TxtPieces1
        '
        Me.TxtPieces1.AcceptsReturn = True
        Me.TxtPieces1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces1.Enabled = False
        Me.TxtPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces1.Location = New System.Drawing.Point(192, 43)
        Me.TxtPieces1.MaxLength = 150
        Me.TxtPieces1.Name = "TxtPieces1"
        Me.TxtPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces1.Size = New System.Drawing.Size(345, 20)
        Me.TxtPieces1.TabIndex = 1
        '
        'TxtPieces6
        '
        Me.TxtPieces6.AcceptsReturn = True
        Me.TxtPieces6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces6.Location = New System.Drawing.Point(192, 141)
        Me.TxtPieces6.MaxLength = 50
        Me.TxtPieces6.Name = "TxtPieces6"
        Me.TxtPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces6.Size = New System.Drawing.Size(89, 20)
        Me.TxtPieces6.TabIndex = 6
        Me.TxtPieces6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces7
        '
        Me.TxtPieces7.AcceptsReturn = True
        Me.TxtPieces7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces7.Location = New System.Drawing.Point(192, 176)
        Me.TxtPieces7.MaxLength = 255
        Me.TxtPieces7.Multiline = True
        Me.TxtPieces7.Name = "TxtPieces7"
        Me.TxtPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces7.Size = New System.Drawing.Size(345, 43)
        Me.TxtPieces7.TabIndex = 8
        '
        'CboEtatAvant
        '
        Me.CboEtatAvant.BackColor = System.Drawing.SystemColors.Window
        Me.CboEtatAvant.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboEtatAvant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEtatAvant.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboEtatAvant.Location = New System.Drawing.Point(192, 80)
        Me.CboEtatAvant.Name = "CboEtatAvant"
        Me.CboEtatAvant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboEtatAvant.Size = New System.Drawing.Size(160, 21)
        Me.CboEtatAvant.TabIndex = 5
        '
        'TxtPieces0
        '
        Me.TxtPieces0.AcceptsReturn = True
        Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces0.Enabled = False
        Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces0.Location = New System.Drawing.Point(192, 19)
        Me.TxtPieces0.MaxLength = 50
        Me.TxtPieces0.Name = "TxtPieces0"
        Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces0.Size = New System.Drawing.Size(345, 20)
        Me.TxtPieces0.TabIndex = 0
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces1.Location = New System.Drawing.Point(8, 43)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(178, 17)
        Me.LblPieces1.TabIndex = 54
        Me.LblPieces1.Text = "Label1"
        Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces6
        '
        Me.LblPieces6.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces6.Location = New System.Drawing.Point(9, 141)
        Me.LblPieces6.Name = "LblPieces6"
        Me.LblPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces6.Size = New System.Drawing.Size(177, 17)
        Me.LblPieces6.TabIndex = 39
        Me.LblPieces6.Text = "Label1"
        Me.LblPieces6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces7
        '
        Me.LblPieces7.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces7.Location = New System.Drawing.Point(8, 176)
        Me.LblPieces7.Name = "LblPieces7"
        Me.LblPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces7.Size = New System.Drawing.Size(178, 17)
        Me.LblPieces7.TabIndex = 38
        Me.LblPieces7.Text = "Label1"
        Me.LblPieces7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces5
        '
        Me.LblPieces5.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces5.Location = New System.Drawing.Point(8, 107)
        Me.LblPieces5.Name = "LblPieces5"
        Me.LblPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces5.Size = New System.Drawing.Size(178, 17)
        Me.LblPieces5.TabIndex = 36
        Me.LblPieces5.Text = "Label1"
        Me.LblPieces5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces4
        '
        Me.LblPieces4.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces4.Location = New System.Drawing.Point(8, 80)
        Me.LblPieces4.Name = "LblPieces4"
        Me.LblPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces4.Size = New System.Drawing.Size(178, 17)
        Me.LblPieces4.TabIndex = 35
        Me.LblPieces4.Text = "Label1"
        Me.LblPieces4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces0
        '
        Me.LblPieces0.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces0.Location = New System.Drawing.Point(8, 19)
        Me.LblPieces0.Name = "LblPieces0"
        Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces0.Size = New System.Drawing.Size(178, 17)
        Me.LblPieces0.TabIndex = 31
        Me.LblPieces0.Text = "Label1"
        Me.LblPieces0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(182, 258)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 10
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(345, 258)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 11
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'FrmRetourLignePret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(574, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.FraType0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRetourLignePret"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraType0.ResumeLayout(False)
        Me.FraType0.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LblPieces5 As Label
    Public WithEvents CboEtatApres As ComboBox
#End Region
End Class
