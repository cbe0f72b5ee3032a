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
			Frm.TxtChamp.Text = "T6"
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
End Class
