<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAlretor
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents _TlbPrincipal_Prets As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPrincipal_MvtsRapides As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPrincipal_Planning As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPrincipal_Pieces As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPrincipal_Emprunteurs As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPrincipal_Parametres As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPrincipal_Quitter As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbPrincipal As System.Windows.Forms.ToolStrip
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TlbPrincipal = New System.Windows.Forms.ToolStrip()
		Me._TlbPrincipal_Prets = New System.Windows.Forms.ToolStripButton()
		Me._TlbPrincipal_MvtsRapides = New System.Windows.Forms.ToolStripButton()
		Me._TlbPrincipal_Planning = New System.Windows.Forms.ToolStripButton()
		Me._TlbPrincipal_Pieces = New System.Windows.Forms.ToolStripButton()
		Me._TlbPrincipal_Emprunteurs = New System.Windows.Forms.ToolStripButton()
		Me._TlbPrincipal_Parametres = New System.Windows.Forms.ToolStripButton()
		Me._TlbPrincipal_Quitter = New System.Windows.Forms.ToolStripButton()
		Me.TlbPrincipal.SuspendLayout()
		Me.SuspendLayout()
		'
		'TlbPrincipal
		'
		Me.TlbPrincipal.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPrincipal_Prets, Me._TlbPrincipal_MvtsRapides, Me._TlbPrincipal_Planning, Me._TlbPrincipal_Pieces, Me._TlbPrincipal_Emprunteurs, Me._TlbPrincipal_Parametres, Me._TlbPrincipal_Quitter})
		Me.TlbPrincipal.Location = New System.Drawing.Point(0, 0)
		Me.TlbPrincipal.Name = "TlbPrincipal"
		Me.TlbPrincipal.Size = New System.Drawing.Size(640, 54)
		Me.TlbPrincipal.TabIndex = 0
		'
		'_TlbPrincipal_Prets
		'
		Me._TlbPrincipal_Prets.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_Prets.Name = "_TlbPrincipal_Prets"
		Me._TlbPrincipal_Prets.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbPrincipal_MvtsRapides
		'
		Me._TlbPrincipal_MvtsRapides.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_MvtsRapides.Name = "_TlbPrincipal_MvtsRapides"
		Me._TlbPrincipal_MvtsRapides.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbPrincipal_Planning
		'
		Me._TlbPrincipal_Planning.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_Planning.Name = "_TlbPrincipal_Planning"
		Me._TlbPrincipal_Planning.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbPrincipal_Pieces
		'
		Me._TlbPrincipal_Pieces.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_Pieces.Name = "_TlbPrincipal_Pieces"
		Me._TlbPrincipal_Pieces.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbPrincipal_Emprunteurs
		'
		Me._TlbPrincipal_Emprunteurs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_Emprunteurs.Name = "_TlbPrincipal_Emprunteurs"
		Me._TlbPrincipal_Emprunteurs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbPrincipal_Parametres
		'
		Me._TlbPrincipal_Parametres.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_Parametres.Name = "_TlbPrincipal_Parametres"
		Me._TlbPrincipal_Parametres.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbPrincipal_Quitter
		'
		Me._TlbPrincipal_Quitter.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbPrincipal_Quitter.Name = "_TlbPrincipal_Quitter"
		Me._TlbPrincipal_Quitter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FrmAlretor
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(640, 120)
		Me.Controls.Add(Me.TlbPrincipal)
		Me.Name = "FrmAlretor"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Alretor"
		Me.TlbPrincipal.ResumeLayout(False)
		Me.TlbPrincipal.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
