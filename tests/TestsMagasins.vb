Option Strict Off

''' <summary>
''' Tests for the store tree FrmDArboElem and the picker FrmChoixAdrMag, over the magasins and
''' emplacements tables.
''' </summary>
Public Class TestsMagasins
	Inherits Essai

	''' <summary>
	''' Deletes the piece, then the locations, then the stores, the reverse of how the tests insert
	''' them, so each test starts with no TMG1 piece and no TMAG rows.
	''' </summary>
	Private Shared Sub Nettoie()
		ExecuteSQL("delete from pieces where id_piece='TMG1'")
		ExecuteSQL("delete from emplacements where idmag like 'TMAG%'")
		ExecuteSQL("delete from magasins where idmag like 'TMAG%'")
	End Sub

	<Fact>
	Public Sub FrmDArboElemAjouteRenommeEtSupprimeMagasinEtEmplacement()
		Nettoie()
		' SelectGroupe is shared and read by the form when it opens, so every test here sets it
		' before New rather than relying on the previous test's value.
		SelectGroupe = True
		Using Frm As New FrmDArboElem
			Frm.Show()
			' From the root: a store; from that store: one of its locations.
			Frm._TlbDArbo_Button1.PerformClick()
			Frm.TxtDArbo0.Text = " tmag1 "
			Frm.TxtDArbo1.Text = "Magasin 1"
			Frm.CmdVA0.PerformClick()
			Assert.Equal("Magasin 1", Valeur("select libmag from magasins where idmag='TMAG1'"))
			Frm._TlbDArbo_Button1.PerformClick()
			Frm.TxtDArbo0.Text = "e1"
			Frm.TxtDArbo1.Text = "Etagère 1"
			Frm.CmdVA0.PerformClick()
			Assert.Equal("Etagère 1", Valeur("select libempl from emplacements where idmag='TMAG1' and idempl='E1'"))
			' After saving, the new location becomes the selected node, so the renaming below
			' starts from E1.
			Assert.Equal("E1", Frm.TrvDArbo.SelectedNode.Text)

			' Renamed keys carry over to the piece that holds them.
			ExecuteSQL("insert into pieces values('TMG1','TMAG1','E1',null,null,'Piece',null,null,null,0,null,0)")
			' Renaming E1 to E2 and then TMAG1 to TMAG2 both reach piece TMG1, whose store and
			' location end up as TMAG2/E2.
			Frm._TlbDArbo_Button3.PerformClick()
			Frm.TxtDArbo0.Text = "E2"
			Frm.CmdVA0.PerformClick()
			' Nodes("TMAG1") finds the child by its key, so the tree's node keys must equal the
			' store and location identifiers for these lookups to work.
			Frm.TrvDArbo.SelectedNode = Frm.TrvDArbo.Nodes(0).Nodes("TMAG1")
			Frm._TlbDArbo_Button3.PerformClick()
			Frm.TxtDArbo0.Text = "TMAG2"
			Frm.CmdVA0.PerformClick()
			Assert.Equal("TMAG2/E2", Valeur("select idmag || '/' || idempl from pieces where id_piece='TMG1'"))

			' A location a piece holds stays; once free it goes.
			Frm.TrvDArbo.SelectedNode = Frm.TrvDArbo.Nodes(0).Nodes("TMAG2").Nodes("E2")
			Frm._TlbDArbo_Button5.PerformClick()
			' The delete is refused while TMG1 sits at E2: exactly message 73 is recorded, and the
			' location row is still there.
			Assert.Equal(New Short() {73}, Res.Messages.ToArray())
			Assert.Equal(1L, Valeur("select count(*) from emplacements where idmag='TMAG2'"))
			ExecuteSQL("delete from pieces where id_piece='TMG1'")
			' The node is selected again before the second delete. The checks after it show the
			' location removed from both the table and the tree.
			Frm.TrvDArbo.SelectedNode = Frm.TrvDArbo.Nodes(0).Nodes("TMAG2").Nodes("E2")
			Frm._TlbDArbo_Button5.PerformClick()
			Assert.Equal(0L, Valeur("select count(*) from emplacements where idmag='TMAG2'"))
			Assert.Equal(0, Frm.TrvDArbo.Nodes(0).Nodes("TMAG2").Nodes.Count)
		End Using
	End Sub

	<Fact>
	Public Sub FrmDArboElemRendLeChoixOuRienSiAnnule()
		Nettoie()
		ExecuteSQL("insert into magasins values('TMAG3','Magasin 3')")
		ExecuteSQL("insert into emplacements values('TMAG3','E1','Etagère 1')")
		' With SelectGroupe False, OK hands back the selected store and location in LblChoix0 and
		' LblChoix1 with RetourValide True. Cancel (CmdVA1) leaves RetourValide False and
		' LblChoix0 empty.
		SelectGroupe = False
		Using Frm As New FrmDArboElem
			Frm.Show()
			Frm.TrvDArbo.SelectedNode = Frm.TrvDArbo.Nodes(0).Nodes("TMAG3").Nodes("E1")
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
			Assert.Equal("TMAG3", Frm.LblChoix0.Text)
			Assert.Equal("E1", Frm.LblChoix1.Text)
		End Using
		Using Frm As New FrmDArboElem
			Frm.Show()
			Frm.TrvDArbo.SelectedNode = Frm.TrvDArbo.Nodes(0).Nodes("TMAG3").Nodes("E1")
			Frm.CmdVA1.PerformClick()
			Assert.False(RetourValide)
			Assert.Equal("", Frm.LblChoix0.Text)
		End Using
	End Sub

	<Fact>
	Public Sub FrmChoixAdrMagRendEtoilePourToutLeMagasin()
		Nettoie()
		ExecuteSQL("insert into magasins values('TMAG4','Magasin 4')")
		ExecuteSQL("insert into emplacements values('TMAG4','E1','Etagère 1')")
		' The picker picks even when SelectGroupe is left True.
		SelectGroupe = True
		Using Frm As New FrmChoixAdrMag
			Frm.Show()
			' The store node itself is chosen, with none of its locations.
			Frm.TrvDArbo.SelectedNode = Frm.TrvDArbo.Nodes(0).Nodes("TMAG4")
			Frm.CmdVA0.PerformClick()
		End Using
		' Checked after the form is disposed, because RetourValide, vgIdMagasin and vgIdAdresse
		' are shared fields that outlive it. Choosing the store node gives "*" as the address.
		Assert.True(RetourValide)
		Assert.Equal("TMAG4", vgIdMagasin)
		Assert.Equal("*", vgIdAdresse)
	End Sub
End Class
