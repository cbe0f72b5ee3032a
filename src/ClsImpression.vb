Option Strict Off
Option Explicit On
''' <summary>
''' The printing of the reports (the global ObjImpression): the caller sets the report by IdFonction,
''' the selection of the current element(s) (ParamCourt), of the listed range (ParamLong, may be
''' empty) and the title, and Imprime hands them to the report engine.
''' </summary>
Friend Class ClsImpression

	''' <summary>1 loans, 2 pieces, 4 borrower sheet.</summary>
	Public IdFonction As Short
	Public ParamCourt As String = ""
	Public ParamLong As String = ""
	Public Titre As String = ""
	''' <summary>Rows for the next report (PrepareExportImpressionPret); the next Imprime hands them on and lets them go.</summary>
	Public Donnees As DataSet

	Private Function NomEtat() As String
		Select Case IdFonction
			Case 1 : Return "Pret.rpt"
			Case 2 : Return "Pieces.rpt"
			Case 4 : Return "Emprunteur.rpt"
		End Select
		Return ""
	End Function

	''' <summary>Prints the report of IdFonction on the current element(s), or on the listed range if the user prefers it.</summary>
	Public Sub Imprime()
		Dim Etat As New MoteurEtats.Etat
		Etat.NomEtat = NomEtat()
		Etat.Selection = ParamCourt
		If ParamLong <> "" AndAlso ParamLong <> ParamCourt Then
			If Not Obj_Res_AlreTor.Dialogue(217, 5000, "", "", "", "") Then Etat.Selection = ParamLong
		End If
		Etat.Titre = Titre
		Etat.Donnees = Donnees
		Donnees = Nothing
		Etat.Imprimer()
	End Sub
End Class
