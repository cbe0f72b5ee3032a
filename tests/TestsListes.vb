Option Strict Off

''' <summary>
''' Tests for FrmDElem and FrmCreerEmprunteur. Each one drives the form through its buttons, then
''' reads the database back with Valeur and checks the message numbers recorded in Res.Messages.
''' </summary>
Public Class TestsListes
	Inherits Essai

	<Fact>
	Public Sub FrmDElemAjouteRenommeEtSupprimeUnEtat()
		' The piece is cleared before the two states, so a row left over from an earlier run can't
		' keep TUSE in use when the test starts.
		ExecuteSQL("delete from pieces where id_piece='TDE1'")
		ExecuteSQL("delete from etats where id_etat in ('TNEUF','TUSE')")
		' NumDElem is shared state that the form reads when it opens, so it is set before New.
		' With 0, the queries below show the form editing the etats table.
		NumDElem = 0
		Using Frm As New FrmDElem
			Frm.Show()
			Frm._TlbDElem_Button1.PerformClick()
			' The key is typed in lower case with spaces. The TNEUF lookup after OK shows it is
			' stored trimmed and upper-cased.
			Frm.TxtDElem48.Text = " tneuf "
			Frm.TxtDElem47.Text = "Neuf"
			Frm.CmdVA0.PerformClick()
			Assert.Equal("Neuf", Valeur("select des_etat from etats where id_etat='TNEUF'"))
			Assert.Equal("TNEUF", Frm.LstDElem.SelectedItem)

			' Button3 followed by OK with a new key renames the state: TNEUF is gone and TUSE
			' keeps the description "Neuf".
			Frm._TlbDElem_Button3.PerformClick()
			Frm.TxtDElem48.Text = "TUSE"
			Frm.CmdVA0.PerformClick()
			Assert.Null(Valeur("select des_etat from etats where id_etat='TNEUF'"))
			Assert.Equal("Neuf", Valeur("select des_etat from etats where id_etat='TUSE'"))

			' A state that a piece holds stays.
			ExecuteSQL("insert into pieces values('TDE1',null,null,'TUSE',null,'Piece',null,null,null,0,null,0)")
			Frm._TlbDElem_Button5.PerformClick()
			Assert.Equal("Neuf", Valeur("select des_etat from etats where id_etat='TUSE'"))
			Assert.Equal(New Short() {73}, Res.Messages.ToArray())

			ExecuteSQL("delete from pieces where id_piece='TDE1'")
			Frm._TlbDElem_Button5.PerformClick()
			Assert.Null(Valeur("select des_etat from etats where id_etat='TUSE'"))
		End Using
	End Sub

	<Fact>
	Public Sub FrmCreerEmprunteurEnregistreEtRefuseUnDoublon()
		ExecuteSQL("delete from emprunteurs where id_empr='TEMPR1'")
		' Two passes use the same key. The first creates the borrower and the second must be
		' refused, so the description stays "Emprunteur 1" and only message 26 is recorded.
		For i As Integer = 1 To 2
			Using Frm As New FrmCreerEmprunteur
				Frm.Show()
				Frm.TxtEmpr0.Text = " tempr1 "
				Frm.TxtEmpr1.Text = "Emprunteur " & i
				Frm.CmdVA0.PerformClick()
			End Using
		Next
		Assert.Equal("Emprunteur 1", Valeur("select des_elem from emprunteurs where id_empr='TEMPR1'"))
		Assert.Equal(New Short() {26}, Res.Messages.ToArray())
		' vgIdElem is left holding the key in its stored form, trimmed and upper-cased.
		Assert.Equal("TEMPR1", vgIdElem)
	End Sub
End Class
