Option Strict Off
Option Explicit On
''' <summary>The main window: its tool bar opens the program's screens.</summary>
Friend Class FrmAlretor
	Inherits System.Windows.Forms.Form

	Private Sub FrmAlretor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = Obj_Res_AlreTor.LireResIcone(10)
		' Each item at position i takes icon ico(Icones(i)) and caption str(Chaines(i)), so the
		' item at position 2 gets ico35 and str373.
		Obj_Res_AlreTor.InitToolStrip(TlbPrincipal, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Short() {84, 102, 35, 46, 18, 88, 27}, New Short() {201, 321, 373, 113, 69, 79, 22})
	End Sub

	Private Sub TlbPrincipal_Prets_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_Prets.Click
		' Each click makes a new modeless window, so several loan screens can be open at once.
		Dim PretsFrm As New FrmGestionPrets
		PretsFrm.Show()
	End Sub

	Private Sub TlbPrincipal_MvtsRapides_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_MvtsRapides.Click
		Dim MvtsFrm As New FrmMvtsRapides
		MvtsFrm.Show()
	End Sub

	Private Sub TlbPrincipal_Planning_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_Planning.Click
		Dim PlanningFrm As New frmPlanning
		' The date range is written after Prechargement, so the window opens showing it.
		PlanningFrm.Prechargement()
		DoubleClicPlageDate(PlanningFrm.TxtDate0, PlanningFrm.TxtDate1)
		PlanningFrm.Show()
	End Sub

	Private Sub TlbPrincipal_Pieces_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_Pieces.Click
		Dim PiecesFrm As New FrmPieces
		PiecesFrm.Show()
	End Sub

	Private Sub TlbPrincipal_Emprunteurs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_Emprunteurs.Click
		Dim EmprunteursFrm As New FrmEmprunteurs
		EmprunteursFrm.Show()
	End Sub

	Private Sub TlbPrincipal_Parametres_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_Parametres.Click
		' The settings screen is modal: the main window waits until it closes.
		Dim MonForm As New FrmParametres()
		MonForm.ShowDialog()
	End Sub

	Private Sub TlbPrincipal_Quitter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPrincipal_Quitter.Click
		' Closing the main window ends Application.Run in Main, which then closes vgConnexion.
		Me.Close()
	End Sub
End Class
