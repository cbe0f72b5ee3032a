<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCBAperPap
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
	Public WithEvents PicPapier As System.Windows.Forms.PictureBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.PicPapier = New System.Windows.Forms.PictureBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'PicPapier
		'
		Me.PicPapier.Location = New System.Drawing.Point(8, 8)
		Me.PicPapier.Name = "PicPapier"
		Me.PicPapier.Size = New System.Drawing.Size(404, 532)
		Me.PicPapier.TabIndex = 0
		Me.PicPapier.BackColor = System.Drawing.SystemColors.ControlDark
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(363, 548)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 1
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'FrmCBAperPap
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(420, 600)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.PicPapier)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCBAperPap"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
