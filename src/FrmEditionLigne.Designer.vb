<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmEditionLigne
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
	Public WithEvents LblTaches26 As System.Windows.Forms.Label
	Public WithEvents TxtTaches26 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches27 As System.Windows.Forms.Label
	Public WithEvents TxtTaches27 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches28 As System.Windows.Forms.Label
	Public WithEvents TxtTaches28 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches29 As System.Windows.Forms.Label
	Public WithEvents TxtTaches29 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches30 As System.Windows.Forms.Label
	Public WithEvents TxtTaches30 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches31 As System.Windows.Forms.Label
	Public WithEvents TxtTaches31 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches32 As System.Windows.Forms.Label
	Public WithEvents TxtTaches32 As System.Windows.Forms.TextBox
	Public WithEvents LblTaches33 As System.Windows.Forms.Label
	Public WithEvents TxtTaches33 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblTaches26 = New System.Windows.Forms.Label()
		Me.TxtTaches26 = New System.Windows.Forms.TextBox()
		Me.LblTaches27 = New System.Windows.Forms.Label()
		Me.TxtTaches27 = New System.Windows.Forms.TextBox()
		Me.LblTaches28 = New System.Windows.Forms.Label()
		Me.TxtTaches28 = New System.Windows.Forms.TextBox()
		Me.LblTaches29 = New System.Windows.Forms.Label()
		Me.TxtTaches29 = New System.Windows.Forms.TextBox()
		Me.LblTaches30 = New System.Windows.Forms.Label()
		Me.TxtTaches30 = New System.Windows.Forms.TextBox()
		Me.LblTaches31 = New System.Windows.Forms.Label()
		Me.TxtTaches31 = New System.Windows.Forms.TextBox()
		Me.LblTaches32 = New System.Windows.Forms.Label()
		Me.TxtTaches32 = New System.Windows.Forms.TextBox()
		Me.LblTaches33 = New System.Windows.Forms.Label()
		Me.TxtTaches33 = New System.Windows.Forms.TextBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'LblTaches26
		'
		Me.LblTaches26.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches26.Location = New System.Drawing.Point(8, 12)
		Me.LblTaches26.Name = "LblTaches26"
		Me.LblTaches26.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches26.TabIndex = 0
		Me.LblTaches26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches26
		'
		Me.TxtTaches26.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches26.Location = New System.Drawing.Point(144, 12)
		Me.TxtTaches26.Name = "TxtTaches26"
		Me.TxtTaches26.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches26.TabIndex = 1
		Me.TxtTaches26.MaxLength = 50
		'
		'LblTaches27
		'
		Me.LblTaches27.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches27.Location = New System.Drawing.Point(8, 40)
		Me.LblTaches27.Name = "LblTaches27"
		Me.LblTaches27.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches27.TabIndex = 2
		Me.LblTaches27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches27
		'
		Me.TxtTaches27.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches27.Location = New System.Drawing.Point(144, 40)
		Me.TxtTaches27.Name = "TxtTaches27"
		Me.TxtTaches27.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches27.TabIndex = 3
		Me.TxtTaches27.MaxLength = 50
		'
		'LblTaches28
		'
		Me.LblTaches28.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches28.Location = New System.Drawing.Point(8, 68)
		Me.LblTaches28.Name = "LblTaches28"
		Me.LblTaches28.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches28.TabIndex = 4
		Me.LblTaches28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches28
		'
		Me.TxtTaches28.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches28.Location = New System.Drawing.Point(144, 68)
		Me.TxtTaches28.Name = "TxtTaches28"
		Me.TxtTaches28.Size = New System.Drawing.Size(281, 20)
		Me.TxtTaches28.TabIndex = 5
		Me.TxtTaches28.MaxLength = 150
		'
		'LblTaches29
		'
		Me.LblTaches29.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches29.Location = New System.Drawing.Point(8, 96)
		Me.LblTaches29.Name = "LblTaches29"
		Me.LblTaches29.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches29.TabIndex = 6
		Me.LblTaches29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches29
		'
		Me.TxtTaches29.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches29.Location = New System.Drawing.Point(144, 96)
		Me.TxtTaches29.Name = "TxtTaches29"
		Me.TxtTaches29.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches29.TabIndex = 7
		Me.TxtTaches29.MaxLength = 50
		'
		'LblTaches30
		'
		Me.LblTaches30.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches30.Location = New System.Drawing.Point(8, 124)
		Me.LblTaches30.Name = "LblTaches30"
		Me.LblTaches30.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches30.TabIndex = 8
		Me.LblTaches30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches30
		'
		Me.TxtTaches30.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches30.Location = New System.Drawing.Point(144, 124)
		Me.TxtTaches30.Name = "TxtTaches30"
		Me.TxtTaches30.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches30.TabIndex = 9
		Me.TxtTaches30.MaxLength = 50
		'
		'LblTaches31
		'
		Me.LblTaches31.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches31.Location = New System.Drawing.Point(8, 152)
		Me.LblTaches31.Name = "LblTaches31"
		Me.LblTaches31.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches31.TabIndex = 10
		Me.LblTaches31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches31
		'
		Me.TxtTaches31.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches31.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches31.Location = New System.Drawing.Point(144, 152)
		Me.TxtTaches31.Name = "TxtTaches31"
		Me.TxtTaches31.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches31.TabIndex = 11
		Me.TxtTaches31.MaxLength = 50
		'
		'LblTaches32
		'
		Me.LblTaches32.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches32.Location = New System.Drawing.Point(8, 180)
		Me.LblTaches32.Name = "LblTaches32"
		Me.LblTaches32.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches32.TabIndex = 12
		Me.LblTaches32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches32
		'
		Me.TxtTaches32.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches32.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches32.Location = New System.Drawing.Point(144, 180)
		Me.TxtTaches32.Name = "TxtTaches32"
		Me.TxtTaches32.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches32.TabIndex = 13
		Me.TxtTaches32.MaxLength = 50
		'
		'LblTaches33
		'
		Me.LblTaches33.BackColor = System.Drawing.SystemColors.Control
		Me.LblTaches33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTaches33.Location = New System.Drawing.Point(8, 208)
		Me.LblTaches33.Name = "LblTaches33"
		Me.LblTaches33.Size = New System.Drawing.Size(130, 20)
		Me.LblTaches33.TabIndex = 14
		Me.LblTaches33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTaches33
		'
		Me.TxtTaches33.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTaches33.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTaches33.Location = New System.Drawing.Point(144, 208)
		Me.TxtTaches33.Name = "TxtTaches33"
		Me.TxtTaches33.Size = New System.Drawing.Size(169, 20)
		Me.TxtTaches33.TabIndex = 15
		Me.TxtTaches33.MaxLength = 50
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(296, 246)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 16
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(376, 246)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 17
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'FrmEditionLigne
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(437, 299)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.TxtTaches33)
		Me.Controls.Add(Me.LblTaches33)
		Me.Controls.Add(Me.TxtTaches32)
		Me.Controls.Add(Me.LblTaches32)
		Me.Controls.Add(Me.TxtTaches31)
		Me.Controls.Add(Me.LblTaches31)
		Me.Controls.Add(Me.TxtTaches30)
		Me.Controls.Add(Me.LblTaches30)
		Me.Controls.Add(Me.TxtTaches29)
		Me.Controls.Add(Me.LblTaches29)
		Me.Controls.Add(Me.TxtTaches28)
		Me.Controls.Add(Me.LblTaches28)
		Me.Controls.Add(Me.TxtTaches27)
		Me.Controls.Add(Me.LblTaches27)
		Me.Controls.Add(Me.TxtTaches26)
		Me.Controls.Add(Me.LblTaches26)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmEditionLigne"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
