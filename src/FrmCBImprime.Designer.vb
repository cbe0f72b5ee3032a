<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCBImprime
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
	Public WithEvents LblModele As System.Windows.Forms.Label
	Public WithEvents TxtModele As System.Windows.Forms.TextBox
	Public WithEvents LblVNum As System.Windows.Forms.Label
	Public WithEvents TxtVNum As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblModele = New System.Windows.Forms.Label()
		Me.TxtModele = New System.Windows.Forms.TextBox()
		Me.LblVNum = New System.Windows.Forms.Label()
		Me.TxtVNum = New System.Windows.Forms.TextBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'LblModele
		'
		Me.LblModele.BackColor = System.Drawing.SystemColors.Control
		Me.LblModele.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblModele.Location = New System.Drawing.Point(8, 12)
		Me.LblModele.Name = "LblModele"
		Me.LblModele.Size = New System.Drawing.Size(190, 20)
		Me.LblModele.TabIndex = 0
		Me.LblModele.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtModele
		'
		Me.TxtModele.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModele.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModele.Location = New System.Drawing.Point(204, 12)
		Me.TxtModele.Name = "TxtModele"
		Me.TxtModele.Size = New System.Drawing.Size(169, 20)
		Me.TxtModele.TabIndex = 1
		Me.TxtModele.ReadOnly = True
		Me.TxtModele.TabStop = False
		'
		'LblVNum
		'
		Me.LblVNum.BackColor = System.Drawing.SystemColors.Control
		Me.LblVNum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblVNum.Location = New System.Drawing.Point(8, 40)
		Me.LblVNum.Name = "LblVNum"
		Me.LblVNum.Size = New System.Drawing.Size(190, 32)
		Me.LblVNum.TabIndex = 2
		Me.LblVNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtVNum
		'
		Me.TxtVNum.BackColor = System.Drawing.SystemColors.Window
		Me.TxtVNum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtVNum.Location = New System.Drawing.Point(204, 46)
		Me.TxtVNum.Name = "TxtVNum"
		Me.TxtVNum.Size = New System.Drawing.Size(60, 20)
		Me.TxtVNum.TabIndex = 3
		Me.TxtVNum.MaxLength = 5
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(244, 82)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 4
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(324, 82)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 5
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'FrmCBImprime
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(387, 135)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.TxtVNum)
		Me.Controls.Add(Me.LblVNum)
		Me.Controls.Add(Me.TxtModele)
		Me.Controls.Add(Me.LblModele)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCBImprime"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
