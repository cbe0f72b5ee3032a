Option Strict Off
Imports System.Globalization

' The forms share the globals of Declarations: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Records the program's messages and answers its yes/no questions, in place of the boxes.</summary>
Friend Class ResEssai
	Inherits ClsRes_AlreTor
	Public Messages As New List(Of Short)
	Public Reponse As Boolean = True

	Public Overrides Sub Message(ByVal Numero As Short, Optional ByVal Complement As String = "")
		Messages.Add(Numero)
	End Sub

	Public Overrides Function Dialogue(ByVal Titre As Short, ByVal Texte As Short, ByVal Comp1 As String, ByVal Comp2 As String, ByVal Comp3 As String, ByVal Comp4 As String) As Boolean
		Return Reponse
	End Function
End Class

''' <summary>Base of the tests: the start's connection on the test database and context menus, and the recorder of messages.</summary>
Public MustInherit Class Essai
	Friend Res As New ResEssai

	Protected Sub New()
		Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
		If vgConnexion Is Nothing Then OuvrirConnexion()
		If vgMenuPiece Is Nothing Then CreerMenusContextuels()
		vgTransaction = Nothing
		Obj_Res_AlreTor = Res
	End Sub

	''' <summary>A right click on the control, away from any cell: a grid keeps its cursor cell.</summary>
	Protected Shared Sub ClicDroit(ByVal Cible As Control)
		GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Cible, {New MouseEventArgs(MouseButtons.Right, 1, -1, -1, 0)})
	End Sub

	Protected Shared Function Valeur(ByVal SQL As String) As Object
		Dim DS As DataSet
		OuvrirDataSet(SQL, DS)
		If DS.Tables(0).Rows.Count = 0 Then Return Nothing
		Return DS.Tables(0).Rows(0).Item(0)
	End Function
End Class
