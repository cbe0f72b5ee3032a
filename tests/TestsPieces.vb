Option Strict Off

''' <summary>
''' Tests for FrmPieces: automatic barcodes, refusal of a barcode another piece holds, renaming a
''' piece with its history, and deletion.
''' </summary>
Public Class TestsPieces
	Inherits Essai

	''' <summary>
	''' Pieces TP1 (barcode TPCB1) and TP2 (TPCB2) of family TPF, the only ones that family lists; TP1 has
	''' a loan line and a movement.
	''' </summary>
	Private Shared Sub Donnees()
		' History rows are deleted first, then pieces, family and borrower, the reverse of the
		' inserts below. The LIKE 'TP%' patterns also remove TP3, TP4 and TPX from earlier runs.
		ExecuteSQL("delete from mvts_pieces where id_piece like 'TP%'")
		ExecuteSQL("delete from lignes_prets where num_pr='TPP1'")
		ExecuteSQL("delete from prets where num_pr='TPP1'")
		ExecuteSQL("delete from pieces where id_piece like 'TP%'")
		ExecuteSQL("delete from fpieces where id_fp='TPF'")
		ExecuteSQL("delete from emprunteurs where id_empr='TPE'")
		ExecuteSQL("insert into fpieces values('TPF','Pièces d''essai')")
		ExecuteSQL("insert into emprunteurs (id_empr,des_elem) values('TPE','Atelier')")
		ExecuteSQL("insert into pieces (id_piece,id_fp,des_piece,cbarres) values('TP1','TPF','Perceuse','TPCB1'),('TP2','TPF','Scie','TPCB2')")
		ExecuteSQL("insert into prets (num_pr,id_empr,objet,dcrea_bs,ddprdem,drprdem,etat) values('TPP1','TPE','Chantier','2026-03-02','2026-03-02','2026-03-02',2)")
		ExecuteSQL("insert into lignes_prets (num_pr,nl_pr,id_piece,etat) values('TPP1',1,'TP1',2)")
		' This insert lists no columns, so the values follow the table's column order and must
		' change if mvts_pieces gains or reorders a column.
		ExecuteSQL("insert into mvts_pieces values('TP1','Chantier','2026-03-02 09:00',0,'TPE','TPP1',1,null,null,null)")
	End Sub

	''' <summary>The pieces screen filtered on family TPF, showing its first piece.</summary>
	Private Shared Function Ecran() As FrmPieces
		' The caller owns the returned form and disposes of it with Using. Setting the combo text
		' filters the grid on TPF, and the tests expect TP1 to be the piece shown first.
		Dim Frm As New FrmPieces
		Frm.Show()
		Frm.CboFiltreFamille.Text = "TPF"
		Return Frm
	End Function

	<Fact>
	Public Sub UnePieceNouvelleOuCopieePrendLeCodeBarresAutomatiqueLibreSuivant()
		Donnees()
		' vgGestCB 1 turns on automatic barcodes. The counter starts at 700000, and 700002 is
		' already taken by TPX so that the skip can be seen.
		vgGestCB = 1
		ExecuteSQL("update configuration set incb=700000")
		ExecuteSQL("insert into pieces (id_piece,des_piece,cbarres) values('TPX','Autre','700002')")
		Using Frm As FrmPieces = Ecran()
			Frm._TlbPieces_Button1.PerformClick()
			Frm.TxtPieces0.Text = " tp3 "
			Frm.TxtPieces1.Text = "Niveau"
			Frm.CmdVA0.PerformClick()
			' The counter is at 700000, so the next number, 700001, is free and goes to TP3. The
			' counter is saved at 700001, and the family comes from the TPF filter.
			Assert.Equal("700001/TPF", Valeur("select cbarres || '/' || id_fp from pieces where id_piece='TP3'"))
			Assert.Equal(700001L, Valeur("select incb from configuration"))
			Assert.Equal("TP3", Frm.C1FGPieces1(Frm.C1FGPieces1.Row, 0))

			' A copy takes no barcode from its source; the next number, taken, is passed over.
			Frm._TlbPieces_Button5.PerformClick()
			' Button5 copies TP3, so des_piece "Niveau" comes along but not the barcode. The
			' counter at 700001 gives 700002, which TPX holds, so TP4 gets 700003 and the counter
			' ends at 700003.
			Frm.TxtPieces0.Text = "TP4"
			Frm.CmdVA0.PerformClick()
			Assert.Equal("700003/Niveau", Valeur("select cbarres || '/' || des_piece from pieces where id_piece='TP4'"))
			Assert.Equal(700003L, Valeur("select incb from configuration"))
			Assert.Empty(Res.Messages)
		End Using
	End Sub

	<Fact>
	Public Sub UnCodeBarresDejaPrisParUneAutrePieceEstRefuse()
		Donnees()
		' vgGestCB is shared by all tests; the Finally sets it back to 1 even if an assertion
		' fails.
		vgGestCB = 0
		Try
			Using Frm As FrmPieces = Ecran()
				Frm._TlbPieces_Button1.PerformClick()
				Frm.TxtPieces0.Text = "TP3"
				Frm.TxtPieces5.Text = "TPCB1"
				Frm.CmdVA0.PerformClick()
				' TPCB1 belongs to TP1, so the save records message 289 and writes no row. CmdVA0
				' stays visible, which lets the same entry be corrected and saved again below.
				Assert.Equal(New Short() {289}, Res.Messages.ToArray())
				Assert.Equal(0L, Valeur("select count(*) from pieces where id_piece='TP3'"))
				Assert.True(Frm.CmdVA0.Visible)

				' Without automatic barcodes an empty one takes the identifier.
				Frm.TxtPieces5.Text = ""
				Frm.CmdVA0.PerformClick()
				Assert.Equal("TP3", Valeur("select cbarres from pieces where id_piece='TP3'"))

				' Changed to another piece's barcode, the piece keeps its own.
				Frm._TlbPieces_Button3.PerformClick()
				Frm.TxtPieces5.Text = "TPCB2"
				Frm.CmdVA0.PerformClick()
				Assert.Equal(New Short() {289, 289}, Res.Messages.ToArray())
				Assert.Equal("TP3", Valeur("select cbarres from pieces where id_piece='TP3'"))
				' A transaction object has no connection once it is committed or rolled back, so
				' this shows the refused save did not leave the shared vgTransaction open.
				Assert.Null(vgTransaction.Connection)
			End Using
		Finally
			vgGestCB = 1
		End Try
	End Sub

	<Fact>
	Public Sub UnePieceRenommeeGardeSesPretsEtSesMouvements()
		Donnees()
		Using Frm As FrmPieces = Ecran()
			Assert.Equal("TP1", Frm.TxtPieces0.Text)
			Frm._TlbPieces_Button3.PerformClick()
			' The new key is typed in lower case and stored as TP1B. Its loan line and movement
			' follow it, and the barcode TPCB1 is kept.
			Frm.TxtPieces0.Text = "tp1b"
			Frm.TxtPieces1.Text = "Perceuse neuve"
			Frm.CmdVA0.PerformClick()
			Assert.Empty(Res.Messages)
			Assert.Equal("Perceuse neuve/TPCB1", Valeur("select des_piece || '/' || cbarres from pieces where id_piece='TP1B'"))
			Assert.Equal("TP1B", Valeur("select id_piece from lignes_prets where num_pr='TPP1'"))
			Assert.Equal("TP1B", Valeur("select id_piece from mvts_pieces where numpr='TPP1'"))
			Assert.Equal("TP1B", Frm.C1FGPieces1(Frm.C1FGPieces1.Row, 0))
			' The loans grid, refreshed for the renamed piece, still lists TPP1.
			Assert.Equal("TPP1", Frm.C1FGPrets(1, 0))
		End Using
	End Sub

	<Fact>
	Public Sub UnePieceSupprimeeEmporteSonHistoriqueSiOnLeVeutMaisPasSiElleEstSortie()
		Donnees()
		' TP2 is marked out (etatsys 1) before the form opens, so the second delete meets a piece
		' that is out.
		ExecuteSQL("update pieces set etatsys=1 where id_piece='TP2'")
		Using Frm As FrmPieces = Ecran()
			' TP1 has a loan line and a movement: the second question takes them with it.
			Frm._TlbPieces_Button7.PerformClick()
			Assert.Equal(0L, Valeur("select count(*) from pieces where id_piece='TP1'"))
			Assert.Equal(0L, Valeur("select count(*) from lignes_prets where num_pr='TPP1'"))
			Assert.Equal(0L, Valeur("select count(*) from mvts_pieces where numpr='TPP1'"))

			' TP2 is out on loan.
			Assert.Equal("TP2", Frm.TxtPieces0.Text)
			' After TP1 is deleted the screen moves to TP2. Its delete is refused with message
			' 197, the same number FrmCreaSortiePret gives for a piece already out, and the row
			' stays.
			Frm._TlbPieces_Button7.PerformClick()
			Assert.Equal(New Short() {197}, Res.Messages.ToArray())
			Assert.Equal(1L, Valeur("select count(*) from pieces where id_piece='TP2'"))
		End Using
	End Sub
End Class
