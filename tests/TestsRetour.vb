Option Strict Off

''' <summary>Returning a loan's pieces through FrmRetourPret, and one line's return through FrmRetourLignePret.</summary>
Public Class TestsRetour
	Inherits Essai

	Private Sub PretSorti(ByVal Num As String, ByVal Pieces() As String)
		' Old pieces and the borrower are cleared first so the test can run again with the same
		' identifiers.
		Effacer(Pieces, "T4RE")
		AjouterEmprunteur("T4RE")
		AjouterPret(Num, "T4RE", Nothing, 1, Today.AddDays(-10), Today.AddDays(-5), Today.AddDays(-1))
		For i As Integer = 0 To Pieces.Length - 1
			AjouterPiece(Pieces(i), 1)
			' Lines are numbered from 1 in array order, so with a header row two pieces give three
			' grid rows.
			AjouterLigne(Num, i + 1, Pieces(i), 1, Today.AddDays(-5), Today.AddDays(-1))
		Next
		vgNumPret = Num
		vgIdElem = "T4RE"
	End Sub

	<Fact>
	Public Sub ToutRentrerRendLesPiecesEtRentreLePret()
		PretSorti("T4R1", {"T4RA", "T4RB"})
		Using Frm As New FrmRetourPret
			Frm.Show()
			Assert.Equal(3, Frm.C1FGLignes.Rows.Count)
			' Returning everything sets the pieces' system state back to 0, logs one type-2
			' movement per piece, marks the lines state 2 with today's real return date and the
			' loan state 2.
			Frm._TlbFonctions_Button1.PerformClick()

			Assert.Equal(0L, Valeur("select count(*) from pieces where id_piece in ('T4RA','T4RB') and etatsys<>0"))
			Assert.Equal(2L, Valeur("select count(*) from mvts_pieces where numpr='T4R1' and typemvt=2 and element='T4RE' and remavant='départ'"))
			Assert.Equal(2L, Valeur("select count(*) from lignes_prets where num_pr='T4R1' and etat=2 and dr_pr_reel=current_date"))
			Assert.Equal(2S, Valeur("select etat from prets where num_pr='T4R1'"))
			' Column 2 of a returned row shows string 175; a row still out shows 159.
			Assert.Equal(LireChaine(175), Frm.C1FGLignes(2, 2))
		End Using
		Assert.Empty(Res.Messages)

		' A line still planned (state 0) keeps the loan out after everything out came back.
		PretSorti("T4R4", {"T4RG", "T4RH"})
		ExecuteSQL("update lignes_prets set etat=0 where num_pr='T4R4' and nl_pr=2")
		Using Frm As New FrmRetourPret
			Frm.Show()
			Frm._TlbFonctions_Button1.PerformClick()
		End Using
		Assert.Equal("2,0", Valeur("select string_agg(etat::text,',' order by nl_pr) from lignes_prets where num_pr='T4R4'"))
		Assert.Equal(1S, Valeur("select etat from prets where num_pr='T4R4'"))
	End Sub

	<Fact>
	Public Sub RentrerLaSelectionNeRendQueLesLignesCochees()
		PretSorti("T4R2", {"T4RC", "T4RD"})
		Using Frm As New FrmRetourPret
			Frm.Show()
			' Column 0 is the tick column, unticked when the form opens.
			Assert.Equal(False, Frm.C1FGLignes(1, 0))
			Frm.C1FGLignes(1, 0) = True
			' Only the ticked row is returned: one piece and one movement.
			Frm._TlbFonctions_Button2.PerformClick()

			Assert.Equal(0S, Valeur("select etatsys from pieces where id_piece='T4RC'"))
			Assert.Equal(1S, Valeur("select etatsys from pieces where id_piece='T4RD'"))
			Assert.Equal(1L, Valeur("select count(*) from mvts_pieces where numpr='T4R2' and typemvt=2"))
			Assert.Equal(New Object() {LireChaine(175), LireChaine(159)}, {Frm.C1FGLignes(1, 2), Frm.C1FGLignes(2, 2)})

			' Closing leaves the loan out while a line is still out, and returns it once none is.
			Frm._TlbLignes_Button1.PerformClick()
			Assert.Equal(1S, Valeur("select etat from prets where num_pr='T4R2'"))
		End Using
		Using Frm As New FrmRetourPret
			Frm.Show()
			Frm.C1FGLignes(2, 0) = True
			Frm._TlbFonctions_Button2.PerformClick()
			Frm._TlbLignes_Button1.PerformClick()
		End Using
		Assert.Equal(0S, Valeur("select etatsys from pieces where id_piece='T4RD'"))
		Assert.Equal(2S, Valeur("select etat from prets where num_pr='T4R2'"))
	End Sub

	<Fact>
	Public Sub ImprimerDuMenuDUnePieceImprimeLesLignesDuRetour()
		PretSorti("T4R3", {"T4RF"})
		' Cleared so the Same assertion proves the print entry set the grid.
		vgC1FGPrGrid = Nothing
		Using Frm As New FrmRetourPret
			Frm.Show()
			' A right click outside the tick column, then the print entry of the piece menu.
			Frm.C1FGLignes.Row = 1
			' Column 3 is outside the tick column, so the right click opens the piece menu, whose
			' item 1 prints.
			Frm.C1FGLignes.Col = 3
			ClicDroit(Frm.C1FGLignes)
			Frm.ContextMenuStrip.Items(1).PerformClick()
			Assert.Same(Frm.C1FGLignes, vgC1FGPrGrid)
			Assert.Equal(Frm.Text, vgTitrePrGrid)
		End Using
	End Sub

	<Fact>
	Public Sub LeRetourDUneLigneDemandeUneDateValable()
		' As FrmRetourPret's line edit prepares it before ShowDialog, for an open line.
		RetourValide = False
		Using Frm As New FrmRetourLignePret
			Frm.Prechargement()
			Frm.TxtPieces0.Text = "T4RA"
			Frm.CboEtatAvant.Text = "BON"
			' The after-state combo gets the before-state's index, so it shows the same value.
			Frm.CboEtatApres.SelectedIndex = Frm.CboEtatAvant.SelectedIndex
			Frm.Show()
			Assert.Equal("BON", Frm.CboEtatApres.Text)
			Assert.Equal(AfficheDate(0, Today), Frm.TxtPieces6.Text)

			' Day 32 and month 13 do not exist: validation shows message 26, keeps the form open
			' and leaves RetourValide false.
			Frm.TxtPieces6.Text = "32/13/2026"
			Frm.CmdVA0.PerformClick()
			Assert.False(RetourValide)
			Assert.True(Frm.Visible)
			Assert.Equal(New Short() {26}, Res.Messages.ToArray())

			' A valid date hides the form and sets RetourValide.
			Frm.TxtPieces6.Text = "12/03/2026"
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
			Assert.False(Frm.Visible)
		End Using
	End Sub
End Class
