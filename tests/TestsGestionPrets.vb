Option Strict Off

''' <summary>The loans screen (FrmGestionPrets): its list, filters and tool bar jobs.</summary>
Public Class TestsGestionPrets
	Inherits Essai

	''' <summary>
	''' Every loan date is an offset from J, 1 January 2021, so the loans fall inside the January
	''' 2021 window that Ecran filters on.
	''' </summary>
	Private Shared ReadOnly J As New Date(2021, 1, 1)

	''' <summary>Borrowers T8G1 (department T8GS) and T8G2, pieces T8GA..T8GD in store, no loans.</summary>
	Public Sub New()
		' xUnit builds a new instance for each test, so each test starts from these borrowers and
		' pieces with no loans.
		Effacer({"T8GA", "T8GB", "T8GC", "T8GD"}, "T8G1")
		Effacer({}, "T8G2")
		' "on conflict do nothing" lets each test insert the shared department and project again
		' without failing when the rows are already there.
		ExecuteSQL("insert into services values('T8GS','Service',null) on conflict do nothing")
		ExecuteSQL("insert into projets values('T8GP','Projet',1) on conflict do nothing")
		AjouterEmprunteur("T8G1")
		AjouterEmprunteur("T8G2")
		ExecuteSQL("update emprunteurs set id_service='T8GS' where id_empr='T8G1'")
		For Each Id As String In {"T8GA", "T8GB", "T8GC", "T8GD"}
			AjouterPiece(Id, 0)
		Next
		If ObjImpression Is Nothing Then ObjImpression = New ClsImpression
	End Sub

	''' <summary>The screen on the loans created in January 2021 (closed ones too if Soldes), with the ticked loans.</summary>
	Private Function Ecran(ByVal Soldes As Boolean, ByVal ParamArray Coches() As String) As FrmGestionPrets
		Dim Frm As New FrmGestionPrets
		Frm.Show()
		Frm.ChkEtat3.Checked = Soldes
		' The dates are typed between a focus on TxtDate0 and a focus on the grid. The tests rely
		' on that focus change, and not on the text alone, to reload the list.
		Frm.TxtDate0.Focus()
		Frm.TxtDate0.Text = "01/01/2021"
		Frm.TxtDate1.Text = "31/01/2021"
		Frm.C1FGPrets.Focus()
		For Each Num As String In Coches
			' The loan number is looked up in column 4, and column 0 holds the tick box that is
			' set to True.
			Frm.C1FGPrets(Frm.C1FGPrets.FindRow(Num, 1, 4, True), 0) = True
		Next
		Return Frm
	End Function

	''' <summary>
	''' Liste returns the loan numbers of column 4 in grid order, skipping header row 0, joined with
	''' commas. It gives an empty string when nothing is listed.
	''' </summary>
	Private Shared Function Liste(ByVal Frm As FrmGestionPrets) As String
		Dim Nums As New List(Of String)
		For i As Integer = 1 To Frm.C1FGPrets.Rows.Count - 1
			Nums.Add(Frm.C1FGPrets(i, 4))
		Next
		Return String.Join(",", Nums)
	End Function

	<Fact>
	Public Sub LaListeSuitLesFiltresEtMarqueLesRetards()
		AjouterPret("T8GL1", "T8G1", "T8GP", 0, J.AddDays(4), J.AddDays(5), J.AddDays(9))
		AjouterPret("T8GL2", "T8G2", Nothing, 1, J.AddDays(2), J.AddDays(2), J.AddDays(6))
		AjouterPret("T8GL3", "T8G2", Nothing, 3, J.AddDays(3), J.AddDays(3), J.AddDays(6))
		AjouterLigne("T8GL2", 1, "T8GA", 1, J.AddDays(2), J.AddDays(6))
		Using Frm As FrmGestionPrets = Ecran(False)
			' T8GL3 (state 3) is hidden while closed loans are off. Both lists follow the first
			' date: J+2, J+3, J+4.
			Assert.Equal("T8GL2,T8GL1", Liste(Frm))
			' Planned and not gone: its start in red; out and late: the whole row.
			Assert.Equal("PersoStyle", Frm.C1FGPrets.GetCellRange(2, 7, 2, 7).Style?.Name)
			Assert.Null(Frm.C1FGPrets.GetCellRange(2, 1, 2, 1).Style)
			Assert.Equal("PersoStyle", Frm.C1FGPrets.GetCellRange(1, 1, 1, 1).Style?.Name)
			' The lines panel opens on the first loan.
			Assert.True(Frm.FraDetail.Visible)
			Assert.Equal("T8GA", Frm.C1FGLignes(1, 1))

			Frm.ChkEtat3.Checked = True
			Frm.TxtDate0.Focus()
			Frm.C1FGPrets.Focus()
			Assert.Equal("T8GL2,T8GL3,T8GL1", Liste(Frm))
			Frm.CboService.SelectedIndex = Frm.CboService.FindStringExact("T8GS")
			Assert.Equal("T8GL1", Liste(Frm))
			' The service filter is reset to entry 0 before the project is chosen, so the two
			' filters are checked separately.
			Frm.CboService.SelectedIndex = 0
			Frm.CboProjet.SelectedIndex = Frm.CboProjet.FindStringExact("T8GP")
			Assert.Equal("T8GL1", Liste(Frm))

			Frm.TlbPrets_Button17.PerformClick()
			' Button17 closes and disposes the screen, before Using disposes it again.
			Assert.True(Frm.IsDisposed)
		End Using
	End Sub

	<Fact>
	Public Sub SupprimerEstRefuseDesQuUneLigneEstSortie()
		AjouterPret("T8GS1", "T8G1", Nothing, 1, J, J, J.AddDays(5))
		AjouterLigne("T8GS1", 1, "T8GA", 1, J, J.AddDays(5))
		AjouterPret("T8GS2", "T8G1", Nothing, 0, J, J.AddDays(1), J.AddDays(5))
		AjouterLigne("T8GS2", 1, "T8GB", 0, J.AddDays(1), J.AddDays(5))
		Using Frm As FrmGestionPrets = Ecran(False, "T8GS1", "T8GS2")
			Frm.TlbPrets_Button5.PerformClick()
			' Only T8GS1, whose line is out (state 1), is refused, with message 189. T8GS2 is
			' deleted with its lines and leaves the list.
			Assert.Equal(New Short() {189}, Res.Messages.ToArray())
			Assert.Equal("T8GS1", Liste(Frm))
		End Using
		Assert.Equal(0L, Valeur("select count(*) from lignes_prets where num_pr='T8GS2'"))
		Assert.Equal(1L, Valeur("select count(*) from lignes_prets where num_pr='T8GS1'"))
	End Sub

	<Fact>
	Public Sub ToutSortirSortLesLignesPrevuesDisponibles()
		' The start dates are today, so the lines are due to go out now.
		AjouterPret("T8GT1", "T8G1", Nothing, 0, J, Today, Today.AddDays(5))
		AjouterLigne("T8GT1", 1, "T8GA", 0, Today, Today.AddDays(5))
		AjouterLigne("T8GT1", 2, "T8GB", 0, Today, Today.AddDays(5))
		AjouterLigne("T8GT1", 3, "T8GC", 0, Today, Today.AddDays(5))
		' T8GC is already marked etatsys=1, so its line is not available and stays at state 0.
		ExecuteSQL("update pieces set etatsys=1 where id_piece='T8GC'")
		ExecuteSQL("update lignes_prets set comdep=null,id_etat=null where num_pr='T8GT1' and nl_pr=2")
		Using Frm As FrmGestionPrets = Ecran(False)
			Frm.TlbPrets_Button7.PerformClick()
			Assert.Equal(LireChaine(159), Frm.C1FGLignes(1, 3))
		End Using
		Assert.Equal(New Short() {340}, Res.Messages.ToArray())
		Assert.Equal(1S, Valeur("select etat from prets where num_pr='T8GT1'"))
		' The filter keeps only lines still waiting or gone out today, so only this test's rows
		' are counted.
		Assert.Equal("1:1,2:1,3:0", Valeur("select string_agg(nl_pr||':'||etat,',' order by nl_pr) from lignes_prets where num_pr='T8GT1' and (etat=0 or dd_pr_reel=current_date)"))
		Assert.Equal(2L, Valeur("select count(*) from mvts_pieces m join pieces p on p.id_piece=m.id_piece where numpr='T8GT1' and typemvt=1 and etatsys=1 and element='T8G1'"))
		' Each movement takes its own line's state and comment.
		Assert.Equal("T8GA:BON:départ,T8GB::", Valeur("select string_agg(concat_ws(':',id_piece,coalesce(idetat,''),coalesce(remavant,'')),',' order by id_piece) from mvts_pieces where numpr='T8GT1'"))
	End Sub

	<Fact>
	Public Sub SolderFermeLesPretsCochesEtListeLesPiecesDehors()
		AjouterPret("T8GO1", "T8G1", Nothing, 2, J, J, J.AddDays(5))
		AjouterLigne("T8GO1", 1, "T8GA", 2, J, J.AddDays(5))
		AjouterPret("T8GO2", "T8G2", Nothing, 0, J, J.AddDays(1), J.AddDays(5))
		Using Frm As FrmGestionPrets = Ecran(False, "T8GO1", "T8GO2")
			' Button13 closes both ticked loans: T8GO1 in state 2 with a line and T8GO2 in state 0
			' without one. Both end in state 3, and so does T8GO1's line.
			Frm.TlbPrets_Button13.PerformClick()
			Assert.Equal("3,3", Valeur("select string_agg(etat::text,',') from prets where num_pr in ('T8GO1','T8GO2')"))
			Assert.Equal(3S, Valeur("select etat from lignes_prets where num_pr='T8GO1'"))
		End Using
		' With pieces still out, SolderPret first shows them in FrmResteARentrer, which confirms.
		AjouterPret("T8GO3", "T8G1", Nothing, 1, J, J, J.AddDays(5))
		AjouterLigne("T8GO3", 1, "T8GB", 1, J, J.AddDays(5))
		AjouterLigne("T8GO3", 2, "T8GC", 2, J, J.AddDays(5))
		Using Frm As New FrmResteARentrer
			Frm.TxtAdrBS0.Text = "T8GO3"
			Frm.TxtAdrBS1.Text = "T8G1"
			Frm.Show()
			' Two rows means the header plus one piece: of T8GB (state 1) and T8GC (state 2), only
			' T8GB is listed as still to come back.
			Assert.Equal(2, Frm.C1FGPieces.Rows.Count)
			Assert.Equal("T8GB", Frm.C1FGPieces(1, 1))
			Frm.CmdVa0.PerformClick()
		End Using
		Assert.True(RetourValide)
	End Sub

	<Fact>
	Public Sub LePanneauDesLignesSeRechargeApresUnFiltreVideEtUneLigneModifiee()
		AjouterPret("T8GM1", "T8G1", Nothing, 1, J, J, J.AddDays(5))
		AjouterLigne("T8GM1", 1, "T8GA", 1, J, J.AddDays(5))
		Using Frm As FrmGestionPrets = Ecran(False)
			' A start date that lists nothing, then the loan listed again with its line.
			Frm.TxtDate0.Focus()
			Frm.TxtDate0.Text = "01/02/2021"
			Frm.C1FGPrets.Focus()
			' A single row is the header alone: the lines panel empties when the filter lists no
			' loan.
			Assert.Equal(1, Frm.C1FGLignes.Rows.Count)
			Frm.TxtDate0.Focus()
			Frm.TxtDate0.Text = "01/01/2021"
			Frm.C1FGPrets.Focus()
			Assert.Equal("T8GA", Frm.C1FGLignes(1, 1))

			' The line's dialog saves a new return date and a comment, which the panel shows.
			Frm.C1FGLignes.Row = 1
			' The line dialog is modal, so the click below returns only once it closes. A timer on
			' the dialog's message loop polls every 100 ms, fills the dialog and saves it. It
			' stops first so that it acts only once.
			Using Minuterie As New Timer With {.Interval = 100}
				AddHandler Minuterie.Tick,
					Sub()
						Dim Ligne As FrmCreaSortiePret = Application.OpenForms.OfType(Of FrmCreaSortiePret).FirstOrDefault()
						If Ligne Is Nothing OrElse Not Ligne.Visible Then Exit Sub
						Minuterie.Stop()
						Ligne.TxtDateRetDem.Text = "20/01/2021"
						Ligne.TxtAdrBS7.Text = "Rayure"
						Ligne._TlbFonctions_Button3.PerformClick()
					End Sub
				Minuterie.Start()
				Frm._TlbFonctions_Button1.PerformClick()
			End Using
			' Column 6 of the panel holds the requested return date and column 10 holds the
			' comment.
			Assert.Equal("20/01/2021", Frm.C1FGLignes(1, 6))
			Assert.Equal("Rayure", Frm.C1FGLignes(1, 10))
		End Using
	End Sub

	<Fact>
	Public Sub LePanneauDesLignesSeRechargeApresLaModificationDuPret()
		AjouterPret("T8GN1", "T8G1", Nothing, 0, J, J, J.AddDays(5))
		AjouterLigne("T8GN1", 1, "T8GA", 0, J, J.AddDays(5))
		Using Frm As FrmGestionPrets = Ecran(False)
			Assert.Equal("T8GA", Frm.C1FGLignes(1, 1))
			' The loan's header is left as it is, and its pieces' dialog deletes the line.
			Using Minuterie As New Timer With {.Interval = 100}
				AddHandler Minuterie.Tick,
					Sub()
						Dim Entete As FrmCreaPret = Application.OpenForms.OfType(Of FrmCreaPret).FirstOrDefault()
						Dim Pieces As FrmSortiePiecesPret = Application.OpenForms.OfType(Of FrmSortiePiecesPret).FirstOrDefault()
						' The loan header opens first and is confirmed unchanged. The timer keeps
						' polling until the pieces dialog is visible, then stops before acting on
						' it.
						If Entete IsNot Nothing AndAlso Entete.Visible Then
							Entete.CmdVa1.PerformClick()
						ElseIf Pieces IsNot Nothing AndAlso Pieces.Visible Then
							Minuterie.Stop()
							' Row 1 is made current so that the delete button acts on the loan's
							' only line.
							Pieces.C1FGSorties.Row = 1
							Pieces.__TlbFonctions_0_Button3.PerformClick()
							Pieces._TlbLignes_Button1.PerformClick()
						End If
					End Sub
				Minuterie.Start()
				Frm.TlbPrets_Button3.PerformClick()
			End Using
			Assert.Equal(0L, Valeur("select count(*) from lignes_prets where num_pr='T8GN1'"))
			Assert.Equal(1, Frm.C1FGLignes.Rows.Count)
		End Using
	End Sub

	<Fact>
	Public Sub ImprimerDuMenuDUnePieceDehorsImprimeCetteListe()
		AjouterPret("T8GR1", "T8G1", Nothing, 1, J, J, J.AddDays(5))
		AjouterLigne("T8GR1", 1, "T8GA", 1, J, J.AddDays(5))
		' vgC1FGPrGrid is cleared so that Assert.Same proves the menu item set it.
		vgC1FGPrGrid = Nothing
		Using Frm As New FrmResteARentrer
			Frm.TxtAdrBS0.Text = "T8GR1"
			Frm.Show()
			Frm.C1FGPieces.Row = 1
			ClicDroit(Frm.C1FGPieces)
			' Context menu item 1 hands over the grid and the form's title in vgC1FGPrGrid and
			' vgTitrePrGrid.
			Frm.ContextMenuStrip.Items(1).PerformClick()
			Assert.Same(Frm.C1FGPieces, vgC1FGPrGrid)
			Assert.Equal(Frm.Text, vgTitrePrGrid)
		End Using
	End Sub

	<Fact>
	Public Sub UnPretSoldeNeSeModifieNiNeSortNiNeRentreNiNeSeSolde()
		AjouterPret("T8GF1", "T8G1", Nothing, 3, J, J, J.AddDays(5))
		Using Frm As FrmGestionPrets = Ecran(True)
			' Ecran(True) lists the closed loan so that it can be made the current row.
			Frm.C1FGPrets.Row = Frm.C1FGPrets.FindRow("T8GF1", 1, 4, True)
			Frm.TlbPrets_Button3.PerformClick()
			Frm.TlbPrets_Button7.PerformClick()
			Frm.TlbPrets_Button9.PerformClick()
			Frm.TlbPrets_Button13.PerformClick()
		End Using
		' In click order, modifying and closing are refused with 181, and the two movement buttons
		' with 337.
		Assert.Equal(New Short() {181, 337, 337, 181}, Res.Messages.ToArray())
	End Sub

	<Fact>
	Public Sub ImprimerDonneLeBonDesPretsCoches()
		AjouterPret("T8GI1", "T8G1", Nothing, 1, J, J, J.AddDays(5))
		AjouterLigne("T8GI1", 1, "T8GA", 1, J, J.AddDays(5))
		AjouterPret("T8GI2", "T8G2", Nothing, 0, J, J, J.AddDays(5))
		' Depuis is set one second before the print, as a margin for the write-time check in
		' TextePDF.
		Dim Depuis As Date = Date.UtcNow.AddSeconds(-1)
		Using Frm As FrmGestionPrets = Ecran(False, "T8GI1", "T8GI2")
			Frm.C1FGPrets.Row = Frm.C1FGPrets.FindRow("T8GI1", 1, 4, True)
			Frm.TlbPrets_Button16.PerformClick()
		End Using
		' T8GI2 is the mark because only the ticked-loan filter names it. The check then shows
		' that the filter ORs both ticked loans, whichever row is current.
		Dim Texte As String = TestsImpression.TextePDF(Depuis, "T8GI2")
		Assert.Contains("({prets.num_pr} = ""T8GI1"") Or ({prets.num_pr} = ""T8GI2"")", Texte)
		Assert.Contains("Pièce T8GA", Texte)
	End Sub

	<Fact>
	Public Sub LePlanningSOuvreSurLesFiltresDeLEcran()
		Using Frm As FrmGestionPrets = Ecran(False)
			Frm.TlbPrets_Button15.PerformClick()
			' Single also checks that exactly one planning form is open.
			Dim Planning As frmPlanning = Application.OpenForms.OfType(Of frmPlanning).Single()
			Assert.Equal("01/01/2021", Planning.TxtDate0.Text)
			Assert.Equal("31/01/2021", Planning.TxtDate1.Text)
			Assert.False(Planning.ChkEtat3.Checked)
			' The planning form is not held by Using, so it is closed here.
			Planning.Close()
		End Using
	End Sub
End Class
