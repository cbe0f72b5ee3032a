Option Strict Off

''' <summary>A loan's header in FrmCreaPret, its borrower picked in FrmRechEmpr, and its pieces in FrmSortiePiecesPret.</summary>
Public Class TestsCreaPret
	Inherits Essai

	''' <summary>Borrowers T7C1, T7C3 (usable) and T7C2 (not); pieces T7CA..T7CD in store.</summary>
	Public Sub New()
		' Every test starts from the same rows, so rows left by an earlier run are removed first;
		' the pieces are passed once, with T7C1, because Effacer deletes them whatever loan they
		' are on.
		Effacer({"T7CA", "T7CB", "T7CC", "T7CD"}, "T7C1")
		Effacer({}, "T7C2")
		Effacer({}, "T7C3")
		For Each Id As String In {"T7C1", "T7C2", "T7C3"}
			AjouterEmprunteur(Id)
		Next
		' T7C2 is made unusable so that the searches can be checked to hide or show it according
		' to vgInutilisableOK.
		ExecuteSQL("update emprunteurs set utilisable=0 where id_empr='T7C2'")
		For Each Id As String In {"T7CA", "T7CB", "T7CC", "T7CD"}
			AjouterPiece(Id, 0)
		Next
		' Cleared so that a test sees only the borrower the forms write into it.
		vgIdElem = ""
	End Sub

	<Fact>
	Public Sub FrmCreaPretCreeLePretDeLEmprunteurChoisi()
		' vgActionPret 0 opens the form on a new loan; the number the form shows in TxtMoDop0 is
		' the num_pr checked at the end.
		vgActionPret = 0
		Using Frm As New FrmCreaPret
			Frm.Show()
			Dim Num As String = Frm.TxtMoDop0.Text
			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(4))
			Frm.TxtMoDop3.Text = "Tournage"
			' No borrower, then a return before the start: refused.
			Frm.CmdVa0.PerformClick()
			' Leaving the borrower field for TxtMoDop3 is what brings the typed borrower into
			' vgIdElem, as the next assertion checks.
			Frm.TextDropList_Empr.Focus()
			Frm.TextDropList_Empr.Text = "T7C3"
			Frm.TxtMoDop3.Focus()
			Assert.Equal("T7C3", vgIdElem)
			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(-1))
			Frm.CmdVa0.PerformClick()
			' Each of the two refusals, first with no borrower and then with a return before the
			' start, gives message 26, and no loan is written.
			Assert.Equal(New Short() {26, 26}, Res.Messages.ToArray())
			Assert.Equal(0L, Valeur("select count(*) from prets where id_empr='T7C3'"))

			' With a return four days ahead the loan is written with today as its planned start
			' and state 0.
			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(4))
			Frm.CmdVa0.PerformClick()
			Assert.True(RetourValide)
			Assert.Equal(Num & "|T7C3|Tournage|" & Today.ToString("yyyy-MM-dd") & "|" & Today.AddDays(4).ToString("yyyy-MM-dd") & "|0",
						 Valeur("select concat_ws('|',num_pr,id_empr,objet,ddprdem,drprdem,etat) from prets where id_empr='T7C3'"))
		End Using
	End Sub

	Private Function Rechercher() As FrmRechEmpr
		' SelGrEquip is set before the form is built, and PreChargement runs before Show.
		SelGrEquip = 0
		Dim Frm As New FrmRechEmpr
		Frm.PreChargement()
		Frm.Show()
		Return Frm
	End Function

	<Fact>
	Public Sub FrmRechEmprDonneLEmprunteurUtilisable()
		vgInutilisableOK = False
		Using Frm As FrmRechEmpr = Rechercher()
			' FindRow gives -1 when no row matches, so with vgInutilisableOK False the unusable
			' T7C2 is not in the grid.
			Assert.Equal(-1, Frm.C1FGDesti.FindRow("T7C2", 1, 0, False))
			Frm.C1FGDesti.Row = Frm.C1FGDesti.FindRow("T7C3", 1, 0, False)
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
			Assert.Equal("T7C3", vgIdElem)
			Assert.False(Frm.Visible)
		End Using
		vgInutilisableOK = True
		Using Frm As FrmRechEmpr = Rechercher()
			' With vgInutilisableOK True, T7C2 is found on a row below the headings' row 0.
			Assert.True(Frm.C1FGDesti.FindRow("T7C2", 1, 0, False) > 0)
		End Using
		' The plain borrower search lists every borrower and gives vgIdElem_Info alone.
		vgInutilisableOK = False
		' FrmChercheEmprunteur lists T7C2 even with vgInutilisableOK False and writes its choice
		' into vgIdElem_Info alone, leaving T7C3 from the search above in vgIdElem.
		Using Frm As New FrmChercheEmprunteur
			Frm.Show()
			Frm.C1FGDesti.Row = Frm.C1FGDesti.FindRow("T7C2", 1, 0, False)
			Frm.CmdVA0.PerformClick()
			Assert.Equal("T7C2", vgIdElem_Info)
			Assert.Equal("T7C3", vgIdElem)
		End Using
	End Sub

	<Fact>
	Public Sub ModifierLePretRecrireLesDatesDesLignes()
		AjouterPret("T7CL", "T7C1", Nothing, 0, Today, Today.AddDays(1), Today.AddDays(3))
		AjouterLigne("T7CL", 1, "T7CA", 0, Today.AddDays(1), Today.AddDays(3))
		AjouterLigne("T7CL", 2, "T7CB", 0, Today.AddDays(1), Today.AddDays(3))
		' vgActionPret 2, with vgNumPret and vgIdElem, opens the existing loan T7CL; its lines
		' still carry the old dates, day 1 to day 3.
		vgActionPret = 2
		vgNumPret = "T7CL"
		vgIdElem = "T7C1"
		Using Frm As New FrmCreaPret
			Frm.Show()
			Assert.Equal("T7C1", Frm.TextDropList_Empr.Text)
			Frm.TxtDate2.Text = AfficheDate(0, Today.AddDays(2))
			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(6))
			Frm.CmdVa0.PerformClick()
		End Using
		Dim Dates As String = Today.AddDays(2).ToString("yyyy-MM-dd") & "|" & Today.AddDays(6).ToString("yyyy-MM-dd")
		Assert.Equal(Dates, Valeur("select concat_ws('|',ddprdem,drprdem) from prets where num_pr='T7CL'"))
		' Both lines must take the header's new dates, day 2 to day 6.
		Assert.Equal(2L, Valeur("select count(*) from lignes_prets where num_pr='T7CL' and concat_ws('|',dd_pr_dem,dr_pr_dem)='" & Dates & "'"))
	End Sub
	''' <summary>FrmSortiePiecesPret on loan T7CS of T7C1, planned from Depart for five days.</summary>
	Private Function Sortie(ByVal Depart As Date) As FrmSortiePiecesPret
		AjouterPret("T7CS", "T7C1", Nothing, 0, Today, Depart, Depart.AddDays(5))
		vgNumPret = "T7CS"
		vgIdElem = "T7C1"
		Dim Frm As New FrmSortiePiecesPret
		Frm.Show()
		Return Frm
	End Function

	''' <summary>Selects the piece in the upper grid and clicks the add button.</summary>
	Private Shared Sub Ajouter(ByVal Frm As FrmSortiePiecesPret, ByVal Piece As String)
		Frm.C1FGGene.Row = Frm.C1FGGene.FindRow(Piece, 1, 0, False)
		Frm.__TlbFonctions_1_Button1.PerformClick()
	End Sub

	Private Shared Function Lignes() As String
		' One item a line, in line order, as piece:state:actual start; concat_ws skips the null
		' start of a planned line, which reads e.g. T7CA:0.
		Return AfficheStr(Valeur("select string_agg(concat_ws(':',id_piece,etat,dd_pr_reel),' ' order by nl_pr) from lignes_prets where num_pr='T7CS'"))
	End Function

	<Fact>
	Public Sub SortieImmediateSortLaPieceLibreEtPrevoitLaPieceDejaSortie()
		' T7CB is marked out, so it cannot leave again now.
		ExecuteSQL("update pieces set etatsys=1 where id_piece='T7CB'")
		Using Frm As FrmSortiePiecesPret = Sortie(Today)
			' A loan starting today opens with the take-out box ticked.
			Assert.True(Frm.ChkSortir.Checked)
			Ajouter(Frm, "T7CA")
			Assert.Equal(LireChaine(107), Frm.C1FGGene(Frm.C1FGGene.FindRow("T7CA", 1, 0, False), 1))
			Ajouter(Frm, "T7CB")
			' The piece already out gives message 104, yet it is still added as a planned line:
			' the grid holds its heading row and two lines.
			Assert.Equal(New Short() {104}, Res.Messages.ToArray())
			Assert.Equal(3, Frm.C1FGSorties.Rows.Count)
		End Using
		Assert.Equal("T7CA:1:" & Today.ToString("yyyy-MM-dd") & " T7CB:0", Lignes())
		Assert.Equal(1S, Valeur("select etatsys from pieces where id_piece='T7CA'"))
		Assert.Equal("T7C1|1|BON", Valeur("select concat_ws('|',element,typemvt,idetat) from mvts_pieces where id_piece='T7CA' and numpr='T7CS'"))
		' Taking T7CA out sets its etatsys to 1, writes a type 1 movement for the borrower, and
		' brings the loan's state to 1.
		Assert.Equal(1S, LireEtatPret("T7CS"))
	End Sub

	<Fact>
	Public Sub PretPrevuNAjouteQueLesPiecesLibresSurLaPeriode()
		' T7CB is booked from day 12 to 14, inside T7CS's days 10 to 15, so only T7CA can be
		' added.
		AjouterPret("T7CO", "T7C3", Nothing, 0, Today, Today.AddDays(12), Today.AddDays(14))
		AjouterLigne("T7CO", 1, "T7CB", 0, Today.AddDays(12), Today.AddDays(14))
		Using Frm As FrmSortiePiecesPret = Sortie(Today.AddDays(10))
			Assert.False(Frm.ChkSortir.Checked)
			Ajouter(Frm, "T7CA")
			Ajouter(Frm, "T7CB")
		End Using
		Assert.Equal("T7CA:0", Lignes())
		' A planned line takes the loan's planned start, day 10, while the piece stays in store
		' and the loan stays in state 0.
		Assert.Equal(Today.AddDays(10).ToString("yyyy-MM-dd"), Valeur("select dd_pr_dem::text from lignes_prets where num_pr='T7CS'"))
		Assert.Equal(0S, Valeur("select etatsys from pieces where id_piece='T7CA'"))
		Assert.Equal(0S, LireEtatPret("T7CS"))
	End Sub

	<Fact>
	Public Sub AjoutRefuseLaPieceDejaSurLePretEtLaPieceNonEmpruntableSansAccord()
		ExecuteSQL("update pieces set id_etat='HS' where id_piece='T7CC'")
		' The second T7CA is refused as already on the loan; T7CC in state HS is refused while the
		' question is answered no, then added once it is answered yes.
		Res.Reponse = False
		Using Frm As FrmSortiePiecesPret = Sortie(Today.AddDays(10))
			Ajouter(Frm, "T7CA")
			Ajouter(Frm, "T7CA")
			Ajouter(Frm, "T7CC")
			Res.Reponse = True
			Ajouter(Frm, "T7CC")
		End Using
		Assert.Equal("T7CA:0 T7CC:0", Lignes())
	End Sub

	<Fact>
	Public Sub SupprimerUneLigneNeSupprimeQuUneLignePrevue()
		Using Frm As FrmSortiePiecesPret = Sortie(Today)
			Ajouter(Frm, "T7CA")
			' Unticking the box makes T7CB a planned line.
			Frm.ChkSortir.Checked = False
			Ajouter(Frm, "T7CB")
			' The line out stays, with its message.
			Frm.C1FGSorties.Row = 1
			' Row 1 is T7CA, already out: the delete gives message 307 and keeps it, while row 2,
			' the planned T7CB, is removed, leaving the heading and one line.
			Frm.__TlbFonctions_0_Button3.PerformClick()
			Assert.Equal(New Short() {307}, Res.Messages.ToArray())
			Frm.C1FGSorties.Row = 2
			Frm.__TlbFonctions_0_Button3.PerformClick()
			Assert.Equal(2, Frm.C1FGSorties.Rows.Count)
		End Using
		Assert.Equal("T7CA:1:" & Today.ToString("yyyy-MM-dd"), Lignes())
		' The line out remains, so the loan stays in state 1.
		Assert.Equal(1S, LireEtatPret("T7CS"))
	End Sub
End Class
