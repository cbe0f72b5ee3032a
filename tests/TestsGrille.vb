Option Strict Off
Imports C1.Win.C1FlexGrid

''' <summary>The grid rules the screens rest on: header rows counted in Item, clearing, finding, inserting.</summary>
Public Class TestsGrille
	Inherits Essai

	<Fact>
	Public Sub LaGrilleCompteSesLignesDEnteteEtInsereOuOnLeDemande()
		Using Grille As New C1FlexGrid
			' Column 0 is 40 wide and column 1 holds Booleans, so "0", "False" and "True" read
			' back as Boolean values.
			Grille.ColumnInfo = "3,0,0,0,0,95,Columns:0{Width:40;}" & vbTab & "1{Style:""DataType:System.Boolean;"";}" & vbTab
			' Row 0 is the only row and is the header, so data rows start at 1 and Grille(0, col)
			' reads captions.
			Grille.Rows.Count = 1
			Grille.Cols(2).Caption = "Désignation"
			Grille.AddItem("P1" & vbTab & "0" & vbTab & "Portable")
			Grille.AddItem("P3" & vbTab & "True" & vbTab & "Écran")
			' The index 2 inserts P2 before P3, giving P1, P2, P3.
			Grille.AddItem("P2" & vbTab & "False" & vbTab & "Caméra", 2)

			Assert.Equal(4, Grille.Rows.Count)
			Assert.Equal("Désignation", Grille(0, 2))
			Assert.Equal(New Object() {"P1", "P2", "P3"}, {Grille(1, 0), Grille(2, 0), Grille(3, 0)})
			Assert.Equal(New Object() {False, False, True}, {Grille(1, 1), Grille(2, 1), Grille(3, 1)})
			Assert.Equal(3, Grille.FindRow("P3", 1, 0, True))
			Assert.Equal(-1, Grille.FindRow("p3", 1, 0, True))
			' The six-argument overload turns off case matching and finds "p3". Starting at row 2
			' below skips P1 in row 1.
			Assert.Equal(3, Grille.FindRow("p3", 1, 0, False, True, False))
			Assert.Equal(-1, Grille.FindRow("P1", 2, 0, True))

			' Setting the count back to 1 drops every data row but keeps the header caption.
			Grille.Rows.Count = 1
			Assert.Equal(1, Grille.Rows.Count)
			Assert.Equal("Désignation", Grille(0, 2))
			Assert.Equal(-1, Grille.FindRow("P1", 1, 0, True))
		End Using
	End Sub
End Class
