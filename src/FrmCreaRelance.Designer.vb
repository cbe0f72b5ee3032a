<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaRelance
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents LblRel6 As System.Windows.Forms.Label
	Public WithEvents LblRel1 As System.Windows.Forms.Label
	Public WithEvents LblRel2 As System.Windows.Forms.Label
	Public WithEvents LblRel3 As System.Windows.Forms.Label
	Public WithEvents TxtRel6 As System.Windows.Forms.TextBox
	Public WithEvents TxtRel1 As System.Windows.Forms.TextBox
	Public WithEvents TxtRel2 As System.Windows.Forms.TextBox
	Public WithEvents TxtRel3 As System.Windows.Forms.TextBox
	Public WithEvents TxtRel5 As System.Windows.Forms.TextBox
	Public WithEvents FraReponse As System.Windows.Forms.GroupBox
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblRel6 = New System.Windows.Forms.Label()
		Me.LblRel1 = New System.Windows.Forms.Label()
		Me.LblRel2 = New System.Windows.Forms.Label()
		Me.LblRel3 = New System.Windows.Forms.Label()
		Me.TxtRel6 = New System.Windows.Forms.TextBox()
		Me.TxtRel1 = New System.Windows.Forms.TextBox()
		Me.TxtRel2 = New System.Windows.Forms.TextBox()
		Me.TxtRel3 = New System.Windows.Forms.TextBox()
		Me.TxtRel5 = New System.Windows.Forms.TextBox()
		Me.FraReponse = New System.Windows.Forms.GroupBox()
		Me.CmdVa0 = New System.Windows.Forms.Button()
		Me.CmdVa1 = New System.Windows.Forms.Button()
		Me.FraReponse.SuspendLayout()
		Me.SuspendLayout()
		'
		'LblRel6
		'
		Me.LblRel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblRel6.Location = New System.Drawing.Point(12, 12)
		Me.LblRel6.Name = "LblRel6"
		Me.LblRel6.Size = New System.Drawing.Size(97, 17)
		Me.LblRel6.TabIndex = 0
		Me.LblRel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblRel1
		'
		Me.LblRel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblRel1.Location = New System.Drawing.Point(12, 38)
		Me.LblRel1.Name = "LblRel1"
		Me.LblRel1.Size = New System.Drawing.Size(97, 17)
		Me.LblRel1.TabIndex = 1
		Me.LblRel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblRel2
		'
		Me.LblRel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblRel2.Location = New System.Drawing.Point(12, 64)
		Me.LblRel2.Name = "LblRel2"
		Me.LblRel2.Size = New System.Drawing.Size(97, 17)
		Me.LblRel2.TabIndex = 2
		Me.LblRel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblRel3
		'
		Me.LblRel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblRel3.Location = New System.Drawing.Point(12, 117)
		Me.LblRel3.Name = "LblRel3"
		Me.LblRel3.Size = New System.Drawing.Size(97, 17)
		Me.LblRel3.TabIndex = 3
		Me.LblRel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtRel6
		'
		Me.TxtRel6.Location = New System.Drawing.Point(116, 10)
		Me.TxtRel6.Name = "TxtRel6"
		Me.TxtRel6.ReadOnly = True
		Me.TxtRel6.TabStop = False
		Me.TxtRel6.Size = New System.Drawing.Size(130, 20)
		Me.TxtRel6.TabIndex = 4
		'
		'TxtRel1
		'
		Me.TxtRel1.Location = New System.Drawing.Point(116, 36)
		Me.TxtRel1.Name = "TxtRel1"
		Me.TxtRel1.Size = New System.Drawing.Size(563, 20)
		Me.TxtRel1.TabIndex = 5
		'
		'TxtRel2
		'
		Me.TxtRel2.Location = New System.Drawing.Point(116, 62)
		Me.TxtRel2.Multiline = True
		Me.TxtRel2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TxtRel2.Name = "TxtRel2"
		Me.TxtRel2.Size = New System.Drawing.Size(563, 47)
		Me.TxtRel2.TabIndex = 6
		'
		'TxtRel3
		'
		Me.TxtRel3.Location = New System.Drawing.Point(116, 115)
		Me.TxtRel3.Multiline = True
		Me.TxtRel3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TxtRel3.Name = "TxtRel3"
		Me.TxtRel3.Size = New System.Drawing.Size(563, 120)
		Me.TxtRel3.TabIndex = 7
		'
		'TxtRel5
		'
		Me.TxtRel5.Location = New System.Drawing.Point(10, 19)
		Me.TxtRel5.Multiline = True
		Me.TxtRel5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TxtRel5.Name = "TxtRel5"
		Me.TxtRel5.Size = New System.Drawing.Size(647, 82)
		Me.TxtRel5.TabIndex = 8
		'
		'FraReponse
		'
		Me.FraReponse.Controls.Add(Me.TxtRel5)
		Me.FraReponse.Location = New System.Drawing.Point(12, 243)
		Me.FraReponse.Name = "FraReponse"
		Me.FraReponse.Size = New System.Drawing.Size(667, 110)
		Me.FraReponse.TabIndex = 9
		Me.FraReponse.TabStop = False
		'
		'CmdVa0
		'
		Me.CmdVa0.Location = New System.Drawing.Point(560, 362)
		Me.CmdVa0.Name = "CmdVa0"
		Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVa0.TabIndex = 10
		Me.CmdVa0.UseVisualStyleBackColor = True
		'
		'CmdVa1
		'
		Me.CmdVa1.Location = New System.Drawing.Point(630, 362)
		Me.CmdVa1.Name = "CmdVa1"
		Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVa1.TabIndex = 11
		Me.CmdVa1.UseVisualStyleBackColor = True
		'
		'FrmCreaRelance
		'
		Me.AcceptButton = Me.CmdVa0
		Me.CancelButton = Me.CmdVa1
		Me.ClientSize = New System.Drawing.Size(691, 412)
		Me.Controls.Add(Me.LblRel6)
		Me.Controls.Add(Me.LblRel1)
		Me.Controls.Add(Me.LblRel2)
		Me.Controls.Add(Me.LblRel3)
		Me.Controls.Add(Me.TxtRel6)
		Me.Controls.Add(Me.TxtRel1)
		Me.Controls.Add(Me.TxtRel2)
		Me.Controls.Add(Me.TxtRel3)
		Me.Controls.Add(Me.FraReponse)
		Me.Controls.Add(Me.CmdVa0)
		Me.Controls.Add(Me.CmdVa1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.Name = "FrmCreaRelance"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Relance"
		Me.FraReponse.ResumeLayout(False)
		Me.FraReponse.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
