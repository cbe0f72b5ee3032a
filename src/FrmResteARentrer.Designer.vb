<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResteARentrer
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
				fTerminateCalled = True
			End If
			If Not components Is Nothing Then components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	Public WithEvents TxtAdrBS0 As System.Windows.Forms.TextBox
	Public WithEvents TxtAdrBS1 As System.Windows.Forms.TextBox
	Public WithEvents lblAdrBS0 As System.Windows.Forms.Label
	Public WithEvents FraModop0 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmResteARentrer))
		Me.CmdVa0 = New System.Windows.Forms.Button()
		Me.CmdVa1 = New System.Windows.Forms.Button()
		Me.FraModop0 = New System.Windows.Forms.GroupBox()
		Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.LblTitre1 = New System.Windows.Forms.Label()
		Me.TxtAdrBS0 = New System.Windows.Forms.TextBox()
		Me.TxtAdrBS1 = New System.Windows.Forms.TextBox()
		Me.lblAdrBS0 = New System.Windows.Forms.Label()
		Me.LblTitre2 = New System.Windows.Forms.Label()
		Me.FraModop0.SuspendLayout()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CmdVa0
		'
		Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVa0.Location = New System.Drawing.Point(306, 405)
		Me.CmdVa0.Name = "CmdVa0"
		Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVa0.TabIndex = 18
		Me.CmdVa0.UseVisualStyleBackColor = False
		'
		'CmdVa1
		'
		Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVa1.Location = New System.Drawing.Point(442, 405)
		Me.CmdVa1.Name = "CmdVa1"
		Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVa1.TabIndex = 19
		Me.CmdVa1.UseVisualStyleBackColor = False
		'
		'FraModop0
		'
		Me.FraModop0.BackColor = System.Drawing.SystemColors.Control
		Me.FraModop0.Controls.Add(Me.C1FGPieces)
		Me.FraModop0.Controls.Add(Me.LblTitre1)
		Me.FraModop0.Controls.Add(Me.TxtAdrBS0)
		Me.FraModop0.Controls.Add(Me.TxtAdrBS1)
		Me.FraModop0.Controls.Add(Me.lblAdrBS0)
		Me.FraModop0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraModop0.Location = New System.Drawing.Point(8, 8)
		Me.FraModop0.Name = "FraModop0"
		Me.FraModop0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraModop0.Size = New System.Drawing.Size(777, 332)
		Me.FraModop0.TabIndex = 3
		Me.FraModop0.TabStop = False
		'
		'C1FGPieces
		'
		Me.C1FGPieces.AutoResize = True
		Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
		Me.C1FGPieces.ExtendLastCol = True
		Me.C1FGPieces.Location = New System.Drawing.Point(4, 72)
		Me.C1FGPieces.Name = "C1FGPieces"
		Me.C1FGPieces.Rows.Count = 1
		Me.C1FGPieces.Rows.DefaultSize = 19
		Me.C1FGPieces.Size = New System.Drawing.Size(772, 252)
		Me.C1FGPieces.TabIndex = 91
		'
		'LblTitre1
		'
		Me.LblTitre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblTitre1.ForeColor = System.Drawing.Color.Red
		Me.LblTitre1.Location = New System.Drawing.Point(15, 54)
		Me.LblTitre1.Name = "LblTitre1"
		Me.LblTitre1.Size = New System.Drawing.Size(745, 17)
		Me.LblTitre1.TabIndex = 7
		Me.LblTitre1.Text = "Il reste des articles"
		Me.LblTitre1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TxtAdrBS0
		'
		Me.TxtAdrBS0.AcceptsReturn = True
		Me.TxtAdrBS0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS0.Enabled = False
		Me.TxtAdrBS0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS0.Location = New System.Drawing.Point(112, 16)
		Me.TxtAdrBS0.MaxLength = 50
		Me.TxtAdrBS0.Name = "TxtAdrBS0"
		Me.TxtAdrBS0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS0.Size = New System.Drawing.Size(185, 20)
		Me.TxtAdrBS0.TabIndex = 0
		Me.TxtAdrBS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'TxtAdrBS1
		'
		Me.TxtAdrBS1.AcceptsReturn = True
		Me.TxtAdrBS1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS1.Enabled = False
		Me.TxtAdrBS1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS1.Location = New System.Drawing.Point(304, 16)
		Me.TxtAdrBS1.MaxLength = 255
		Me.TxtAdrBS1.Name = "TxtAdrBS1"
		Me.TxtAdrBS1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS1.Size = New System.Drawing.Size(457, 20)
		Me.TxtAdrBS1.TabIndex = 1
		'
		'lblAdrBS0
		'
		Me.lblAdrBS0.BackColor = System.Drawing.Color.Transparent
		Me.lblAdrBS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAdrBS0.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdrBS0.ForeColor = System.Drawing.Color.Black
		Me.lblAdrBS0.Location = New System.Drawing.Point(8, 16)
		Me.lblAdrBS0.Name = "lblAdrBS0"
		Me.lblAdrBS0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdrBS0.Size = New System.Drawing.Size(97, 17)
		Me.lblAdrBS0.TabIndex = 5
		Me.lblAdrBS0.Text = "Label1"
		Me.lblAdrBS0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblTitre2
		'
		Me.LblTitre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblTitre2.ForeColor = System.Drawing.Color.Red
		Me.LblTitre2.Location = New System.Drawing.Point(24, 361)
		Me.LblTitre2.Name = "LblTitre2"
		Me.LblTitre2.Size = New System.Drawing.Size(745, 17)
		Me.LblTitre2.TabIndex = 20
		Me.LblTitre2.Text = "Confirmez vous"
		Me.LblTitre2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'FrmResteARentrer
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(790, 449)
		Me.ControlBox = False
		Me.Controls.Add(Me.LblTitre2)
		Me.Controls.Add(Me.CmdVa0)
		Me.Controls.Add(Me.CmdVa1)
		Me.Controls.Add(Me.FraModop0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmResteARentrer"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraModop0.ResumeLayout(False)
		Me.FraModop0.PerformLayout()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents LblTitre1 As Label
	Friend WithEvents LblTitre2 As Label
	Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
End Class
