Option Strict Off

Public Class TestsEmprunteurs
	Inherits Essai

	''' <summary>Borrower TEM2 with loan TEMP2 and a movement of its piece TEMPC.</summary>
	Private Shared Sub Donnees()
		' Rows that refer to the piece, loan and borrower are deleted before them. TEM1 and TEM2B,
		' left by the add and rename tests, are cleared too.
		ExecuteSQL("delete from mvts_pieces where id_piece='TEMPC'")
		ExecuteSQL("delete from prets where num_pr='TEMP2'")
		ExecuteSQL("delete from pieces where id_piece='TEMPC'")
		ExecuteSQL("delete from emprunteurs where id_empr in ('TEM1','TEM2','TEM2B')")
		ExecuteSQL("insert into emprunteurs (id_empr,des_elem) values('TEM2','Atelier')")
		ExecuteSQL("insert into pieces (id_piece,des_piece) values('TEMPC','Perceuse')")
		ExecuteSQL("insert into prets (num_pr,id_empr,objet,dcrea_bs,ddprdem,drprdem,etat) values('TEMP2','TEM2','Chantier','2026-03-02','2026-03-02','2026-03-02',2)")
		' The movement belongs to loan TEMP2 and borrower TEM2, so the rename test can check that
		' its borrower column follows the new id.
		ExecuteSQL("insert into mvts_pieces values('TEMPC','Chantier','2026-03-02 09:00',0,'TEM2','TEMP2',1,null,null,null)")
	End Sub

	''' <summary>The borrowers screen with the row of IdEmpr current.</summary>
	Private Shared Function Ecran(ByVal IdEmpr As String) As FrmEmprunteurs
		Dim Frm As New FrmEmprunteurs
		Frm.Show()
		' FindRow looks for IdEmpr in column 0 from row 1, past the header, matching case.
		Frm.C1FGDesti.Row = Frm.C1FGDesti.FindRow(IdEmpr, 1, 0, True)
		Return Frm
	End Function

	<Fact>
	Public Sub UnEmprunteurAjouteEstEnregistreEtDevientCourant()
		Donnees()
		Using Frm As FrmEmprunteurs = Ecran("TEM2")
			Assert.Equal(LireChaine(28), Frm.C1FGDesti.Cols(0).Caption)
			Frm._TlbMenuElements_Button1.PerformClick()
			' The id and the accounting reference are typed with spaces and in lower case. The
			' checks below expect "TEM1" and "C9", so validation trims the id and puts it in upper
			' case.
			Frm.TxtEmpr0.Text = " tem1 "
			Frm.TxtEmpr1.Text = "Bureau d'études"
			Frm.TxtEmpr4.Text = " C9 "
			Frm.ChkUtilisable.Checked = False
			Frm.ChkIntExt.Checked = False
			Frm.CmdVA0.PerformClick()
			Assert.Empty(Res.Messages)
			' Unticked Utilisable is stored as 0, while unticked ChkIntExt is stored as 1. The
			' service stays null, which coalesce shows as the empty last field.
			Assert.Equal("Bureau d'études/C9/0/1/", Valeur("select des_elem || '/' || ref_compta || '/' || utilisable || '/' || int_ext || '/' || coalesce(id_service,'') from emprunteurs where id_empr='TEM1'"))
			Assert.Equal("TEM1", Frm.C1FGDesti(Frm.C1FGDesti.Row, 0))
			Assert.Equal("TEM1", vgIdElem)
			Assert.False(Frm.CmdVA0.Visible)
		End Using
	End Sub

	<Fact>
	Public Sub UnEmprunteurRenommeGardeSesPretsEtSesMouvements()
		Donnees()
		Using Frm As FrmEmprunteurs = Ecran("TEM2")
			' Button5 edits the current borrower, with its id preloaded in TxtEmpr0.
			Frm._TlbMenuElements_Button5.PerformClick()
			Assert.Equal("TEM2", Frm.TxtEmpr0.Text)
			Frm.TxtEmpr0.Text = "tem2b"
			Frm.CmdVA0.PerformClick()
			Assert.Empty(Res.Messages)
			' Renaming leaves no row under the old id, and loan TEMP2 and its movement now carry
			' TEM2B.
			Assert.Equal(0L, Valeur("select count(*) from emprunteurs where id_empr='TEM2'"))
			Assert.Equal("TEM2B", Valeur("select id_empr from prets where num_pr='TEMP2'"))
			Assert.Equal("TEM2B", Valeur("select element from mvts_pieces where numpr='TEMP2'"))
			Assert.Equal("TEM2B", Frm.C1FGDesti(Frm.C1FGDesti.Row, 0))
			Assert.Equal("TEMP2", Frm.C1FGPrets(1, 0))
		End Using
	End Sub

	<Fact>
	Public Sub UnEmprunteurNeSeSupprimePasTantQuIlADesPrets()
		Donnees()
		Using Frm As FrmEmprunteurs = Ecran("TEM2")
			Dim Lignes As Integer = Frm.C1FGDesti.Rows.Count
			Frm._TlbMenuElements_Button7.PerformClick()
			' Button7 refuses to delete a borrower that still has a loan: only message 25 is
			' shown, the row stays and the grid keeps its row count.
			Assert.Equal(New Short() {25}, Res.Messages.ToArray())
			Assert.Equal(1L, Valeur("select count(*) from emprunteurs where id_empr='TEM2'"))
			Assert.Equal(Lignes, Frm.C1FGDesti.Rows.Count)

			' The movement goes first, then the loan, so that the second Button7 click finds
			' nothing holding the borrower.
			ExecuteSQL("delete from mvts_pieces where numpr='TEMP2'")
			ExecuteSQL("delete from prets where num_pr='TEMP2'")
			Frm._TlbMenuElements_Button7.PerformClick()
			Assert.Equal(0L, Valeur("select count(*) from emprunteurs where id_empr='TEM2'"))
			Assert.Equal(-1, Frm.C1FGDesti.FindRow("TEM2", 1, 0, True))
		End Using
	End Sub
End Class
