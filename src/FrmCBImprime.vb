Option Strict Off
Option Explicit On
''' <summary>
''' Before printing the labels of model strModele: TxtVNum takes how many labels of the sheet are
''' already used (counted row by row from the top left), from 0 to one less than a sheet holds.
''' OK sets RetourValide and hides the form; the caller reads TxtVNum and disposes it.
''' </summary>
Friend Class FrmCBImprime

	Public strModele As String
	Dim NbParFeuille As Integer

	Private Sub FrmCBImprime_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim DSModele As DataSet

		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)

		OuvrirDataSet("select nb_col_etiq*nb_lign_etiq from mod_cb where id_modcb=@p0", DSModele, strModele)
		NbParFeuille = DSModele.Tables(0).Rows(0).Item(0)
		DSModele.Dispose()

		Me.Text = LireChaine(21)
		LblModele.Text = LireChaine(349)
		TxtModele.Text = strModele
		LblVNum.Text = LireChaine(9000) & " (0 - " & (NbParFeuille - 1) & ")"
		TxtVNum.Text = "0"
		RetourValide = False
	End Sub

	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim NbUtilisees As Integer
		If Not Integer.TryParse(TxtVNum.Text, NbUtilisees) OrElse NbUtilisees < 0 OrElse NbUtilisees >= NbParFeuille Then
			Obj_Res_AlreTor.Message(26, "")
			TxtVNum.Focus()
			Exit Sub
		End If
		RetourValide = True
		' Mono re-enables the caller's windows only when a dialog ends with a result.
		DialogResult = DialogResult.OK
		Me.Hide()
	End Sub

	Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		' Mono re-enables the caller's windows only when a dialog ends with a result.
		DialogResult = DialogResult.Cancel
		Me.Hide()
	End Sub
End Class
