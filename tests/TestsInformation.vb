Option Strict Off

''' <summary>The piece search and the information screens of a piece and of a borrower.</summary>
Public Class TestsInformation
	Inherits Essai

	''' <summary>The identifiers the grid lists, header row left out.</summary>
	Private Shared Function Liste(ByVal G As C1.Win.C1FlexGrid.C1FlexGrid) As String()
		Return Enumerable.Range(1, G.Rows.Count - 1).Select(Function(r) CStr(G(r, 0))).ToArray()
	End Function

	<Fact>
	Public Sub LaRecherchePieceTrouveParIdentifiantOuDesignationSelonLeMode()
		For Each Id As String In {"T6P1", "T6P2", "X6P3"}
			ExecuteSQL("delete from pieces where id_piece=@p0", Id)
		Next
		ExecuteSQL("insert into pieces (id_piece, des_piece) values ('T6P1','Zorbeuse rouge'), ('T6P2','Scie zorbeuse'), ('X6P3','Ponzorbeuse')")
		Using Frm As New FrmCherchePiece
			Frm.Show()
			' A mode's click runs the search with the typed text, as leaving the text box does.
			Frm.RdbFiltre0.PerformClick()
			Frm.TxtChamp.Text = "6P"
			Frm.RdbSup0.PerformClick()
			Assert.Equal({"T6P1", "T6P2", "X6P3"}, Liste(Frm.C1FGPieces))
			Frm.TxtChamp.Text = "T6P"
			Frm.RdbSup1.PerformClick()
			Assert.Equal({"T6P1", "T6P2"}, Liste(Frm.C1FGPieces))
			Frm.TxtChamp.Text = "6P3"
			Frm.RdbSup2.PerformClick()
			Assert.Equal({"X6P3"}, Liste(Frm.C1FGPieces))

			Frm.TxtChamp.Text = "orbeuse"
			Frm.RdbFiltre1.PerformClick()
			Frm.RdbSup0.PerformClick()
			Assert.Equal({"T6P1", "T6P2", "X6P3"}, Liste(Frm.C1FGPieces))
			Frm.TxtChamp.Text = "Zorb"
			Frm.RdbSup1.PerformClick()
			Assert.Equal({"T6P1"}, Liste(Frm.C1FGPieces))
			Frm.TxtChamp.Text = "beuse"
			Frm.RdbSup2.PerformClick()
			Assert.Equal({"T6P2", "X6P3"}, Liste(Frm.C1FGPieces))

			' OK hands back the chosen piece and hides the form for the next search.
			Frm.C1FGPieces.Row = 2
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
			Assert.Equal("X6P3", vgIdPiece)
			Assert.False(Frm.Visible)
		End Using
	End Sub

	''' <summary>Borrower T6IE with a loan out now of piece T6I1 and an old closed one, each with its checkout movement.</summary>
	Private Sub DeuxPrets()
		Effacer({"T6I1"}, "T6IE")
		AjouterEmprunteur("T6IE")
		ExecuteSQL("update emprunteurs set numtel='0102', email='t6@essai', utilisable=0 where id_empr='T6IE'")
		ExecuteSQL("insert into pieces (id_piece, id_etat, des_piece, cbarres, prix, etatsys) values ('T6I1', 'BON', 'Niveau laser', '9006', 12.5, 1)")
		AjouterPret("T6IP1", "T6IE", Nothing, 1, Today.AddDays(-10), Today.AddDays(-10), Today.AddDays(5))
		AjouterLigne("T6IP1", 1, "T6I1", 1, Today.AddDays(-10), Today.AddDays(5))
		AjouterPret("T6IP0", "T6IE", Nothing, 3, Today.AddYears(-2), Today.AddYears(-2), Today.AddYears(-2).AddDays(3))
		AjouterLigne("T6IP0", 1, "T6I1", 3, Today.AddYears(-2), Today.AddYears(-2).AddDays(3))
		ExecuteSQL("insert into mvts_pieces (id_piece, objet, date_ev, element, numpr, typemvt, idetat) values ('T6I1', 'Essai', @p0, 'T6IE', 'T6IP1', 1, 'BON'), ('T6I1', 'Essai', @p1, 'T6IE', 'T6IP0', 1, 'BON')",
				   Today.AddDays(-10), Today.AddYears(-2))
	End Sub

	<Fact>
	Public Sub LaFicheDeLaPieceMontreSesChampsSesPretsEtSesMouvementsDeDouzeMois()
		DeuxPrets()
		vgIdPiece_Info = "T6I1"
		Using Frm As New FrmInformationPiece
			Frm.Show()
			Assert.Equal("Fiche de la pièce T6I1", Frm.Text)
			Assert.Equal({"T6I1", "Niveau laser", "BON", "9006", "12.5"}, {Frm.TxtPieces0.Text, Frm.TxtPieces1.Text, Frm.TxtPieces6.Text, Frm.TxtPieces8.Text, Replace(Frm.TxtPieces9.Text, ",", ".")})
			Assert.Equal("En prêt", Frm.LblEtat.Text)
			' Both loans, latest return first; the movements only of the last twelve months.
			Assert.Equal({"T6IP1", "T6IP0"}, Liste(Frm.C1FGPieces2))
			Assert.Equal({"Sorti", "Soldé"}, {Frm.C1FGPieces2(1, 3), Frm.C1FGPieces2(2, 3)})
			Assert.Equal(2, Frm.C1FGPieces6.Rows.Count)
			Assert.Equal("T6IP1", Frm.C1FGPieces6(1, 2))
		End Using
	End Sub

	<Fact>
	Public Sub LaFicheEmprunteurMontreSesChampsEtSesPrets()
		DeuxPrets()
		vgIdElem_Info = "T6IE"
		Using Frm As New FrmInformationEmprunteur
			Frm.Show()
			Assert.Equal("Fiche emprunteur T6IE", Frm.Text)
			Assert.Equal({"T6IE", "Emprunteur T6IE", "0102", "t6@essai"}, {Frm.TxtEmpr0.Text, Frm.TxtEmpr1.Text, Frm.TxtEmpr5.Text, Frm.TxtEmpr7.Text})
			Assert.False(Frm.ChkUtilisable.Checked)
			' Newest loan first, its state in words.
			Assert.Equal({"T6IP1", "T6IP0"}, Liste(Frm.C1FGPrets))
			Assert.Equal({"Sorti", "Soldé"}, {Frm.C1FGPrets(1, 1), Frm.C1FGPrets(2, 1)})
			Assert.Equal(AfficheDate(0, Today.AddDays(5)), Frm.C1FGPrets(1, 5))
		End Using
	End Sub
End Class
