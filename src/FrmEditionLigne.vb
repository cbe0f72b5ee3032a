Option Strict Off
Option Explicit On
''' <summary>
''' One line of the label grid of FrmCBarres: TxtTaches26 to 33 are the grid's columns 0 to 7
''' (identifier, barcode, designation, copies, store, location, manufacturer's reference, state).
''' vgTypeChoixG 3 adds a line, 9 edits one, whose identifier and designation stay as they are.
''' OK hands the line back through RetourValide and hides the form; the caller reads its fields
''' and disposes it.
''' </summary>
Friend Class FrmEditionLigne

	Public Sub PreChargement()
		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)

		Me.Text = LireChaine(If(vgTypeChoixG = 3, 212, 213))
		LblTaches26.Text = LireChaine(28)
		LblTaches27.Text = LireChaine(121)
		LblTaches28.Text = LireChaine(29)
		LblTaches29.Text = LireChaine(350)
		LblTaches30.Text = LireChaine(36)
		LblTaches31.Text = LireChaine(91)
		LblTaches32.Text = LireChaine(35)
		LblTaches33.Text = LireChaine(33)

		TxtTaches26.ReadOnly = (vgTypeChoixG = 9)
		TxtTaches28.ReadOnly = (vgTypeChoixG = 9)
		RetourValide = False
	End Sub

	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		' The number of copies becomes a Short in the grid and in the print.
		If Not TesterNumerique_TxtBox(TxtTaches29) Then
			Obj_Res_AlreTor.Message(26, "")
			TxtTaches29.Focus()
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
