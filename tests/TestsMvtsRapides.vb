Option Strict Off

''' <summary>Quick movements (FrmMvtsRapides): several pieces out by barcode on one loan, and back by barcode.</summary>
Public Class TestsMvtsRapides
	Inherits Essai

	''' <summary>Borrower T8M1 and pieces T8MA..T8MC (barcodes CB8MA..CB8MC), in store or out.</summary>
	Private Sub Pieces(ByVal EtatSys As Short)
		Effacer({"T8MA", "T8MB", "T8MC"}, "T8M1")
		AjouterEmprunteur("T8M1")
		For Each Id As String In {"T8MA", "T8MB", "T8MC"}
			AjouterPiece(Id, EtatSys)
			ExecuteSQL("update pieces set cbarres=@p0 where id_piece=@p1", "CB" & Id.Substring(1), Id)
		Next
	End Sub

	<Fact>
	Public Sub LaSortieRapideFaitUnPretDAutantDeLignesQueDePieces()
		Pieces(0)
		Dim Num As String = CStr(Valeur("select inpret+1 from configuration"))
		Using Frm As New FrmMvtsRapides
			Frm.Show()
			Frm.chkAjout.Checked = False
			Frm.TxtSortie0.Focus()
			Frm.TxtSortie0.Text = "t8m1"
			Frm.TxtSortie2.Focus()
			Assert.True(Frm.CmdVA0.Enabled)
			' A repeated barcode is not added again, an unknown one is refused.
			For Each CB As String In {"CB8MA", "CB8MB", "CB8MA", "INCONNU", "CB8MC"}
				Frm.TxtSortie2.Text = CB
				Frm.cmdAjout.PerformClick()
			Next
			Assert.Equal(New Short() {106}, Res.Messages.ToArray())
			Assert.Equal(4, Frm.C1FGSorties.Rows.Count)
			' The same barcode typed in small letters and with spaces is the piece already listed.
			Frm.TxtSortie2.Text = " cb8mc "
			Frm.cmdAjout.PerformClick()
			Assert.Equal(4, Frm.C1FGSorties.Rows.Count)
			Assert.Equal(0L, Valeur("select count(*) from prets where id_empr='T8M1'"))
			' A line taken off the list, then listed again.
			Frm.C1FGSorties.Row = 3
			Frm._TlbFonctions_Button1.PerformClick()
			Assert.Equal(3, Frm.C1FGSorties.Rows.Count)
			Frm.TxtSortie2.Text = "CB8MC"
			Frm.cmdAjout.PerformClick()

			Frm.CmdVA0.PerformClick()
			Assert.Equal(New Short() {106}, Res.Messages.ToArray())
			Assert.True(Frm.IsDisposed)
		End Using
		Assert.Equal(Num & "|1", Valeur("select concat_ws('|',num_pr,etat) from prets where id_empr='T8M1'"))
		Assert.Equal("1:T8MA:1,2:T8MB:1,3:T8MC:1", Valeur("select string_agg(nl_pr||':'||id_piece||':'||etat,',' order by nl_pr) from lignes_prets where num_pr='" & Num & "'"))
		Assert.Equal(3L, Valeur("select count(*) from pieces p join mvts_pieces m on m.id_piece=p.id_piece where p.id_piece like 'T8M_' and etatsys=1 and typemvt=1 and numpr='" & Num & "'"))
		' A piece already out is refused.
		Using Frm As New FrmMvtsRapides
			Frm.Show()
			Frm.chkAjout.Checked = False
			Frm.TxtSortie2.Text = "CB8MA"
			Frm.cmdAjout.PerformClick()
			Assert.Equal(1, Frm.C1FGSorties.Rows.Count)
		End Using
		Assert.Equal(197S, Res.Messages(Res.Messages.Count - 1))
	End Sub

	<Fact>
	Public Sub LeRetourRapideFermeLesLignesEtLeDernierLePret()
		Pieces(1)
		AjouterPret("T8MR", "T8M1", Nothing, 1, Today.AddDays(-3), Today.AddDays(-3), Today.AddDays(2))
		AjouterLigne("T8MR", 1, "T8MA", 1, Today.AddDays(-3), Today.AddDays(2))
		AjouterLigne("T8MR", 2, "T8MB", 1, Today.AddDays(-3), Today.AddDays(2))
		AjouterLigne("T8MR", 3, "T8MC", 1, Today.AddDays(-3), Today.AddDays(2))
		ExecuteSQL("update pieces set etatsys=0 where id_piece='T8MC'")
		Using Frm As New FrmMvtsRapides
			Frm.Show()
			Frm.TabCMvt.SelectedIndex = 1
			Frm.chkAjout2.Checked = False
			Frm.chkFermer.Checked = False
			' A repeated barcode is not added again; an unknown one, or a piece not out, is refused.
			For Each CB As String In {"CB8MA", "cb8ma", "INCONNU", "CB8MC", "CB8MB"}
				Frm.TxtRetour0.Text = CB
				Frm.CmdPlus.PerformClick()
			Next
			Assert.Equal(New Short() {106, 326}, Res.Messages.ToArray())
			Assert.Equal(3, Frm.C1FGRetours.Rows.Count)
			Frm.CmdVA2.PerformClick()
			Assert.False(Frm.IsDisposed)
			Assert.Equal("1:2,2:2,3:1", Valeur("select string_agg(nl_pr||':'||etat,',' order by nl_pr) from lignes_prets where num_pr='T8MR'"))
			Assert.Equal(1S, Valeur("select etat from prets where num_pr='T8MR'"))
			Assert.Equal(2L, Valeur("select count(*) from mvts_pieces m join pieces p on p.id_piece=m.id_piece where numpr='T8MR' and typemvt=2 and etatsys=0"))

			ExecuteSQL("update pieces set etatsys=1 where id_piece='T8MC'")
			Frm.chkFermer.Checked = True
			Frm.TxtRetour0.Text = "CB8MC"
			Frm.CmdVA2.PerformClick()
			Assert.True(Frm.IsDisposed)
		End Using
		Assert.Equal(2S, Valeur("select etat from prets where num_pr='T8MR'"))
		Assert.Equal(3L, Valeur("select count(*) from lignes_prets where num_pr='T8MR' and etat=2 and dr_pr_reel=current_date"))
	End Sub
End Class
