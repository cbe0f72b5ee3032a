Option Strict Off

''' <summary>
''' Tests for loan numbering, the availability checks, checkout inside a caller's transaction,
''' FrmCreaSortiePret and RemplirObjTextDropList.
''' </summary>
Public Class TestsPret
	Inherits Essai

	''' <summary>Borrowers T7E1, T7E3 (usable) and T7E2 (not), pieces T7P1..T7P4 in store, loan T7L1 planned from today with line 1 on T7P1.</summary>
	Public Sub New()
		' xUnit creates a new instance for each test, so this reset and the inserts below run
		' before every test. Deletes run from history to borrowers, the reverse of the inserts.
		ExecuteSQL("delete from mvts_pieces where id_piece like 'T7%'")
		ExecuteSQL("delete from lignes_prets where num_pr like 'T7%'")
		ExecuteSQL("delete from prets where num_pr like 'T7%'")
		ExecuteSQL("delete from pieces where id_piece like 'T7%'")
		ExecuteSQL("delete from emprunteurs where id_empr like 'T7%'")
		For i As Integer = 1 To 3
			' Positional insert. The third parameter is 0 only for T7E2, and
			' RemplirObjTextDropList's where utilisable=1 later leaves T7E2 out, which ties this
			' position to that column.
			ExecuteSQL("insert into emprunteurs values(@p0,null,@p1,null,@p2,null,null,null,null,null,0,0,null)", "T7E" & i, "Emprunteur " & i, If(i = 2, 0, 1))
		Next
		For i As Integer = 1 To 4
			ExecuteSQL("insert into pieces values(@p0,null,null,'BON',null,@p1,null,null,null,0,null,0)", "T7P" & i, "Piece " & i)
		Next
		Pret("T7L1", 0, Today, Today.AddDays(5))
		Ligne("T7L1", 1, "T7P1", 0, Today, Today.AddDays(5))
		' vgNumPret names the loan that the availability checks treat as their own.
		' DispoSurPeriode's test changes it and sets it back to T7L1.
		vgNumPret = "T7L1"
	End Sub

	Private Shared Sub Pret(ByVal Num As String, ByVal Etat As Short, ByVal Depart As Date, ByVal Retour As Date)
		' Positional insert with borrower fixed to T7E1. @p1 fills two columns with the departure
		' date, @p2 holds the return date and @p3 the loan state.
		ExecuteSQL("insert into prets values(@p0,null,'T7E1',null,null,@p1,@p1,@p2,0,@p3,0)", Num, Depart, Retour, Etat)
	End Sub

	Private Shared Sub Ligne(ByVal Num As String, ByVal NL As Integer, ByVal Piece As String, ByVal Etat As Short, ByVal Depart As Date, ByVal Retour As Date)
		' Positional insert of a line: @p3 is the line state, and @p4 and @p5 are the planned
		' departure and return.
		ExecuteSQL("insert into lignes_prets values(@p0,@p1,@p2,'BON',null,@p3,@p4,null,@p5,null,null,null)", Num, NL, Piece, Etat, Depart, Retour)
	End Sub

	<Fact>
	Public Sub ComposeNumAvanceLeCompteur()
		' Each call advances configuration.inpret and returns the new value. If inpret is 41,
		' Premier is 42, Second is 43 and inpret ends at 43.
		Dim Premier As String = ComposeNum()
		Dim Second As String = ComposeNum()
		Assert.Equal(CInt(Premier) + 1, CInt(Second))
		Assert.Equal(CInt(Second), CInt(Valeur("select inpret from configuration")))
	End Sub

	<Fact>
	Public Sub ControleDisponibiliteDonneSesTroisReponses()
		' The answers are 1 for a piece in store and free, -1 for one out (etatsys 1), and 0 for
		' etatsys -1, for an unknown id, and for a piece planned on another open loan.
		ExecuteSQL("update pieces set etatsys=1 where id_piece='T7P2'")
		ExecuteSQL("update pieces set etatsys=-1 where id_piece='T7P3'")
		' The shared dates vgDateDepMvt and vgDateRetMvt give the period both checks test against.
		vgDateDepMvt = Today
		vgDateRetMvt = Today.AddDays(5)
		Assert.Equal(1S, ControleDisponibilite("T7P1"))
		Assert.Equal(-1S, ControleDisponibilite("T7P2"))
		Assert.Equal(0S, ControleDisponibilite("T7P3"))
		Assert.Equal(0S, ControleDisponibilite("T7INCONNUE"))
		' In store, but planned on another open loan over the period.
		Pret("T7L2", 0, Today.AddDays(3), Today.AddDays(8))
		Ligne("T7L2", 1, "T7P4", 0, Today.AddDays(3), Today.AddDays(8))
		Assert.Equal(0S, ControleDisponibilite("T7P4"))
	End Sub

	<Fact>
	Public Sub DispoSurPeriodeCompteLesLignesDesAutresPretsOuverts()
		' T7L2 holds T7P4 from day 10 to day 20. A period from 15 to 25 overlaps it and gives 0,
		' from 21 to 25 gives 1, and from 0 to 9 gives 1.
		Pret("T7L2", 0, Today.AddDays(10), Today.AddDays(20))
		Ligne("T7L2", 1, "T7P4", 0, Today.AddDays(10), Today.AddDays(20))
		vgDateDepMvt = Today.AddDays(15)
		vgDateRetMvt = Today.AddDays(25)
		Assert.Equal(0S, DispoSurPeriode("T7P4"))
		vgDateDepMvt = Today.AddDays(21)
		Assert.Equal(1S, DispoSurPeriode("T7P4"))
		vgDateDepMvt = Today
		vgDateRetMvt = Today.AddDays(9)
		Assert.Equal(1S, DispoSurPeriode("T7P4"))
		' A line out holds the piece past its planned return while it is late.
		Pret("T7L3", 1, Today.AddDays(-10), Today.AddDays(-2))
		' The line is out (state 1) with its planned return two days ago and no actual return, yet
		' it still blocks the period starting today.
		ExecuteSQL("insert into lignes_prets values('T7L3',1,'T7P3','BON',null,1,@p0,@p0,@p1,null,null,null)", Today.AddDays(-10), Today.AddDays(-2))
		Assert.Equal(0S, DispoSurPeriode("T7P3"))
		' The loan's own lines and closed loans do not count.
		vgNumPret = "T7L3"
		Assert.Equal(1S, DispoSurPeriode("T7P3"))
		vgNumPret = "T7L1"
		ExecuteSQL("update prets set etat=3 where num_pr='T7L3'")
		Assert.Equal(1S, DispoSurPeriode("T7P3"))
	End Sub

	<Fact>
	Public Sub SortirPieceMagAdrSortDansLaTransactionDeLAppelant()
		' The caller opens vgTransaction and SortirPieceMagAdr writes inside it, so the rollback
		' undoes the piece state, the movement and the loan state together.
		vgTransaction = vgConnexion.BeginTransaction
		SortirPieceMagAdr("T7P1", Today, "T7E1", "BON", "Avec housse", "")
		Assert.Equal(1S, Valeur("select etatsys from pieces where id_piece='T7P1'"))
		Assert.Equal(1S, Valeur("select etat from prets where num_pr='T7L1'"))
		' concat_ws skips NULL arguments, so coalesce turns a NULL remapres into an empty field
		' and keeps the "||" in the expected text.
		Assert.Equal("T7E1|T7L1|1|BON|Avec housse||" & Today.ToString("yyyy-MM-dd"),
					 Valeur("select concat_ws('|',element,numpr,typemvt,idetat,remavant,coalesce(remapres,''),date_ev::date) from mvts_pieces where id_piece='T7P1'"))
		vgTransaction.Rollback()
		Assert.Equal(0S, Valeur("select etatsys from pieces where id_piece='T7P1'"))
		Assert.Equal(0L, Valeur("select count(*) from mvts_pieces where id_piece='T7P1'"))
		Assert.Equal(0S, LireEtatPret("T7L1"))
	End Sub

	Private Function Ouvrir() As FrmCreaSortiePret
		Dim Frm As New FrmCreaSortiePret
		Frm.TxtAdrBS0.Text = "T7L1"
		Frm.TxtAdrBS1.Text = "T7E1"
		Frm.TxtAdrBS2.Text = "T7P1"
		Frm.TxtAdrBS3.Text = "Piece 1"
		Frm.TxtAdrBS4.Text = "1"
		Frm.TxtDateDepDem.Text = AfficheDate(0, Today)
		Frm.TxtDateRetDem.Text = AfficheDate(0, Today.AddDays(5))
		Frm.Show()
		Return Frm
	End Function

	<Fact>
	Public Sub FrmCreaSortiePretSortLaLigne()
		' A piece already out is refused and nothing is written.
		ExecuteSQL("update pieces set etatsys=1 where id_piece='T7P1'")
		Using Frm As FrmCreaSortiePret = Ouvrir()
			Frm.TlbFonctions.Items(0).PerformClick()
			Assert.Equal(New Short() {197}, Res.Messages.ToArray())
			Assert.Equal(0S, Valeur("select etat from lignes_prets where num_pr='T7L1'"))
		End Using
		ExecuteSQL("update pieces set etatsys=0 where id_piece='T7P1'")
		Using Frm As FrmCreaSortiePret = Ouvrir()
			Frm.TxtAdrBS7.Text = "Avec housse"
			Frm.TlbFonctions.Items(0).PerformClick()
			Assert.True(RetourValide)
		End Using
		' A successful checkout sets line state 1, today's actual departure and the comment, puts
		' the piece out, sets the loan to state 1 and writes the comment into the checkout
		' movement.
		Assert.Equal("1|" & Today.ToString("yyyy-MM-dd") & "|Avec housse",
					 Valeur("select concat_ws('|',etat,dd_pr_reel,comdep) from lignes_prets where num_pr='T7L1' and nl_pr=1"))
		Assert.Equal(1S, Valeur("select etatsys from pieces where id_piece='T7P1'"))
		Assert.Equal(1S, LireEtatPret("T7L1"))
		Assert.Equal("Avec housse", Valeur("select remavant from mvts_pieces where id_piece='T7P1' and typemvt=1"))
	End Sub

	<Fact>
	Public Sub FrmCreaSortiePretEnregistreLesDates()
		Using Frm As FrmCreaSortiePret = Ouvrir()
			Frm.TxtDateRetDem.Text = AfficheDate(0, Today.AddDays(-1))
			' Items(2) saves the dates. A return before the departure gives message 26, and a
			' valid return then saves with RetourValide True.
			Frm.TlbFonctions.Items(2).PerformClick()
			Assert.Equal(New Short() {26}, Res.Messages.ToArray())
			Frm.TxtDateRetDem.Text = AfficheDate(0, Today.AddDays(9))
			Frm.TxtAdrBS7.Text = "Sans housse"
			Frm.TlbFonctions.Items(2).PerformClick()
			Assert.True(RetourValide)
		End Using
		Assert.Equal("0|" & Today.AddDays(9).ToString("yyyy-MM-dd") & "|Sans housse",
					 Valeur("select concat_ws('|',etat,dr_pr_dem,comdep) from lignes_prets where num_pr='T7L1' and nl_pr=1"))
	End Sub

	<Fact>
	Public Sub RemplirObjTextDropListRemplitLaListeDesEmprunteurs()
		Dim Liste As New TextDropList.TextDropList
		' The arguments are the list, its title string 317, the table, three columns with headers
		' joined by ";" and their widths, the column names, the where clause, the order column and
		' four flags.
		RemplirObjTextDropList(Liste, LireChaine(317), "emprunteurs", 3,
							   LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(115),
							   New Integer() {80, 180, 80},
							   "id_empr,des_elem,id_service", "where utilisable=1", "id_empr", True, False, False, False)
		Assert.Equal(LireChaine(317), Liste.Titre)
		' Row 0 is the empty row; the rows follow in id_empr order.
		Liste.Text = "T7E1"
		Dim Ligne As Integer = Liste.SelectedIndex
		Assert.True(Ligne > 0)
		' T7E2 is filtered out, so the row after T7E1 is T7E3.
		Liste.SelectedIndex = Ligne + 1
		Assert.Equal("T7E3", Liste.Text)
		Liste.SelectedIndex = 0
		Assert.Equal("", Liste.Text)
		' A borrower who is not usable is not listed.
		Liste.Text = "T7E2"
		' Text that is not in the list leaves SelectedIndex at -1.
		Assert.Equal(-1, Liste.SelectedIndex)
	End Sub
End Class
