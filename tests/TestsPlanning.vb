Option Strict Off
Imports System.Drawing

''' <summary>The planning of loans and the loan's information screen that its context menu opens.</summary>
Public Class TestsPlanning
	Inherits Essai

	Private Shared ReadOnly Creation As New Date(2001, 1, 10)

	''' <summary>Three loans created in January 2001: C out and late back, B planned and late out, A planned ahead.</summary>
	Private Sub TroisPrets()
		Effacer({"T4PX", "T4PY", "T4PZ"}, "T4PE")
		ExecuteSQL("delete from projets where id_projet in ('T4PJ1','T4PJ2')")
		ExecuteSQL("insert into projets values ('T4PJ1','Un',1), ('T4PJ2','Deux',1)")
		AjouterEmprunteur("T4PE")
		AjouterPiece("T4PX", 1)
		AjouterPiece("T4PY", 0)
		AjouterPiece("T4PZ", 0)
		AjouterPret("T4PC", "T4PE", "T4PJ1", 1, Creation, Today.AddDays(-5), Today.AddDays(-1))
		AjouterLigne("T4PC", 1, "T4PX", 1, Today.AddDays(-5), Today.AddDays(-1))
		AjouterLigne("T4PC", 2, "T4PY", 1, Today.AddDays(-5), Today.AddDays(-1))
		AjouterPret("T4PB", "T4PE", "T4PJ2", 0, Creation, Today.AddDays(-3), Today.AddDays(1))
		AjouterLigne("T4PB", 1, "T4PZ", 0, Today.AddDays(-3), Today.AddDays(1))
		AjouterPret("T4PA", "T4PE", "T4PJ1", 0, Creation, Today.AddDays(2), Today.AddDays(4))
		AjouterLigne("T4PA", 1, "T4PZ", 0, Today.AddDays(2), Today.AddDays(4))
	End Sub

	''' <summary>An icon of the planning as "colour:kind", kind D departure, J day out, R return.</summary>
	Private Shared Function Icone(ByVal Grille As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Ligne As Integer, ByVal Colonne As Integer) As String
		Dim Image As Bitmap = Grille.Lignes(Ligne).Images(Colonne)
		If Image Is Nothing Then Return ""
		Dim C As Color = Image.GetPixel(8, 8)
		Dim Couleur As String = If(C.G > C.R, "vert", If(C.G > 80, "orange", "rouge"))
		Return Couleur & ":" & If(Image.GetPixel(1, 2).A > 0, "D", If(Image.GetPixel(14, 2).A > 0, "R", "J"))
	End Function

	<Fact>
	Public Sub LePlanningMontreUneLigneEtSesIconesParPret()
		TroisPrets()
		Using Frm As New frmPlanning
			Frm.Prechargement()
			Frm.TxtDate0.Text = "01/01/2001"
			Frm.TxtDate1.Text = "31/01/2001"
			Frm.Show()
			Dim G As C1.Win.C1FlexGrid.C1FlexGrid = Frm.C1FGPrets

			' Two header rows (month, day), three text columns, then one column a day from
			' today - 5 to today + 4; the loans in order of departure.
			Assert.Equal(5, G.Rows.Count)
			Assert.Equal(13, G.Cols.Count)
			Assert.Equal(CStr(Today.AddDays(-5).Month), CStr(G(0, 3)))
			Assert.Equal(CStr(Today.AddDays(-5).Day), CStr(G(1, 3)))
			Assert.Equal(CStr(Today.AddDays(4).Day), CStr(G(1, 12)))
			Assert.Equal(New Object() {"T4PC", "T4PB", "T4PA"}, {G(2, 1), G(3, 1), G(4, 1)})
			Assert.Equal("T4PE - Emprunteur T4PE", G(2, 2))

			' Out and late back: red; planned and late out: orange; planned ahead: green.
			Assert.Equal({"rouge:D", "rouge:J", "rouge:J", "rouge:J", "rouge:R", ""}, Enumerable.Range(3, 6).Select(Function(c) Icone(G, 2, c)).ToArray())
			Assert.Equal({"", "orange:D", "orange:J", "orange:J", "orange:J", "orange:R", ""}, Enumerable.Range(4, 7).Select(Function(c) Icone(G, 3, c)).ToArray())
			Assert.Equal({"", "vert:D", "vert:J", "vert:R"}, Enumerable.Range(9, 4).Select(Function(c) Icone(G, 4, c)).ToArray())
			Assert.Equal(Color.Red, G.GetCellRange(2, 1, 2, 1).Style.ForeColor)
			Assert.Equal(Color.IndianRed, G.GetCellRange(4, 8, 4, 8).Style.BackColor)

			' ">>" shows the lines of the chosen loan.
			Frm.CmdLigne.PerformClick()
			Assert.True(Frm.C1FGLignes.Visible)
			Assert.Equal(New Object() {"T4PX", "T4PY"}, {Frm.C1FGLignes(1, 1), Frm.C1FGLignes(2, 1)})
			Frm.CmdLigne.PerformClick()
			G.Row = 3
			Frm.CmdLigne.PerformClick()
			Assert.Equal(2, Frm.C1FGLignes.Rows.Count)
			Assert.Equal("T4PZ", Frm.C1FGLignes(1, 1))

			' The filters: a project, then without the loans out.
			Frm.CboProjet.SelectedIndex = Frm.CboProjet.Items.IndexOf("T4PJ1")
			Assert.Equal(New Object() {"T4PC", "T4PA"}, {G(2, 1), G(3, 1)})
			Frm.ChkEtat1.Checked = False
			Frm.CboProjet.SelectedIndex = 0
			Assert.Equal(4, G.Rows.Count)
			Assert.Equal(New Object() {"T4PB", "T4PA"}, {G(2, 1), G(3, 1)})
		End Using
	End Sub

	<Fact>
	Public Sub LInformationDuPretMontreSesLignesEtSonHistorique()
		TroisPrets()
		ExecuteSQL("insert into mvts_pieces values (@p0, 'Sortie', @p1, 0, 'T4PE', 'T4PC', 1, 'BON', null, null), (@p2, 'Sortie', @p3, 0, 'T4PE', 'T4PC', 1, 'BON', null, null)",
				   "T4PX", New Date(2001, 1, 12, 9, 0, 0), "T4PY", New Date(2001, 1, 13, 10, 30, 0))
		vgPret_Info = "T4PC"
		Using Frm As New FrmInfoPret
			Frm.Show()
			Assert.Equal("T4PE", Frm.TxtMoDop1.Text)
			Assert.Equal(LireChaine(159), Frm.TxtMoDop10.Text)
			Assert.Equal(3, Frm.C1FGLignes.Rows.Count)
			Assert.Equal(New Object() {"T4PX", "Pièce T4PX", LireChaine(159)}, {Frm.C1FGLignes(1, 1), Frm.C1FGLignes(1, 2), Frm.C1FGLignes(1, 3)})
			Assert.Equal(3, Frm.C1FGHisto.Rows.Count)
			Assert.Equal(New Object() {"13/01/2001", "T4PY", "Sortie"}, {Frm.C1FGHisto(1, 0), Frm.C1FGHisto(1, 1), Frm.C1FGHisto(1, 2)})
		End Using
	End Sub
End Class
