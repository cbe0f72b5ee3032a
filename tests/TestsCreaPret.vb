Option Strict Off

''' <summary>A loan's header in FrmCreaPret, its borrower picked in FrmRechEmpr, and its pieces in FrmSortiePiecesPret.</summary>
Public Class TestsCreaPret
	Inherits Essai

	''' <summary>Borrowers T7C1, T7C3 (usable) and T7C2 (not); pieces T7CA..T7CD in store.</summary>
	Public Sub New()
		Effacer({"T7CA", "T7CB", "T7CC", "T7CD"}, "T7C1")
		Effacer({}, "T7C2")
		Effacer({}, "T7C3")
		For Each Id As String In {"T7C1", "T7C2", "T7C3"}
			AjouterEmprunteur(Id)
		Next
		ExecuteSQL("update emprunteurs set utilisable=0 where id_empr='T7C2'")
		For Each Id As String In {"T7CA", "T7CB", "T7CC", "T7CD"}
			AjouterPiece(Id, 0)
		Next
		vgIdElem = ""
	End Sub

	<Fact>
	Public Sub FrmCreaPretCreeLePretDeLEmprunteurChoisi()
		vgActionPret = 0
		Using Frm As New FrmCreaPret
			Frm.Show()
			Dim Num As String = Frm.TxtMoDop0.Text
			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(4))
			Frm.TxtMoDop3.Text = "Tournage"
			' No borrower, then a return before the start: refused.
			Frm.CmdVa0.PerformClick()
			Frm.TextDropList_Empr.Focus()
			Frm.TextDropList_Empr.Text = "T7C3"
			Frm.TxtMoDop3.Focus()
			Assert.Equal("T7C3", vgIdElem)
			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(-1))
			Frm.CmdVa0.PerformClick()
			Assert.Equal(New Short() {26, 26}, Res.Messages.ToArray())
			Assert.Equal(0L, Valeur("select count(*) from prets where id_empr='T7C3'"))

			Frm.TxtDate3.Text = AfficheDate(0, Today.AddDays(4))
			Frm.CmdVa0.PerformClick()
			Assert.True(RetourValide)
			Assert.Equal(Num & "|T7C3|Tournage|" & Today.ToString("yyyy-MM-dd") & "|" & Today.AddDays(4).ToString("yyyy-MM-dd") & "|0",
						 Valeur("select concat_ws('|',num_pr,id_empr,objet,ddprdem,drprdem,etat) from prets where id_empr='T7C3'"))
		End Using
	End Sub

	Private Function Rechercher() As FrmRechEmpr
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
			Assert.Equal(-1, Frm.C1FGDesti.FindRow("T7C2", 1, 0, False))
			Frm.C1FGDesti.Row = Frm.C1FGDesti.FindRow("T7C3", 1, 0, False)
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
			Assert.Equal("T7C3", vgIdElem)
			Assert.False(Frm.Visible)
		End Using
		vgInutilisableOK = True
		Using Frm As FrmRechEmpr = Rechercher()
			Assert.True(Frm.C1FGDesti.FindRow("T7C2", 1, 0, False) > 0)
		End Using
		' The plain borrower search lists every borrower and gives vgIdElem_Info alone.
		vgInutilisableOK = False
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
		Assert.Equal(2L, Valeur("select count(*) from lignes_prets where num_pr='T7CL' and concat_ws('|',dd_pr_dem,dr_pr_dem)='" & Dates & "'"))
	End Sub
End Class
