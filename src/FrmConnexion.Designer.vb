<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConnexion
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtUtil0 As System.Windows.Forms.TextBox
	Public WithEvents TxtUtil1 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TxtUtil0 = New System.Windows.Forms.TextBox()
		Me.TxtUtil1 = New System.Windows.Forms.TextBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'TxtUtil0
		'
		Me.TxtUtil0.Location = New System.Drawing.Point(12, 12)
		Me.TxtUtil0.Name = "TxtUtil0"
		Me.TxtUtil0.Size = New System.Drawing.Size(200, 20)
		Me.TxtUtil0.TabIndex = 0
		'
		'TxtUtil1
		'
		Me.TxtUtil1.Location = New System.Drawing.Point(12, 38)
		Me.TxtUtil1.Name = "TxtUtil1"
		Me.TxtUtil1.Size = New System.Drawing.Size(200, 20)
		Me.TxtUtil1.TabIndex = 1
		Me.TxtUtil1.UseSystemPasswordChar = True
		'
		'CmdVA0
		'
		Me.CmdVA0.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.CmdVA0.Location = New System.Drawing.Point(218, 10)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.Size = New System.Drawing.Size(40, 24)
		Me.CmdVA0.TabIndex = 2
		'
		'CmdVA1
		'
		Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdVA1.Location = New System.Drawing.Point(218, 36)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.Size = New System.Drawing.Size(40, 24)
		Me.CmdVA1.TabIndex = 3
		'
		'FrmConnexion
		'
		Me.AcceptButton = Me.CmdVA0
		Me.CancelButton = Me.CmdVA1
		Me.ClientSize = New System.Drawing.Size(270, 70)
		Me.Controls.Add(Me.TxtUtil0)
		Me.Controls.Add(Me.TxtUtil1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmConnexion"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Alretor"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
