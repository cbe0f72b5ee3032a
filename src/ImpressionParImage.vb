Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
''' <summary>
''' The print controller of Imprimante (set by PreparePapier). Under Mono, text that a print page
''' lays out in a rectangle (DrawString with a RectangleF, as the labels' PrintPage does) lands
''' away from its rectangle on the printer and is clipped off. So each page is drawn on a bitmap
''' at 300 dots per inch, in the print page's units (hundredths of an inch), where the text is
''' placed right, and the bitmap is printed on the page by the standard controller.
''' </summary>
Friend Class ImpressionParImage
	Inherits PrintController

	Private ReadOnly Imprimeur As New StandardPrintController
	Private Page As Bitmap
	Private GraphiquePage As Graphics
	Private GraphiqueImprimante As Graphics
	Private Taille As Size

	Public Overrides Sub OnStartPrint(ByVal Document As PrintDocument, ByVal e As PrintEventArgs)
		Imprimeur.OnStartPrint(Document, e)
	End Sub

	Public Overrides Function OnStartPage(ByVal Document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
		GraphiqueImprimante = Imprimeur.OnStartPage(Document, e)
		' Mono gives a landscape page the bounds of the portrait one.
		Taille = e.PageBounds.Size
		If e.PageSettings.Landscape AndAlso Taille.Width < Taille.Height Then Taille = New Size(Taille.Height, Taille.Width)
		Page = New Bitmap(Taille.Width * 3, Taille.Height * 3)
		Page.SetResolution(300, 300)
		GraphiquePage = Graphics.FromImage(Page)
		GraphiquePage.Clear(Color.White)
		GraphiquePage.ScaleTransform(3, 3)
		Return GraphiquePage
	End Function

	Public Overrides Sub OnEndPage(ByVal Document As PrintDocument, ByVal e As PrintPageEventArgs)
		GraphiquePage.Dispose()
		GraphiqueImprimante.DrawImage(Page, New Rectangle(New Point(0, 0), Taille))
		Page.Dispose()
		Imprimeur.OnEndPage(Document, e)
	End Sub

	Public Overrides Sub OnEndPrint(ByVal Document As PrintDocument, ByVal e As PrintEventArgs)
		Imprimeur.OnEndPrint(Document, e)
	End Sub
End Class
