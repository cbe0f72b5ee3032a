Option Strict Off
Option Explicit On
''' <summary>
''' One label of model strModele, composed by ctlCB as the print composes it (iNatureDesCB 0:
''' the model's places of the elements; otherwise the borrower labels' fixed places), each text
''' element showing its own name and the bars a sample number.
''' </summary>
Friend Class FrmCBAperCodeBarres

	Public strModele As String
	Public iNatureDesCB As Integer

	Private Sub FrmCBAperCodeBarres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim DSModele As DataSet

		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Me.Text = LireChaine(9004) & " - " & strModele

		OuvrirDataSet("select * from mod_cb where id_modcb=@p0", DSModele, strModele)
		With DSModele.Tables(0).Rows(0)
			ctlCB.Codification = .Item(2)
			ctlCB.LargeurEtiquette = .Item(7)
			ctlCB.HauteurEtiquette = .Item(8)
			ctlCB.HauteurBarre = .Item(13)
			If iNatureDesCB = 0 Then
				ctlCB.VoirBarres = .Item(14)
				ctlCB.VoirTxtCodifie = .Item(15)
				ctlCB.VoirIdentifiant = .Item(16)
				ctlCB.VoirDesignation = .Item(17)
				ctlCB.VoirRefFabriquant = .Item(18)
				ctlCB.VoirAdresse = .Item(19)
			Else
				ctlCB.VoirBarres = 2
				ctlCB.VoirTxtCodifie = 0
				ctlCB.VoirIdentifiant = 1
				ctlCB.VoirDesignation = 3
				ctlCB.VoirRefFabriquant = 0
				ctlCB.VoirAdresse = 0
			End If
		End With
		DSModele.Dispose()

		ctlCB.ChaineACodifier = "123456789012"
		ctlCB.Identifiant = LireChaine(28)
		ctlCB.Designation = LireChaine(29)
		ctlCB.Adresse = LireChaine(36) & " - " & LireChaine(91)
		ctlCB.ReferenceFab = LireChaine(35)
		ctlCB.ComposerImpression()
	End Sub

	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Me.Close()
	End Sub
End Class
