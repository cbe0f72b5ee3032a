''' <summary>
''' Collects two entries from lists filled from the etats table, plus a date that defaults to today.
''' Prechargement must run before the form is shown. Each button sets RetourValide and a
''' DialogResult, then hides the form without closing it. The date box passes its change,
''' double-click and leave events to the shared date-field helpers.
''' </summary>
Friend Class FrmRetourLignePret
	Inherits System.Windows.Forms.Form


	Private Sub CboEtatAvant_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboEtatAvant.SelectedIndexChanged
		' Index 1 acts as a trigger: it opens FrmDElem, then reloads this list so edits made there
		' appear.
		If CboEtatAvant.SelectedIndex = 1 Then
			NumDElem = 0
			Dim f As FrmDElem
			f = New FrmDElem
			f.ShowDialog()
			f.Dispose()
            RemplirCbo("etats", "id_etat", "", CboEtatAvant, True, False, True)
			' Setting index 0 raises this handler again, but 0 fails the test above, so the dialog
			' does not reopen.
			CboEtatAvant.SelectedIndex = 0
		End If
	End Sub

	Private Sub CboEtatApres_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboEtatApres.SelectedIndexChanged
		If CboEtatApres.SelectedIndex = 1 Then
			NumDElem = 0
			Dim f As FrmDElem
			f = New FrmDElem
			f.ShowDialog()
			f.Dispose()
            RemplirCbo("etats", "id_etat", "", CboEtatApres, True, False, True)
            CboEtatApres.SelectedIndex = 0
		End If
	End Sub

	Public Sub Prechargement()
		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
		Me.Text = LireChaine(53)

		RemplirCbo("etats", "id_etat", "", CboEtatAvant, True, False, True)
		RemplirCbo("etats", "id_etat", "", CboEtatApres, True, False, True)
		' Index 0 is not 1, so these defaults do not open FrmDElem.
		CboEtatAvant.SelectedIndex = 0
		CboEtatApres.SelectedIndex = 0
		LblPieces0.Text = LireChaine(28)
		LblPieces1.Text = LireChaine(29)
		LblPieces4.Text = LireChaine(237)
		LblPieces5.Text = LireChaine(238)
		LblPieces6.Text = LireChaine(180)
		LblPieces7.Text = LireChaine(335)
		TxtPieces6.Text = AfficheDate(0, Today)

	End Sub

	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		' Only the date is checked before accepting. Any entry in the two lists is allowed.
		If Not IsDate(TxtPieces6.Text) Then
			Beep()
			Obj_Res_AlreTor.Message(26, "")
			Exit Sub
		End If
		RetourValide = True
		' Hiding instead of closing keeps the form and its entered values available once it is
		' dismissed. Mono re-enables the caller's windows only when a dialog ends with a result.
		DialogResult = DialogResult.OK
		Me.Hide()
	End Sub

	Private Sub TxtPieces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces6.TextChanged
		Call ChangeChampDate(eventSender)
	End Sub

	Private Sub TxtPieces_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces6.DoubleClick
		Call DoubleClicChampDate(eventSender)
	End Sub

	Private Sub TxtPieces_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces6.Leave
		Call QuitteChampDate(eventSender)
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		' The cancel path needs no date check, so it always succeeds.
		RetourValide = False
		' Mono re-enables the caller's windows only when a dialog ends with a result.
		DialogResult = DialogResult.Cancel
		Me.Hide()
	End Sub
End Class
