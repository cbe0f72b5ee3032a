Option Strict Off
Option Explicit On
Imports ZXing
''' <summary>
''' The label composer. From the model's symbology and sizes and from the place of each element
''' (the Voir... values: 1 top, 2 middle, 3 bottom, 0 hidden), ComposerImpression lays out one
''' label in EtiquetteImpr, in the units of the sizes (hundredths of an inch, the print page's
''' unit) and relative to the label's top left corner. The bars are drawn by ZXing.Net. The
''' control paints the composed label scaled to its own size (the label preview).
''' </summary>
Friend Class ctlCB_Alretor
	Inherits UserControl

	''' <summary>The symbology: a ZXing BarcodeFormat name (mod_cb.codification), e.g. CODE_128.</summary>
	Public Property Codification As String = "CODE_128"
	Public Property LargeurEtiquette As Integer
	Public Property HauteurEtiquette As Integer
	Public Property HauteurBarre As Integer
	Public Property VoirBarres As Short
	Public Property VoirTxtCodifie As Short
	Public Property VoirIdentifiant As Short
	Public Property VoirDesignation As Short
	Public Property VoirRefFabriquant As Short
	Public Property VoirAdresse As Short
	Public Property ChaineACodifier As String = ""
	Public Property Identifiant As String = ""
	Public Property Designation As String = ""
	Public Property Adresse As String = ""
	Public Property ReferenceFab As String = ""

	''' <summary>The label composed by the last ComposerImpression.</summary>
	Public ReadOnly EtiquetteImpr As New EtiquetteImprimable

	''' <summary>
	''' Texts placed before the bars go in TexteHaut, the others (those at the bars' place too, as
	''' a caption under them) in TexteBas, one line each in the order of their places; with no
	''' bars the middle counts as below. The bars take HauteurBarre, the text bands share the rest
	''' of the height, and everything leaves a side margin of a twentieth of the width.
	''' </summary>
	Public Sub ComposerImpression()
		Dim PlaceBarres As Short = If(VoirBarres = 0, 2, VoirBarres)
		Dim Places() As Short = {VoirTxtCodifie, VoirIdentifiant, VoirDesignation, VoirRefFabriquant, VoirAdresse}
		Dim Textes() As String = {ChaineACodifier, Identifiant, Designation, ReferenceFab, Adresse}
		Dim Haut As New List(Of String), Bas As New List(Of String)
		For Place As Short = 1 To 3
			For i As Integer = 0 To Places.Length - 1
				If Places(i) = Place AndAlso Textes(i) <> "" Then
					If Place < PlaceBarres Then Haut.Add(Textes(i)) Else Bas.Add(Textes(i))
				End If
			Next
		Next

		Dim Marge As Integer = LargeurEtiquette \ 20
		Dim Largeur As Integer = LargeurEtiquette - 2 * Marge
		Dim HautBarres As Integer = If(VoirBarres = 0, 0, Math.Min(HauteurBarre, HauteurEtiquette))
		Dim NbBandes As Integer = If(Haut.Count > 0, 1, 0) + If(Bas.Count > 0, 1, 0)
		Dim HautTexte As Integer = If(NbBandes = 0, 0, (HauteurEtiquette - HautBarres) \ NbBandes)

		With EtiquetteImpr
			.TexteHaut = String.Join(vbCrLf, Haut)
			.RectangleTH = New Rectangle(Marge, 0, Largeur, If(Haut.Count > 0, HautTexte, 0))
			.RectangleImage = New Rectangle(Marge, .RectangleTH.Bottom, If(HautBarres > 0, Largeur, 0), HautBarres)
			.TexteBas = String.Join(vbCrLf, Bas)
			.RectangleTB = New Rectangle(Marge, .RectangleImage.Bottom, Largeur, If(Bas.Count > 0, HautTexte, 0))
			If .DessinCB.Image IsNot Nothing Then .DessinCB.Image.Dispose()
			If HautBarres > 0 Then
				' Drawn at 300 dots per inch, three dots per hundredth of an inch.
				Dim Ecrivain As New BarcodeWriter With {
					.Format = [Enum].Parse(GetType(BarcodeFormat), Codification),
					.Options = New Common.EncodingOptions With {.Width = Largeur * 3, .Height = HautBarres * 3, .PureBarcode = True}
				}
				.DessinCB = New DessinCodeBarres(Ecrivain.Write(ChaineACodifier))
			Else
				.DessinCB = New DessinCodeBarres(Nothing)
			End If
		End With
		Invalidate()
	End Sub

	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
		MyBase.OnPaint(e)
		If LargeurEtiquette <= 0 OrElse HauteurEtiquette <= 0 Then Exit Sub
		Dim Echelle As Single = Math.Min((ClientSize.Width - 1) / LargeurEtiquette, (ClientSize.Height - 1) / HauteurEtiquette)
		e.Graphics.ScaleTransform(Echelle, Echelle)
		e.Graphics.FillRectangle(Brushes.White, 0, 0, LargeurEtiquette, HauteurEtiquette)
		e.Graphics.DrawRectangle(New Pen(Color.Black, 0), 0, 0, LargeurEtiquette, HauteurEtiquette)
		DessinerTexte(e.Graphics, EtiquetteImpr.TexteHaut, EtiquetteImpr.RectangleTH)
		If EtiquetteImpr.DessinCB.Width <> 0 Then e.Graphics.DrawImage(EtiquetteImpr.DessinCB, EtiquetteImpr.RectangleImage)
		DessinerTexte(e.Graphics, EtiquetteImpr.TexteBas, EtiquetteImpr.RectangleTB)
	End Sub

	''' <summary>Centres a text in its band, its font sized to fill the band as the print does.</summary>
	Private Sub DessinerTexte(ByVal G As Graphics, ByVal Texte As String, ByVal Bande As Rectangle)
		If Texte = "" OrElse Bande.Height <= 0 Then Exit Sub
		Dim Taille As SizeF = G.MeasureString(Texte, Font)
		Dim Format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
		Using Fonte As New Font(Font.FontFamily, Font.Size * Math.Min(Bande.Width / Taille.Width, Bande.Height / Taille.Height))
			G.DrawString(Texte, Fonte, Brushes.Black, Bande, Format)
		End Using
	End Sub
End Class

''' <summary>One composed label, as the print draws it (rectangles relative to the label).</summary>
Friend Class EtiquetteImprimable
	Public TexteHaut As String = ""
	Public RectangleTH As Rectangle
	Public DessinCB As New DessinCodeBarres(Nothing)
	Public RectangleImage As Rectangle
	Public TexteBas As String = ""
	Public RectangleTB As Rectangle
End Class

''' <summary>
''' The bars of a label: their image, of Width 0 when the label has none. GDI+ makes no bitmap of
''' zero width, hence this holder, which passes for its image where an Image is wanted.
''' </summary>
Friend Class DessinCodeBarres
	Public ReadOnly Image As Bitmap

	Public Sub New(ByVal Image As Bitmap)
		Me.Image = Image
	End Sub

	Public ReadOnly Property Width As Integer
		Get
			Return If(Image Is Nothing, 0, Image.Width)
		End Get
	End Property

	Public Shared Widening Operator CType(ByVal Dessin As DessinCodeBarres) As Image
		Return Dessin.Image
	End Operator
End Class
