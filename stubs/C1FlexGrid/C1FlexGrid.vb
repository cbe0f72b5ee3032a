' Stand-in for the commercial grid control C1.Win.C1FlexGrid.C1FlexGrid (with its styles, cell
' ranges, enums and sort event), which cannot be had here. It holds only the members that the
' program calls, written from its callers: a painted grid whose first Rows.Fixed rows are header
' rows counted in Item(r, c), and whose first Cols.Fixed columns do not scroll.
'
' ColumnInfo reads "count,fixed,...,Columns:" followed by tab-separated entries
' "n{Width:w;Caption:text;Visible:False;AllowSorting:False;Style:"DataType:System.Boolean;TextAlign:RightCenter;";}".
' StyleInfo reads tab- or line-separated entries "Name{BackColor:color;ForeColor:color;Font:font;}"
' where Name is a CellStyleEnum name (Normal, Fixed, Highlight) or a custom style's name.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Linq

''' <summary>
''' Imitates a painted data grid whose rows, in Lignes, hold values, styles and images by column,
''' with the first Rows.Fixed rows as headers and the first Cols.Fixed columns kept in place when
''' scrolling. Changes to rows, columns, styles or cells go through Rafraichir, which sizes the
''' scroll bars and repaints unless Redraw is False. Painting, mouse hit tests and ShowCell all lay
''' out the visible rows and columns from the scroll bar positions. A press or a key moves the
''' cursor row and raises SelChange, and a left click on a header sorts the data rows and raises
''' AfterSort.
''' </summary>
Public Enum AutoSearchEnum
	None
	FromTop
	FromCursor
End Enum

Public Enum AllowDraggingEnum
	None
	Columns
	Rows
	Both
End Enum

Public Enum AllowResizingEnum
	None
	Columns
	Rows
	Both
End Enum

Public Enum AllowSortingEnum
	None
	SingleColumn
End Enum

Public Enum SelectionModeEnum
	[Default]
	Cell
	Row
End Enum

Public Enum TextAlignEnum
	LeftCenter
	CenterCenter
	RightCenter
End Enum

Public Enum SortFlags
	None = 0
	Ascending = 1
	Descending = 2
End Enum

Public Enum CellStyleEnum
	Normal = 0
	Fixed = 1
	Highlight = 2
	Subtotal0 = 10
	FirstCustomStyle = 30
End Enum

Public Class SortColEventArgs
	Inherits EventArgs
	Public ReadOnly Property Col As Integer
	Public ReadOnly Property Order As SortFlags
	Public Sub New(ByVal Col As Integer, ByVal Order As SortFlags)
		Me.Col = Col
		Me.Order = Order
	End Sub
End Class

Public Delegate Sub SortColEventHandler(ByVal sender As Object, ByVal e As SortColEventArgs)

''' <summary>Colours and font of cells; an empty colour or no font takes the grid's.</summary>
Public Class CellStyle
	Public Property Name As String
	Public Property ForeColor As Color = Color.Empty
	Public Property BackColor As Color = Color.Empty
	Public Property Font As Font
End Class

''' <summary>The grid's styles by CellStyleEnum or by name; a style asked for and not there yet is made.</summary>
Public Class CellStyleCollection
	Private ReadOnly Liste As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

	Default Public ReadOnly Property Item(ByVal Style As CellStyleEnum) As CellStyle
		Get
			Return Item(Style.ToString())
		End Get
	End Property

	Default Public ReadOnly Property Item(ByVal Nom As String) As CellStyle
		Get
			If Not Liste.ContainsKey(Nom) Then Liste(Nom) = New CellStyle With {.Name = Nom}
			Return Liste(Nom)
		End Get
	End Property

	''' <summary>A new style named Nom with the colours and font of Base.</summary>
	Public Function Add(ByVal Nom As String, ByVal Base As CellStyleEnum) As CellStyle
		Dim B As CellStyle = Item(Base)
		Liste(Nom) = New CellStyle With {.Name = Nom, .ForeColor = B.ForeColor, .BackColor = B.BackColor, .Font = B.Font}
		Return Liste(Nom)
	End Function
End Class

''' <summary>A block of cells; setting its Style gives every cell of the block that style.</summary>
Public Class CellRange
	Private ReadOnly Grille As C1FlexGrid
	Private ReadOnly L1, C1, L2, C2 As Integer

	Friend Sub New(ByVal Grille As C1FlexGrid, ByVal L1 As Integer, ByVal C1 As Integer, ByVal L2 As Integer, ByVal C2 As Integer)
		Me.Grille = Grille
		Me.L1 = Math.Min(L1, L2) : Me.L2 = Math.Max(L1, L2)
		Me.C1 = Math.Min(C1, C2) : Me.C2 = Math.Max(C1, C2)
	End Sub

	Public Property Style As CellStyle
		Get
			Return Grille.Lignes(L1).Styles(C1)
		End Get
		Set(ByVal value As CellStyle)
			For l As Integer = L1 To L2
				For c As Integer = C1 To C2
					Grille.Lignes(l).Styles(c) = value
				Next
			Next
			Grille.Rafraichir()
		End Set
	End Property
End Class

Public Class Column
	Private ReadOnly Grille As C1FlexGrid
	Friend Index As Integer
	''' <summary>Width in pixels; -1 until set, then drawn at the default width.</summary>
	Public Property Width As Integer = -1
	Public Property Visible As Boolean = True
	Public Property TextAlign As TextAlignEnum = TextAlignEnum.LeftCenter
	Public Property DataType As Type
	Public Property AllowSorting As Boolean = True

	Friend Sub New(ByVal Grille As C1FlexGrid, ByVal Index As Integer)
		Me.Grille = Grille
		Me.Index = Index
	End Sub

	''' <summary>The text of row 0 in this column.</summary>
	Public Property Caption As String
		Get
			If Grille.Lignes.Count = 0 Then Return ""
			Return CStr(If(Grille.Lignes(0).Valeurs(Index), ""))
		End Get
		Set(ByVal value As String)
			If Grille.Lignes.Count > 0 Then Grille(0, Index) = value
		End Set
	End Property
End Class

Public Class ColumnCollection
	Private ReadOnly Grille As C1FlexGrid
	Friend ReadOnly Liste As New List(Of Column)
	Private _Fixed As Integer

	Friend Sub New(ByVal Grille As C1FlexGrid)
		Me.Grille = Grille
	End Sub

	Public Property Count As Integer
		Get
			Return Liste.Count
		End Get
		Set(ByVal value As Integer)
			Do While Liste.Count > value
				Liste.RemoveAt(Liste.Count - 1)
			Loop
			Do While Liste.Count < value
				Liste.Add(New Column(Grille, Liste.Count))
			Loop
			For Each L As Ligne In Grille.Lignes
				L.Redimensionner(value)
			Next
			If Grille.ColCourante >= value Then Grille.ColCourante = value - 1
			Grille.Rafraichir()
		End Set
	End Property

	''' <summary>The columns on the left that do not scroll.</summary>
	Public Property Fixed As Integer
		Get
			Return _Fixed
		End Get
		Set(ByVal value As Integer)
			_Fixed = value
			Grille.Rafraichir()
		End Set
	End Property

	Default Public ReadOnly Property Item(ByVal Index As Integer) As Column
		Get
			Return Liste(Index)
		End Get
	End Property
End Class

Public Class RowCollection
	Private ReadOnly Grille As C1FlexGrid
	Private _Fixed As Integer = 1
	Private _DefaultSize As Integer = 19

	Friend Sub New(ByVal Grille As C1FlexGrid)
		Me.Grille = Grille
	End Sub

	''' <summary>All rows, the header rows included: Count = Fixed leaves only the headers.</summary>
	Public Property Count As Integer
		Get
			Return Grille.Lignes.Count
		End Get
		Set(ByVal value As Integer)
			If value < Grille.Lignes.Count Then Grille.Lignes.RemoveRange(value, Grille.Lignes.Count - value)
			Do While Grille.Lignes.Count < value
				Grille.Lignes.Add(New Ligne(Grille.Cols.Count))
			Loop
			If Grille.LigneCourante >= value Then Grille.LigneCourante = -1
			Grille.Rafraichir()
		End Set
	End Property

	''' <summary>The header rows at the top.</summary>
	Public Property Fixed As Integer
		Get
			Return _Fixed
		End Get
		Set(ByVal value As Integer)
			_Fixed = value
			Grille.Rafraichir()
		End Set
	End Property

	''' <summary>Height in pixels of a row not sized by AutoSizeRows.</summary>
	Public Property DefaultSize As Integer
		Get
			Return _DefaultSize
		End Get
		Set(ByVal value As Integer)
			_DefaultSize = value
			Grille.Rafraichir()
		End Set
	End Property
End Class

''' <summary>One row: its values, styles and images by column, and its height (0 = Rows.DefaultSize).</summary>
Friend Class Ligne
	Public Valeurs() As Object
	Public Styles() As CellStyle
	Public Images() As Image
	Public Hauteur As Integer

	Public Sub New(ByVal NbCols As Integer)
		Redimensionner(NbCols)
	End Sub

	Public Sub Redimensionner(ByVal NbCols As Integer)
		ReDim Preserve Valeurs(NbCols - 1)
		ReDim Preserve Styles(NbCols - 1)
		ReDim Preserve Images(NbCols - 1)
	End Sub
End Class

<DesignerCategory("Code")>
Public Class C1FlexGrid
	Inherits Control
	Implements ISupportInitialize

	Public Event SelChange As EventHandler
	Public Event AfterSort As SortColEventHandler

	Friend ReadOnly Lignes As New List(Of Ligne)
	Private ReadOnly _Rows As RowCollection
	Private ReadOnly _Cols As ColumnCollection
	Private ReadOnly _Styles As New CellStyleCollection
	Friend LigneCourante As Integer = -1
	Friend ColCourante As Integer = -1
	Private _MouseRow As Integer = -1
	Private _MouseCol As Integer = -1
	Private _Redraw As Boolean = True
	Private _ColumnInfo As String = ""
	Private _StyleInfo As String = ""
	Private ColTri As Integer = -1
	Private OrdreTri As SortFlags = SortFlags.None
	Private LigneAppui As Integer = -1
	Private ColAppui As Integer = -1
	Private ReadOnly BarreV As New VScrollBar
	Private ReadOnly BarreH As New HScrollBar
	Private Const LargeurDefaut As Integer = 60

	''' <summary>
	''' Of these options only AllowSorting changes anything here: the grid never edits, drags or
	''' resizes cells, never searches as keys are typed and ignores SelectionMode, whereas the
	''' library's grid does each of these when the option is set.
	''' </summary>
	Public Property AllowDragging As AllowDraggingEnum
	Public Property AllowEditing As Boolean = True
	Public Property AllowResizing As AllowResizingEnum
	Public Property AllowSorting As AllowSortingEnum = AllowSortingEnum.SingleColumn
	Public Property AutoGenerateColumns As Boolean = True
	Public Property AutoResize As Boolean
	Public Property AutoSearch As AutoSearchEnum
	Public Property SelectionMode As SelectionModeEnum

	Public Sub New()
		SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.Selectable Or ControlStyles.ResizeRedraw, True)
		_Rows = New RowCollection(Me)
		_Cols = New ColumnCollection(Me)
		' A new grid holds its header row: forms caption the columns before filling (FrmEmprunteurs).
		_Rows.Count = _Rows.Fixed
		BackColor = SystemColors.Window
		BarreV.Dock = DockStyle.Right
		BarreH.Dock = DockStyle.Bottom
		BarreV.Visible = False
		BarreH.Visible = False
		Controls.Add(BarreV)
		Controls.Add(BarreH)
		AddHandler BarreV.ValueChanged, AddressOf Defilement
		AddHandler BarreH.ValueChanged, AddressOf Defilement
	End Sub

	Public Sub BeginInit() Implements ISupportInitialize.BeginInit
	End Sub

	Public Sub EndInit() Implements ISupportInitialize.EndInit
		Rafraichir()
	End Sub

	Public ReadOnly Property Rows As RowCollection
		Get
			Return _Rows
		End Get
	End Property

	Public ReadOnly Property Cols As ColumnCollection
		Get
			Return _Cols
		End Get
	End Property

	Public ReadOnly Property Styles As CellStyleCollection
		Get
			Return _Styles
		End Get
	End Property

	Private _ExtendLastCol As Boolean
	''' <summary>The last visible column stretches to the grid's right edge.</summary>
	Public Property ExtendLastCol As Boolean
		Get
			Return _ExtendLastCol
		End Get
		Set(ByVal value As Boolean)
			_ExtendLastCol = value
			Rafraichir()
		End Set
	End Property

	''' <summary>The value of a cell; row 0 (and every row under Rows.Fixed) is a header row.</summary>
	Default Public Property Item(ByVal Ligne As Integer, ByVal Colonne As Integer) As Object
		Get
			Return Lignes(Ligne).Valeurs(Colonne)
		End Get
		Set(ByVal value As Object)
			Lignes(Ligne).Valeurs(Colonne) = Convertir(Ligne, Colonne, value)
			Rafraichir()
		End Set
	End Property

	''' <summary>A data cell takes its column's DataType when it has one (a Boolean column reads "0", "False", "True").</summary>
	Private Function Convertir(ByVal Ligne As Integer, ByVal Colonne As Integer, ByVal Valeur As Object) As Object
		Dim T As Type = _Cols(Colonne).DataType
		If Ligne < _Rows.Fixed OrElse T Is Nothing OrElse T Is GetType(String) OrElse Valeur Is Nothing OrElse IsDBNull(Valeur) Then Return Valeur
		If T Is GetType(Boolean) Then
			If TypeOf Valeur Is String AndAlso Trim(Valeur) = "" Then Return False
			Return CBool(Valeur)
		End If
		If TypeOf Valeur Is String AndAlso Not IsNumeric(Valeur) Then Return Valeur
		Try
			Return Convert.ChangeType(Valeur, T)
		Catch ex As Exception
			Return Valeur
		End Try
	End Function

	''' <summary>The cursor row (-1 when none); setting it raises SelChange when it changes.</summary>
	Public Property Row As Integer
		Get
			Return LigneCourante
		End Get
		Set(ByVal value As Integer)
			If value = LigneCourante Then Exit Property
			LigneCourante = value
			Rafraichir()
			RaiseEvent SelChange(Me, EventArgs.Empty)
		End Set
	End Property

	Public Property Col As Integer
		Get
			Return ColCourante
		End Get
		Set(ByVal value As Integer)
			If value = ColCourante Then Exit Property
			ColCourante = value
			Rafraichir()
			RaiseEvent SelChange(Me, EventArgs.Empty)
		End Set
	End Property

	''' <summary>The row under the mouse (-1 outside the cells).</summary>
	Public ReadOnly Property MouseRow As Integer
		Get
			Return _MouseRow
		End Get
	End Property

	Public ReadOnly Property MouseCol As Integer
		Get
			Return _MouseCol
		End Get
	End Property

	''' <summary>While False the grid is not painted.</summary>
	Public Property Redraw As Boolean
		Get
			Return _Redraw
		End Get
		Set(ByVal value As Boolean)
			_Redraw = value
			Rafraichir()
		End Set
	End Property

	''' <summary>Adds a row at the end, its tab-separated fields filling the columns from 0.</summary>
	Public Sub AddItem(ByVal Texte As String)
		AddItem(Texte, Lignes.Count)
	End Sub

	''' <summary>Inserts a row at index Ligne, its tab-separated fields filling the columns from 0.</summary>
	Public Sub AddItem(ByVal Texte As String, ByVal Ligne As Integer)
		Lignes.Insert(Ligne, New Ligne(_Cols.Count))
		Dim Champs() As String = Split(Texte, vbTab)
		For c As Integer = 0 To Math.Min(Champs.Length, _Cols.Count) - 1
			Lignes(Ligne).Valeurs(c) = Convertir(Ligne, c, Champs(c))
		Next
		If LigneCourante >= Ligne Then LigneCourante += 1
		Rafraichir()
		If LigneCourante < _Rows.Fixed Then Row = _Rows.Fixed
	End Sub

	Public Sub RemoveItem(ByVal Ligne As Integer)
		Lignes.RemoveAt(Ligne)
		If LigneCourante >= Lignes.Count Then LigneCourante = Lignes.Count - 1
		If LigneCourante < _Rows.Fixed Then LigneCourante = -1
		Rafraichir()
	End Sub

	''' <summary>The first row from LigneDepart whose text in Colonne equals Valeur (or starts with it when not PleinTexte), -1 when none; Boucle goes on from the top.</summary>
	Public Function FindRow(ByVal Valeur As Object, ByVal LigneDepart As Integer, ByVal Colonne As Integer, ByVal Casse As Boolean, Optional ByVal PleinTexte As Boolean = True, Optional ByVal Boucle As Boolean = False) As Integer
		Dim Cherche As String = CStr(If(Valeur, ""))
		Dim Comparaison As StringComparison = If(Casse, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
		Dim Ordre As New List(Of Integer)
		For l As Integer = Math.Max(LigneDepart, 0) To Lignes.Count - 1
			Ordre.Add(l)
		Next
		If Boucle Then
			For l As Integer = _Rows.Fixed To Math.Min(LigneDepart, Lignes.Count) - 1
				Ordre.Add(l)
			Next
		End If
		For Each l As Integer In Ordre
			Dim T As String = Texte(Lignes(l).Valeurs(Colonne))
			If (PleinTexte AndAlso String.Equals(T, Cherche, Comparaison)) OrElse (Not PleinTexte AndAlso T.StartsWith(Cherche, Comparaison)) Then Return l
		Next
		Return -1
	End Function

	Public Function GetCellRange(ByVal L1 As Integer, ByVal C1 As Integer, ByVal L2 As Integer, ByVal C2 As Integer) As CellRange
		Return New CellRange(Me, L1, C1, L2, C2)
	End Function

	Public Sub SetCellImage(ByVal Ligne As Integer, ByVal Colonne As Integer, ByVal Image As Image)
		Lignes(Ligne).Images(Colonne) = Image
		Rafraichir()
	End Sub

	''' <summary>Each visible column gets the width of its widest content.</summary>
	Public Sub AutoSizeCols()
		Using g As Graphics = CreateGraphics()
			For c As Integer = 0 To _Cols.Count - 1
				Dim Largeur As Integer = 20
				For l As Integer = 0 To Lignes.Count - 1
					Largeur = Math.Max(Largeur, LargeurContenu(g, l, c))
				Next
				_Cols(c).Width = Largeur
			Next
		End Using
		Rafraichir()
	End Sub

	''' <summary>Each row gets the height of its tallest content, at least Rows.DefaultSize.</summary>
	Public Sub AutoSizeRows()
		Using g As Graphics = CreateGraphics()
			For Each L As Ligne In Lignes
				Dim Hauteur As Integer = _Rows.DefaultSize
				For c As Integer = 0 To _Cols.Count - 1
					If L.Images(c) IsNot Nothing Then Hauteur = Math.Max(Hauteur, L.Images(c).Height + 3)
					Dim T As String = Texte(L.Valeurs(c))
					If T <> "" Then Hauteur = Math.Max(Hauteur, CInt(g.MeasureString(T, PoliceCellule(L.Styles(c))).Height) + 4)
				Next
				L.Hauteur = Hauteur
			Next
		End Using
		Rafraichir()
	End Sub

	''' <summary>Scrolls so that the cell is in view.</summary>
	Public Sub ShowCell(ByVal Ligne As Integer, ByVal Colonne As Integer)
		If Ligne >= _Rows.Fixed AndAlso BarreV.Visible Then
			Dim Visibles As List(Of Integer()) = LignesAffichees()
			Dim Derniere As Integer = If(Visibles.Count > 0, Visibles(Visibles.Count - 1)(0), -1)
			If Ligne - _Rows.Fixed < BarreV.Value Then
				BarreV.Value = Math.Max(0, Ligne - _Rows.Fixed)
			ElseIf Ligne >= Derniere Then
				BarreV.Value = Math.Min(BarreV.Maximum, BarreV.Value + Ligne - Derniere + 1)
			End If
		End If
		' Unlike the library's ShowCell, which scrolls a cell into view from either side, this one
		' scrolls only for a column left of the scroll position and leaves a column beyond the
		' right edge out of view.
		If Colonne >= _Cols.Fixed AndAlso BarreH.Visible AndAlso Colonne - _Cols.Fixed < BarreH.Value Then BarreH.Value = Colonne - _Cols.Fixed
	End Sub

	''' <summary>
	''' Prints the grid's rows under Titre on the default printer, the header rows at the top of
	''' each page; when the columns are wider than the page, font and images are made smaller.
	''' </summary>
	Public Sub Imprimer(ByVal Titre As String)
		Dim Doc As New PrintDocument
		Doc.DocumentName = Titre
		Dim Suivante As Integer = _Rows.Fixed
		AddHandler Doc.PrintPage,
			Sub(s As Object, e As PrintPageEventArgs)
				' The page is drawn on a bitmap of two pixels per hundredth of an inch, then printed.
				Dim Zone As Rectangle = e.MarginBounds
				Using Page As New Bitmap(Zone.Width * 2, Zone.Height * 2), g As Graphics = Graphics.FromImage(Page)
					g.Clear(Color.White)
					g.ScaleTransform(2, 2)
					Dim Y As Single = 0
					Using PoliceTitre As New Font(Font.FontFamily, 14, FontStyle.Bold)
						g.DrawString(Titre, PoliceTitre, Brushes.Black, 0, 0)
						Y += g.MeasureString(Titre, PoliceTitre).Height + 10
					End Using
					Dim Colonnes As New List(Of Integer)
					For c As Integer = 0 To _Cols.Count - 1
						If _Cols(c).Visible Then Colonnes.Add(c)
					Next
					Dim Facteur As Single = 1
					Dim Police As Font = PoliceCellule(Nothing)
					Dim Largeurs As Dictionary(Of Integer, Integer) = LargeursImpression(g, Colonnes, Police, Facteur)
					Dim Total As Integer = Largeurs.Values.Sum()
					Dim Taille As Single = Police.Size
					Do While Total > Zone.Width AndAlso Facteur > 0.2
						Facteur = Facteur * Zone.Width / CSng(Total)
						Police = New Font(Police.FontFamily, Taille * Facteur, Police.Style)
						Largeurs = LargeursImpression(g, Colonnes, Police, Facteur)
						Total = Largeurs.Values.Sum()
					Loop
					Dim l As Integer = 0
					Dim Imprimee As Boolean = False
					Dim HauteurTexte As Integer = CInt(g.MeasureString("Ag", Police).Height) + 4
					Do While l < Lignes.Count
						If l = _Rows.Fixed AndAlso l < Suivante Then l = Suivante
						If l >= Lignes.Count Then Exit Do
						Dim H As Integer = HauteurTexte
						For Each c As Integer In Colonnes
							If Lignes(l).Images(c) IsNot Nothing Then H = Math.Max(H, CInt(Lignes(l).Images(c).Height * Facteur) + 2)
						Next
						If l >= _Rows.Fixed AndAlso Imprimee AndAlso Y + H > Zone.Height Then Exit Do
						Dim X As Integer = 0
						For Each c As Integer In Colonnes
							DessinerCellule(g, l, c, New Rectangle(X, CInt(Y), Largeurs(c), H), False, Police, Facteur)
							X += Largeurs(c)
						Next
						Y += H
						If l >= _Rows.Fixed Then Imprimee = True : Suivante = l + 1
						l += 1
					Loop
					e.Graphics.DrawImage(Page, Zone)
				End Using
				e.HasMorePages = Suivante < Lignes.Count
			End Sub
		Doc.Print()
	End Sub

	''' <summary>Each printed column's width: its widest content measured on the printer.</summary>
	Private Function LargeursImpression(ByVal g As Graphics, ByVal Colonnes As List(Of Integer), ByVal Police As Font, ByVal Facteur As Single) As Dictionary(Of Integer, Integer)
		Dim R As New Dictionary(Of Integer, Integer)
		For Each c As Integer In Colonnes
			R(c) = 10
			For l As Integer = 0 To Lignes.Count - 1
				R(c) = Math.Max(R(c), LargeurContenu(g, l, c, Police, Facteur))
			Next
		Next
		Return R
	End Function

	''' <summary>Column layout, see the top of this file.</summary>
	Public Property ColumnInfo As String
		Get
			Return _ColumnInfo
		End Get
		Set(ByVal value As String)
			_ColumnInfo = value
			Dim Parties() As String = value.Split(New String() {"Columns:"}, 2, StringSplitOptions.None)
			Dim Tete() As String = Parties(0).Split(","c)
			_Cols.Count = CInt(Tete(0))
			If Tete.Length > 1 AndAlso IsNumeric(Tete(1)) Then _Cols.Fixed = CInt(Tete(1))
			If Parties.Length < 2 Then Exit Property
			For Each Entree As String In Parties(1).Split(New Char() {ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
				Dim p As Integer = Entree.IndexOf("{"c)
				If p <= 0 OrElse Not IsNumeric(Entree.Substring(0, p)) Then Continue For
				Dim n As Integer = CInt(Entree.Substring(0, p))
				If n >= _Cols.Count Then Continue For
				For Each Cle As KeyValuePair(Of String, String) In LireCles(Entree.Substring(p + 1).TrimEnd("}"c))
					Select Case Cle.Key
						Case "Width" : _Cols(n).Width = CInt(Cle.Value)
						Case "Caption" : _Cols(n).Caption = Cle.Value
						Case "Visible" : _Cols(n).Visible = CBool(Cle.Value)
						Case "AllowSorting" : _Cols(n).AllowSorting = CBool(Cle.Value)
						Case "Style"
							For Each S As KeyValuePair(Of String, String) In LireCles(Cle.Value)
								Dim Alignement As TextAlignEnum
								If S.Key = "DataType" Then _Cols(n).DataType = Type.GetType(S.Value)
								If S.Key = "TextAlign" AndAlso [Enum].TryParse(S.Value, Alignement) Then _Cols(n).TextAlign = Alignement
							Next
					End Select
				Next
			Next
		End Set
	End Property

	''' <summary>Styles' colours and fonts, see the top of this file.</summary>
	Public Property StyleInfo As String
		Get
			Return _StyleInfo
		End Get
		Set(ByVal value As String)
			_StyleInfo = value
			For Each Entree As String In value.Split(New Char() {ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
				Dim p As Integer = Entree.IndexOf("{"c)
				If p <= 0 Then Continue For
				Dim S As CellStyle = _Styles(Entree.Substring(0, p).Trim())
				For Each Cle As KeyValuePair(Of String, String) In LireCles(Entree.Substring(p + 1).TrimEnd("}"c))
					' Only BackColor, ForeColor and Font are read; other keys of the library's
					' style format, such as TextAlign or Border, are skipped without effect.
					Select Case Cle.Key
						Case "BackColor" : S.BackColor = ColorTranslator.FromHtml(Cle.Value)
						Case "ForeColor" : S.ForeColor = ColorTranslator.FromHtml(Cle.Value)
						Case "Font" : S.Font = New FontConverter().ConvertFromInvariantString(Cle.Value)
					End Select
				Next
			Next
			Rafraichir()
		End Set
	End Property

	''' <summary>Reads "Key:value;Key:"quoted;value";..." into pairs.</summary>
	Private Shared Function LireCles(ByVal s As String) As List(Of KeyValuePair(Of String, String))
		Dim R As New List(Of KeyValuePair(Of String, String))
		Dim i As Integer = 0
		Do While i < s.Length
			Dim d As Integer = s.IndexOf(":"c, i)
			If d < 0 Then Exit Do
			Dim Cle As String = s.Substring(i, d - i).Trim()
			Dim f As Integer
			Dim Valeur As String
			If d + 1 < s.Length AndAlso s(d + 1) = """"c Then
				f = s.IndexOf(""""c, d + 2)
				If f < 0 Then f = s.Length
				Valeur = s.Substring(d + 2, f - d - 2)
				f = s.IndexOf(";"c, Math.Min(f, s.Length))
				If f < 0 Then f = s.Length
			Else
				f = s.IndexOf(";"c, d + 1)
				If f < 0 Then f = s.Length
				Valeur = s.Substring(d + 1, f - d - 1)
			End If
			R.Add(New KeyValuePair(Of String, String)(Cle, Valeur.Trim()))
			i = f + 1
		Loop
		Return R
	End Function

	'=== Drawing ===
	Friend Sub Rafraichir()
		If Not _Redraw Then Exit Sub
		MiseAJourBarres()
		Invalidate()
	End Sub

	Private Sub Defilement(ByVal sender As Object, ByVal e As EventArgs)
		Invalidate()
	End Sub

	Private Shared Function Texte(ByVal Valeur As Object) As String
		If Valeur Is Nothing OrElse IsDBNull(Valeur) Then Return ""
		Return CStr(Valeur)
	End Function

	Private Function PoliceCellule(ByVal S As CellStyle) As Font
		If S IsNot Nothing AndAlso S.Font IsNot Nothing Then Return S.Font
		If _Styles(CellStyleEnum.Normal).Font IsNot Nothing Then Return _Styles(CellStyleEnum.Normal).Font
		Return Font
	End Function

	Private Function EstCaseACocher(ByVal Ligne As Integer, ByVal Colonne As Integer) As Boolean
		Return Ligne >= _Rows.Fixed AndAlso _Cols(Colonne).DataType Is GetType(Boolean)
	End Function

	Private Function LargeurContenu(ByVal g As Graphics, ByVal Ligne As Integer, ByVal Colonne As Integer, Optional ByVal Police As Font = Nothing, Optional ByVal Facteur As Single = 1) As Integer
		Dim L As Ligne = Lignes(Ligne)
		If EstCaseACocher(Ligne, Colonne) Then Return 24
		Dim Largeur As Integer = 6
		If L.Images(Colonne) IsNot Nothing Then Largeur += CInt(L.Images(Colonne).Width * Facteur) + 2
		Dim T As String = Texte(L.Valeurs(Colonne))
		If T <> "" Then Largeur += CInt(Math.Ceiling(g.MeasureString(T, If(Police, PoliceCellule(L.Styles(Colonne)))).Width))
		Return Largeur
	End Function

	Private Function LargeurColonne(ByVal Colonne As Integer) As Integer
		Return If(_Cols(Colonne).Width < 0, LargeurDefaut, _Cols(Colonne).Width)
	End Function

	Private Function HauteurLigne(ByVal Ligne As Integer) As Integer
		Return If(Lignes(Ligne).Hauteur > 0, Lignes(Ligne).Hauteur, _Rows.DefaultSize)
	End Function

	''' <summary>The columns in view: {column, x, width}; the fixed ones first, then from the horizontal scroll position.</summary>
	Private Function ColonnesAffichees() As List(Of Integer())
		Dim R As New List(Of Integer())
		Dim X As Integer = 0
		Dim Fin As Integer = ClientSize.Width - If(BarreV.Visible, BarreV.Width, 0)
		For c As Integer = 0 To _Cols.Count - 1
			If c >= _Cols.Fixed AndAlso c - _Cols.Fixed < BarreH.Value Then Continue For
			If Not _Cols(c).Visible Then Continue For
			If X >= Fin Then Exit For
			R.Add(New Integer() {c, X, LargeurColonne(c)})
			X += LargeurColonne(c)
		Next
		If _ExtendLastCol AndAlso R.Count > 0 AndAlso X < Fin Then R(R.Count - 1)(2) += Fin - X
		Return R
	End Function

	''' <summary>The rows in view: {row, y, height}; the header rows first, then from the vertical scroll position.</summary>
	Private Function LignesAffichees() As List(Of Integer())
		Dim R As New List(Of Integer())
		Dim Y As Integer = 0
		Dim Fin As Integer = ClientSize.Height - If(BarreH.Visible, BarreH.Height, 0)
		For l As Integer = 0 To Lignes.Count - 1
			If l >= _Rows.Fixed AndAlso l - _Rows.Fixed < BarreV.Value Then Continue For
			If Y >= Fin Then Exit For
			R.Add(New Integer() {l, Y, HauteurLigne(l)})
			Y += HauteurLigne(l)
		Next
		Return R
	End Function

	Private Sub MiseAJourBarres()
		Dim HauteurTotale As Integer = 0
		For l As Integer = 0 To Lignes.Count - 1
			HauteurTotale += HauteurLigne(l)
		Next
		Dim LargeurTotale As Integer = 0
		For c As Integer = 0 To _Cols.Count - 1
			If _Cols(c).Visible Then LargeurTotale += LargeurColonne(c)
		Next
		Dim NbLignes As Integer = Math.Max(0, Lignes.Count - _Rows.Fixed)
		Dim NbCols As Integer = Math.Max(0, _Cols.Count - _Cols.Fixed)
		BarreV.Visible = HauteurTotale > ClientSize.Height - If(BarreH.Visible, BarreH.Height, 0) AndAlso NbLignes > 1
		BarreH.Visible = LargeurTotale > ClientSize.Width - If(BarreV.Visible, BarreV.Width, 0) AndAlso NbCols > 1
		BarreV.Maximum = Math.Max(0, NbLignes - 1)
		BarreH.Maximum = Math.Max(0, NbCols - 1)
		BarreV.LargeChange = 1
		BarreH.LargeChange = 1
		If Not BarreV.Visible Then BarreV.Value = 0
		If Not BarreH.Visible Then BarreH.Value = 0
	End Sub

	Protected Overrides Sub OnResize(ByVal e As EventArgs)
		MyBase.OnResize(e)
		Rafraichir()
	End Sub

	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
		If Not _Redraw Then Exit Sub
		e.Graphics.Clear(BackColor)
		Dim Colonnes As List(Of Integer()) = ColonnesAffichees()
		For Each L As Integer() In LignesAffichees()
			For Each C As Integer() In Colonnes
				DessinerCellule(e.Graphics, L(0), C(0), New Rectangle(C(1), L(1), C(2), L(2)), True)
			Next
		Next
		ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
	End Sub

	''' <summary>One cell: background and text colours from its style (or the header's), the cursor row highlighted on screen, a tick box in a Boolean column, its image, its text.</summary>
	Private Sub DessinerCellule(ByVal g As Graphics, ByVal Ligne As Integer, ByVal Colonne As Integer, ByVal Zone As Rectangle, ByVal Ecran As Boolean, Optional ByVal Police As Font = Nothing, Optional ByVal Facteur As Single = 1)
		Dim L As Ligne = Lignes(Ligne)
		Dim S As CellStyle = L.Styles(Colonne)
		Dim Entete As Boolean = Ligne < _Rows.Fixed
		Dim Base As CellStyle = _Styles(If(Entete, CellStyleEnum.Fixed, CellStyleEnum.Normal))
		Dim Fond As Color = If(Entete, SystemColors.Control, SystemColors.Window)
		Dim Encre As Color = SystemColors.WindowText
		If Not Base.BackColor.IsEmpty Then Fond = Base.BackColor
		If Not Base.ForeColor.IsEmpty Then Encre = Base.ForeColor
		If S IsNot Nothing AndAlso Not S.BackColor.IsEmpty Then Fond = S.BackColor
		If S IsNot Nothing AndAlso Not S.ForeColor.IsEmpty Then Encre = S.ForeColor
		If Ecran AndAlso Not Entete AndAlso Ligne = LigneCourante AndAlso Focused Then
			Fond = If(_Styles(CellStyleEnum.Highlight).BackColor.IsEmpty, SystemColors.Highlight, _Styles(CellStyleEnum.Highlight).BackColor)
			If S Is Nothing OrElse S.ForeColor.IsEmpty Then Encre = SystemColors.HighlightText
		ElseIf Ecran AndAlso Not Entete AndAlso Ligne = LigneCourante Then
			Fond = Color.FromArgb((Fond.R * 2 + 173) \ 3, (Fond.G * 2 + 216) \ 3, (Fond.B * 2 + 230) \ 3)
		End If
		Using Pinceau As New SolidBrush(Fond)
			g.FillRectangle(Pinceau, Zone)
		End Using
		Using Trait As New Pen(If(Entete, SystemColors.ControlDark, Color.Silver))
			g.DrawLine(Trait, Zone.Right - 1, Zone.Top, Zone.Right - 1, Zone.Bottom - 1)
			g.DrawLine(Trait, Zone.Left, Zone.Bottom - 1, Zone.Right - 1, Zone.Bottom - 1)
		End Using
		If EstCaseACocher(Ligne, Colonne) Then
			Dim Case_ As New Rectangle(Zone.Left + (Zone.Width - 13) \ 2, Zone.Top + (Zone.Height - 13) \ 2, 12, 12)
			g.FillRectangle(Brushes.White, Case_)
			g.DrawRectangle(Pens.Black, Case_)
			If L.Valeurs(Colonne) IsNot Nothing AndAlso CBool(L.Valeurs(Colonne)) Then
				g.DrawLine(Pens.Black, Case_.Left + 2, Case_.Top + 6, Case_.Left + 5, Case_.Bottom - 2)
				g.DrawLine(Pens.Black, Case_.Left + 5, Case_.Bottom - 2, Case_.Right - 2, Case_.Top + 2)
			End If
			Exit Sub
		End If
		Dim T As String = Texte(L.Valeurs(Colonne))
		Dim Gauche As Integer = Zone.Left + 2
		Dim Image As Image = L.Images(Colonne)
		If Image IsNot Nothing Then
			Dim LI As Integer = CInt(Image.Width * Facteur), HI As Integer = CInt(Image.Height * Facteur)
			Dim XI As Integer = If(T = "", Zone.Left + (Zone.Width - LI) \ 2, Gauche)
			g.DrawImage(Image, XI, Zone.Top + (Zone.Height - HI) \ 2, LI, HI)
			Gauche += LI + 2
		End If
		If T = "" Then Exit Sub
		Using Format As New StringFormat(StringFormatFlags.NoWrap), Encrier As New SolidBrush(Encre)
			Format.LineAlignment = StringAlignment.Center
			If Ecran Then Format.Trimming = StringTrimming.EllipsisCharacter
			Select Case _Cols(Colonne).TextAlign
				Case TextAlignEnum.CenterCenter : Format.Alignment = StringAlignment.Center
				Case TextAlignEnum.RightCenter : Format.Alignment = StringAlignment.Far
				Case Else : Format.Alignment = StringAlignment.Near
			End Select
			g.DrawString(T, If(Police, PoliceCellule(S)), Encrier, New RectangleF(Gauche, Zone.Top, Zone.Right - Gauche - 2, Zone.Height), Format)
		End Using
	End Sub

	'=== Mouse and keys ===
	Private Sub PositionSouris(ByVal X As Integer, ByVal Y As Integer)
		_MouseRow = -1
		_MouseCol = -1
		For Each L As Integer() In LignesAffichees()
			If Y >= L(1) AndAlso Y < L(1) + L(2) Then _MouseRow = L(0)
		Next
		For Each C As Integer() In ColonnesAffichees()
			If X >= C(1) AndAlso X < C(1) + C(2) Then _MouseCol = C(0)
		Next
		If _MouseRow < 0 Then _MouseCol = -1
		If _MouseCol < 0 Then _MouseRow = -1
	End Sub

	Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
		PositionSouris(e.X, e.Y)
		MyBase.OnMouseMove(e)
	End Sub

	''' <summary>A press on a data cell (either button) makes it the cursor cell before MouseDown is raised.</summary>
	Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
		If CanFocus Then Focus()
		PositionSouris(e.X, e.Y)
		LigneAppui = _MouseRow
		ColAppui = _MouseCol
		If _MouseRow >= _Rows.Fixed Then
			Dim Changement As Boolean = _MouseRow <> LigneCourante OrElse _MouseCol <> ColCourante
			LigneCourante = _MouseRow
			ColCourante = _MouseCol
			Rafraichir()
			If Changement Then RaiseEvent SelChange(Me, EventArgs.Empty)
		End If
		MyBase.OnMouseDown(e)
	End Sub

	''' <summary>A left click on a header cell sorts the data rows on that column (again: the other way) and raises AfterSort.</summary>
	Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
		PositionSouris(e.X, e.Y)
		If e.Button = MouseButtons.Left AndAlso _MouseRow >= 0 AndAlso _MouseRow < _Rows.Fixed AndAlso _MouseRow = LigneAppui AndAlso _MouseCol = ColAppui _
			AndAlso AllowSorting <> AllowSortingEnum.None AndAlso _Cols(_MouseCol).AllowSorting Then
			Trier(_MouseCol)
		End If
		MyBase.OnMouseUp(e)
	End Sub

	Private Sub Trier(ByVal Colonne As Integer)
		OrdreTri = If(ColTri = Colonne AndAlso OrdreTri = SortFlags.Ascending, SortFlags.Descending, SortFlags.Ascending)
		ColTri = Colonne
		Dim Courante As Ligne = If(LigneCourante >= _Rows.Fixed AndAlso LigneCourante < Lignes.Count, Lignes(LigneCourante), Nothing)
		Dim Donnees As List(Of Ligne) = Lignes.Skip(_Rows.Fixed).ToList()
		Dim Comparateur As New Comparison(Of Ligne)(Function(a, b) ComparerValeurs(a.Valeurs(Colonne), b.Valeurs(Colonne)))
		Dim Triees As IEnumerable(Of Ligne) = Donnees.OrderBy(Function(x) x, Comparer(Of Ligne).Create(Comparateur))
		If OrdreTri = SortFlags.Descending Then Triees = Donnees.OrderByDescending(Function(x) x, Comparer(Of Ligne).Create(Comparateur))
		Dim Liste As List(Of Ligne) = Triees.ToList()
		Lignes.RemoveRange(_Rows.Fixed, Liste.Count)
		Lignes.AddRange(Liste)
		If Courante IsNot Nothing Then LigneCourante = Lignes.IndexOf(Courante)
		Rafraichir()
		RaiseEvent AfterSort(Me, New SortColEventArgs(Colonne, OrdreTri))
	End Sub

	''' <summary>Numbers as numbers, dates as dates, the rest as text; empty first.</summary>
	Private Shared Function ComparerValeurs(ByVal A As Object, ByVal B As Object) As Integer
		Dim TA As String = Texte(A), TB As String = Texte(B)
		If TA = "" OrElse TB = "" Then Return If(TA = "", If(TB = "", 0, -1), 1)
		If IsNumeric(TA) AndAlso IsNumeric(TB) Then Return CDbl(TA).CompareTo(CDbl(TB))
		If IsDate(TA) AndAlso IsDate(TB) Then Return CDate(TA).CompareTo(CDate(TB))
		Return String.Compare(TA, TB, StringComparison.CurrentCultureIgnoreCase)
	End Function

	Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
		If BarreV.Visible Then BarreV.Value = Math.Max(0, Math.Min(BarreV.Maximum, BarreV.Value - Math.Sign(e.Delta) * 3))
		MyBase.OnMouseWheel(e)
	End Sub

	Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
		Select Case keyData And Keys.KeyCode
			' Left and Right are taken as input keys, but OnKeyDown leaves the cursor column as it
			' is, where the library's grid moves the cursor to the next column.
			Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Left, Keys.Right
				Return True
		End Select
		Return MyBase.IsInputKey(keyData)
	End Function

	''' <summary>Arrow, page and home/end keys move the cursor row among the data rows.</summary>
	Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
		If Lignes.Count > _Rows.Fixed Then
			Dim Nouvelle As Integer = Math.Max(LigneCourante, _Rows.Fixed)
			Select Case e.KeyCode
				Case Keys.Up : Nouvelle -= 1
				Case Keys.Down : Nouvelle = If(LigneCourante < _Rows.Fixed, _Rows.Fixed, Nouvelle + 1)
				Case Keys.PageUp : Nouvelle -= 10
				Case Keys.PageDown : Nouvelle += 10
				Case Keys.Home : Nouvelle = _Rows.Fixed
				Case Keys.End : Nouvelle = Lignes.Count - 1
				Case Else : Nouvelle = LigneCourante
			End Select
			If Nouvelle <> LigneCourante Then
				Row = Math.Max(_Rows.Fixed, Math.Min(Lignes.Count - 1, Nouvelle))
				ShowCell(Row, Math.Max(ColCourante, 0))
			End If
		End If
		MyBase.OnKeyDown(e)
	End Sub

	Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
		Invalidate()
		MyBase.OnGotFocus(e)
	End Sub

	Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
		Invalidate()
		MyBase.OnLostFocus(e)
	End Sub
End Class
