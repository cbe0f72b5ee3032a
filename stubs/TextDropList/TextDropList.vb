Option Strict Off
Option Explicit On
' Stand-in for the outside control TextDropList.TextDropList (a text box with a drop-down list of
' several columns), which cannot be had here. Written from its callers: FrmCreaPret's borrower
' field and its designer, filled by Declarations.RemplirObjTextDropList; only the members they use.

''' <summary>
''' A text box with an arrow that drops down a list of rows of several columns under a title.
''' Choosing a row writes its column ColToSelect into Text; SelectedIndex is the row whose column
''' ColToSelect equals Text (-1 when none), whether the text was chosen, typed or set by code.
''' </summary>
Public Class TextDropList
	Inherits UserControl

	Private WithEvents TxtSaisie As New TextBox
	Private WithEvents PnlFleche As New Panel
	Private WithEvents LstListe As New ListView
	Private ReadOnly LblTitre As New Label
	Private ReadOnly PnlListe As New Panel
	Private ReadOnly Deroulant As New ListeDeroulante
	Private ReadOnly Lignes As New List(Of String())
	Private vIndex As Integer = -1
	Private LigneSurvolee As ListViewItem

	'=== Propriétés du concepteur ===
	Public Property ArrowColor As Color = Color.Black
	Public Property BorderColor As Color = Color.Black
	Public Property RowHoverColor As Color = SystemColors.Highlight
	''' <summary>Whether the row under the mouse takes RowHoverColor.</summary>
	Public Property vBoolHoverRect As Boolean
	''' <summary>Whether the columns take the width of their contents instead of the given widths.</summary>
	Public Property AutoSizeCols As Boolean
	''' <summary>The column whose value a chosen row writes into Text.</summary>
	Public Property ColToSelect As Integer
	''' <summary>Width of the list; -1 for the sum of the columns' widths.</summary>
	Public Property LargeurListeView As Integer = -1
	''' <summary>Rows shown at once in the list; more scroll.</summary>
	Public Property MaxDropDownLstVItems As Integer = 8

	Public Property ArrowBackColor As Color
		Get
			Return PnlFleche.BackColor
		End Get
		Set(ByVal Valeur As Color)
			PnlFleche.BackColor = Valeur
		End Set
	End Property

	Public Property HeadingBackColor As Color
		Get
			Return LblTitre.BackColor
		End Get
		Set(ByVal Valeur As Color)
			LblTitre.BackColor = Valeur
		End Set
	End Property

	Public Property HeadingForeColor As Color
		Get
			Return LblTitre.ForeColor
		End Get
		Set(ByVal Valeur As Color)
			LblTitre.ForeColor = Valeur
		End Set
	End Property

	''' <summary>Title shown above the list's columns.</summary>
	Public Property Titre As String
		Get
			Return LblTitre.Text
		End Get
		Set(ByVal Valeur As String)
			LblTitre.Text = Valeur
		End Set
	End Property

	Public Sub New()
		TxtSaisie.BorderStyle = BorderStyle.None
		TxtSaisie.Dock = DockStyle.Fill
		PnlFleche.Dock = DockStyle.Right
		PnlFleche.Width = 16
		PnlFleche.Cursor = Cursors.Hand
		Controls.Add(TxtSaisie)
		Controls.Add(PnlFleche)

		LblTitre.Dock = DockStyle.Top
		LblTitre.Height = Font.Height + 4
		LblTitre.TextAlign = ContentAlignment.MiddleLeft
		LstListe.Dock = DockStyle.Fill
		LstListe.View = View.Details
		LstListe.FullRowSelect = True
		LstListe.MultiSelect = False
		LstListe.HideSelection = False
		LstListe.HeaderStyle = ColumnHeaderStyle.Nonclickable
		PnlListe.Controls.Add(LstListe)
		PnlListe.Controls.Add(LblTitre)
		Dim Hote As New ToolStripControlHost(PnlListe)
		Hote.Margin = Padding.Empty
		Hote.Padding = Padding.Empty
		Hote.AutoSize = False
		Deroulant.Padding = Padding.Empty
		Deroulant.AutoSize = False
		Deroulant.Items.Add(Hote)
	End Sub

	'=== Texte et ligne choisie ===
	Public Overrides Property Text As String
		Get
			Return TxtSaisie.Text
		End Get
		Set(ByVal Valeur As String)
			TxtSaisie.Text = Valeur
		End Set
	End Property

	''' <summary>The row whose column ColToSelect is Text, -1 for none; setting a row writes its value into Text.</summary>
	Public Property SelectedIndex As Integer
		Get
			Return vIndex
		End Get
		Set(ByVal Valeur As Integer)
			If Valeur >= 0 And Valeur < Lignes.Count Then
				TxtSaisie.Text = Valeur_Colonne(Valeur)
				vIndex = Valeur
			Else
				vIndex = -1
			End If
		End Set
	End Property

	Private Function Valeur_Colonne(ByVal Ligne As Integer) As String
		If ColToSelect < Lignes(Ligne).Length Then Return Lignes(Ligne)(ColToSelect)
		Return ""
	End Function

	Private Sub TxtSaisie_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtSaisie.TextChanged
		vIndex = -1
		For i As Integer = 0 To Lignes.Count - 1
			If Valeur_Colonne(i) = TxtSaisie.Text Then
				vIndex = i
				Exit For
			End If
		Next
		OnTextChanged(EventArgs.Empty)
	End Sub

	'=== Remplissage (RemplirObjTextDropList) ===
	''' <summary>Empties the list and gives it these columns.</summary>
	Public Sub DefinirColonnes(ByVal Entetes() As String, ByVal Largeurs() As Integer)
		Lignes.Clear()
		LigneSurvolee = Nothing
		LstListe.Items.Clear()
		LstListe.Columns.Clear()
		For i As Integer = 0 To Entetes.Length - 1
			LstListe.Columns.Add(Entetes(i), If(i < Largeurs.Length, Largeurs(i), 80))
		Next
		vIndex = -1
	End Sub

	''' <summary>Adds a row, one value a column.</summary>
	Public Sub AjouterLigne(ByVal ParamArray Valeurs() As String)
		Lignes.Add(Valeurs)
		LstListe.Items.Add(New ListViewItem(Valeurs))
		If vIndex < 0 AndAlso Valeur_Colonne(Lignes.Count - 1) = TxtSaisie.Text Then vIndex = Lignes.Count - 1
	End Sub

	'=== Liste déroulante ===
	Private Sub Derouler()
		If Deroulant.Visible Then
			Deroulant.Close()
			Exit Sub
		End If
		If AutoSizeCols And LstListe.Items.Count > 0 Then LstListe.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		Dim Largeur As Integer = LargeurListeView
		If Largeur < 0 Then
			Largeur = SystemInformation.VerticalScrollBarWidth + 6
			For Each Colonne As ColumnHeader In LstListe.Columns
				Largeur += Colonne.Width
			Next
		End If
		PnlListe.Font = Font
		LblTitre.Height = Font.Height + 4
		Dimensionner(Largeur, Font.Height + 5, Font.Height + 8)
		Deroulant.Show(Me, New Point(0, Height))
		' The heights of a row and of the column headings are known once the list is shown.
		If LstListe.Items.Count > 0 Then
			Dim Ligne As Rectangle = LstListe.GetItemRect(0)
			If Ligne.Height > 0 Then Dimensionner(Largeur, Ligne.Height, Ligne.Top)
		End If
		If vIndex >= 0 Then
			LstListe.Items(vIndex).Selected = True
			LstListe.Items(vIndex).Focused = True
			LstListe.EnsureVisible(vIndex)
		End If
		LstListe.Focus()
	End Sub

	''' <summary>Sizes the list for MaxDropDownLstVItems rows at most under the title and the headings.</summary>
	Private Sub Dimensionner(ByVal Largeur As Integer, ByVal HauteurLigne As Integer, ByVal HauteurEntetes As Integer)
		Dim NbVues As Integer = Math.Max(1, Math.Min(Lignes.Count, MaxDropDownLstVItems))
		PnlListe.Size = New Size(Math.Max(Largeur, Width), LblTitre.Height + HauteurEntetes + HauteurLigne * NbVues + 4)
		Deroulant.Items(0).Size = PnlListe.Size
		Deroulant.Size = PnlListe.Size
	End Sub

	''' <summary>The drop-down, whose arrow keys move through the list's rows.</summary>
	Private Class ListeDeroulante
		Inherits ToolStripDropDown

		Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
			Dim Liste As ListView = CType(CType(Items(0), ToolStripControlHost).Control.Controls(0), ListView)
			If (keyData = Keys.Up Or keyData = Keys.Down) And Liste.Items.Count > 0 Then
				Dim Ligne As Integer = If(Liste.FocusedItem Is Nothing, -1, Liste.FocusedItem.Index)
				Ligne = Math.Max(0, Math.Min(Liste.Items.Count - 1, Ligne + If(keyData = Keys.Up, -1, 1)))
				Liste.Items(Ligne).Selected = True
				Liste.Items(Ligne).Focused = True
				Liste.EnsureVisible(Ligne)
				Return True
			End If
			Return MyBase.ProcessDialogKey(keyData)
		End Function
	End Class

	Private Sub Choisir(ByVal Ligne As ListViewItem)
		If Ligne Is Nothing Then Exit Sub
		Deroulant.Close()
		SelectedIndex = Ligne.Index
		TxtSaisie.Focus()
		TxtSaisie.SelectAll()
	End Sub

	Private Sub PnlFleche_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PnlFleche.Click
		Derouler()
	End Sub

	Private Sub TxtSaisie_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtSaisie.KeyDown
		If e.KeyCode = Keys.F4 Or (e.Alt And e.KeyCode = Keys.Down) Then
			e.Handled = True
			Derouler()
		End If
	End Sub

	Private Sub LstListe_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LstListe.MouseClick
		Choisir(LstListe.GetItemAt(e.X, e.Y))
	End Sub

	Private Sub LstListe_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LstListe.KeyDown
		If e.KeyCode = Keys.Enter Then Choisir(LstListe.FocusedItem)
	End Sub

	Private Sub LstListe_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LstListe.MouseMove
		If Not vBoolHoverRect Then Exit Sub
		Dim Ligne As ListViewItem = LstListe.GetItemAt(e.X, e.Y)
		If Ligne Is LigneSurvolee Then Exit Sub
		If LigneSurvolee IsNot Nothing Then LigneSurvolee.BackColor = LstListe.BackColor
		If Ligne IsNot Nothing Then Ligne.BackColor = RowHoverColor
		LigneSurvolee = Ligne
	End Sub

	'=== Dessin ===
	Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
		MyBase.OnBackColorChanged(e)
		TxtSaisie.BackColor = BackColor
	End Sub

	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
		MyBase.OnPaint(e)
		ControlPaint.DrawBorder(e.Graphics, ClientRectangle, BorderColor, ButtonBorderStyle.Solid)
	End Sub

	Private Sub PnlFleche_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PnlFleche.Paint
		Dim X As Integer = PnlFleche.Width \ 2, Y As Integer = PnlFleche.Height \ 2
		Using Pinceau As New SolidBrush(If(Enabled, ArrowColor, SystemColors.GrayText))
			e.Graphics.FillPolygon(Pinceau, {New Point(X - 4, Y - 2), New Point(X + 4, Y - 2), New Point(X, Y + 3)})
		End Using
	End Sub

	Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
		MyBase.OnEnabledChanged(e)
		PnlFleche.Invalidate()
	End Sub
End Class
