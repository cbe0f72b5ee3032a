Option Strict Off
Option Explicit On
''' <summary>
''' Resources and messages of the program (the global Obj_Res_AlreTor): icons and captions of the
''' tool bars and buttons, information boxes and yes/no questions, all from My.Resources.
''' </summary>
Friend Class ClsRes_AlreTor

	Private ReadOnly InfoBulles As New ToolTip

	Public Function LireResIcone(ByVal Numero As Short) As Icon
		Return My.Resources.ResourceManager.GetObject("ico" & Numero)
	End Function

	''' <summary>For each listed position, the item gets icon ico(Icones(i)) and text str(Chaines(i)); the arrays rule over NbBoutons.</summary>
	Public Sub InitToolStrip(ByVal Barre As ToolStrip, ByVal NbBoutons As Short, ByVal Positions() As Short, ByVal Icones() As Short, ByVal Chaines() As Short)
		For i As Integer = 0 To Positions.Length - 1
			Barre.Items(Positions(i)).Image = LireResIcone(Icones(i)).ToBitmap()
			Barre.Items(Positions(i)).Text = LireChaine(Chaines(i))
		Next
	End Sub

	''' <summary>Gives a button its icon, and a tool tip str(Chaine) when Chaine is not 0. Every caller passes 0 as Position.</summary>
	Public Sub InitBouton(ByVal Bouton As ButtonBase, ByVal Icone As Short, ByVal Position As Short, ByVal Chaine As Short)
		Bouton.Image = LireResIcone(Icone).ToBitmap()
		If Chaine <> 0 Then InfoBulles.SetToolTip(Bouton, LireChaine(Chaine))
	End Sub

	Public Overridable Sub Message(ByVal Numero As Short, Optional ByVal Complement As String = "")
		MsgBox(LireChaine(Numero) & Complement, MsgBoxStyle.Information, Application.ProductName)
	End Sub

	''' <summary>A yes/no question: title str(Titre), text str(Texte) followed by the four complements.</summary>
	Public Overridable Function Dialogue(ByVal Titre As Short, ByVal Texte As Short, ByVal Comp1 As String, ByVal Comp2 As String, ByVal Comp3 As String, ByVal Comp4 As String) As Boolean
		Return MsgBox(LireChaine(Texte) & Comp1 & Comp2 & Comp3 & Comp4, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, LireChaine(Titre)) = MsgBoxResult.Yes
	End Function
End Class
