Option Strict Off
Option Explicit On
' Stand-in for the report engine that prints the program's reports (ObjImpression): a renderer
' that cannot be had here. It does not read or interpret report files: it prints, on the default
' printer, one plain page per report with the report's name, its title, its record selection and
' the rows it was handed, if any.

''' <summary>One report to print: its name, its record selection, its title and its rows.</summary>
Public Class Etat
	''' <summary>The report's file name, e.g. "Pret.rpt"; printed, never opened.</summary>
	Public NomEtat As String = ""
	''' <summary>The record selection, in the engine's syntax, e.g. ({prets.num_pr} = "X").</summary>
	Public Selection As String = ""
	Public Titre As String = ""
	''' <summary>Rows handed to the report; each table is printed under its name. May be Nothing.</summary>
	Public Donnees As DataSet

	''' <summary>Prints the one page on the default printer.</summary>
	Public Sub Imprimer()
		Using Document As New PrintDocument
			Document.DocumentName = NomEtat & " - " & Titre
			Document.PrintController = New StandardPrintController
			AddHandler Document.PrintPage, AddressOf DessinerPage
			Document.Print()
		End Using
	End Sub

	Private Sub DessinerPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
		Dim Zone As RectangleF = e.MarginBounds
		Dim Y As Single = Zone.Top
		Using PoliceTitre As New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold),
		      Police As New Font(FontFamily.GenericSansSerif, 9),
		      PoliceGras As New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)
			Ecrire(e.Graphics, Titre, PoliceTitre, Zone, Y)
			Ecrire(e.Graphics, NomEtat, Police, Zone, Y)
			Ecrire(e.Graphics, Selection, Police, Zone, Y)
			If Donnees IsNot Nothing Then
				For Each Table As DataTable In Donnees.Tables
					Y += Police.GetHeight(e.Graphics)
					Ecrire(e.Graphics, Table.TableName, PoliceGras, Zone, Y)
					Ecrire(e.Graphics, String.Join(" | ", Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)), PoliceGras, Zone, Y)
					For Each Ligne As DataRow In Table.Rows
						If Y > Zone.Bottom Then Exit For
						Ecrire(e.Graphics, String.Join(" | ", Ligne.ItemArray.Select(AddressOf Texte)), Police, Zone, Y)
					Next
				Next
			End If
		End Using
		e.HasMorePages = False
	End Sub

	''' <summary>Writes a text from Y down, cut into lines at spaces to the zone's width, and moves Y below it.</summary>
	Private Sub Ecrire(ByVal G As Graphics, ByVal Txt As String, ByVal Police As Font, ByVal Zone As RectangleF, ByRef Y As Single)
		' Drawn at a point: Mono's printing loses text drawn into a layout rectangle. It also draws
		' the text further right and wider than MeasureString gives, hence three quarters of the width.
		Dim Ligne As String = ""
		For Each Mot As String In Txt.Split(" "c)
			If Ligne <> "" AndAlso G.MeasureString(Ligne & " " & Mot, Police).Width > Zone.Width * 0.75 Then
				G.DrawString(Ligne, Police, Brushes.Black, Zone.Left, Y)
				Y += Police.GetHeight(G)
				Ligne = Mot
			Else
				Ligne = If(Ligne = "", Mot, Ligne & " " & Mot)
			End If
		Next
		G.DrawString(Ligne, Police, Brushes.Black, Zone.Left, Y)
		Y += Police.GetHeight(G)
	End Sub

	Private Function Texte(ByVal Valeur As Object) As String
		If IsDBNull(Valeur) Then Return ""
		If TypeOf Valeur Is Date Then Return CDate(Valeur).ToString("dd/MM/yyyy")
		Return CStr(Valeur)
	End Function
End Class
