Option Strict Off
Imports System.Drawing
Imports System.Drawing.Printing

Public Class TestsEtiquettes
	Inherits Essai

	Public Sub New()
		If Imprimante Is Nothing Then Imprimante = New PrintDocument
	End Sub

	''' <summary>A model of 2 x 3 labels of 200 x 100 with margins and gaps, whose only text is the identifier, at the bottom, without bars.</summary>
	Private Shared Sub ModeleEssai()
		ExecuteSQL("delete from mod_cb where id_modcb='TEST 2X3'")
		ExecuteSQL("insert into mod_cb values('TEST 2X3', 2, 'CODE_128', 1, 0, 100, 100, 200, 100, 2, 3, 50, 20, 40, 0, 0, 3, 0, 0, 0)")
	End Sub

	<Fact>
	Public Sub ComposerImpressionPlaceLesTextesEtLesBarres()
		Dim Ctl As New ctlCB_Alretor With {.Codification = "CODE_128", .LargeurEtiquette = 275, .HauteurEtiquette = 146, .HauteurBarre = 60,
			.VoirBarres = 2, .VoirIdentifiant = 1, .VoirDesignation = 3, .ChaineACodifier = "PIECE42", .Identifiant = "P42", .Designation = "Perceuse"}
		Ctl.ComposerImpression()
		With Ctl.EtiquetteImpr
			Assert.Equal("P42", .TexteHaut)
			Assert.Equal("Perceuse", .TexteBas)
			Assert.Equal(60, .RectangleImage.Height)
			Assert.Equal(.RectangleTH.Bottom, .RectangleImage.Top)
			Assert.Equal(.RectangleImage.Bottom, .RectangleTB.Top)
			Assert.InRange(.RectangleTB.Bottom, 140, 146)

			' Drawn as the print draws it (at 300 dots per inch), the bars read back as the string.
			Using Page As New Bitmap(825, 438), G As Graphics = Graphics.FromImage(Page)
				G.Clear(Color.White)
				G.ScaleTransform(3, 3)
				G.DrawImage(.DessinCB, .RectangleImage)
				Assert.Equal("PIECE42", New ZXing.BarcodeReader().Decode(Page).Text)
			End Using
		End With

		' Hidden bars: no image, and the texts share the label; two texts at one place stack.
		Ctl.VoirBarres = 0
		Ctl.VoirRefFabriquant = 3
		Ctl.ReferenceFab = "RF-9"
		Ctl.ComposerImpression()
		With Ctl.EtiquetteImpr
			Assert.Equal(0, .DessinCB.Width)
			Assert.Equal("P42", .TexteHaut)
			Assert.Equal("Perceuse" & vbCrLf & "RF-9", .TexteBas)
			Assert.Equal(146, .RectangleTH.Height + .RectangleTB.Height)
		End With
	End Sub

	<Fact>
	Public Sub PreparePapierPrendLaMiseEnPageDuModele()
		Dim DS As DataSet
		OuvrirDataSet("select * from mod_cb where id_modcb='A4 3X8 70X37'", DS)
		Assert.True(PreparePapier(DS))
		Assert.Equal(New Single() {1, 0, 275, 146, 0, 0}, New Single() {MargeGaucheChoisie, MargeHauteChoisie, LargeurEtiquette, HauteurEtiquette, EspaceInterColonnes, EspaceInterLignes})
		Assert.Equal(3, NbColEtiq)
		Assert.Equal(8, NbLignEtiq)
		Assert.Equal("A4", Imprimante.DefaultPageSettings.PaperSize.PaperName)
		Assert.False(Imprimante.DefaultPageSettings.Landscape)

		DS.Tables(0).Rows(0).Item(3) = 0
		DS.Tables(0).Rows(0).Item(4) = 1
		Assert.True(PreparePapier(DS))
		Assert.Equal("A5", Imprimante.DefaultPageSettings.PaperSize.PaperName)
		Assert.True(Imprimante.DefaultPageSettings.Landscape)

		' A model without a label grid stops the print.
		DS.Tables(0).Rows(0).Item(9) = 0
		Assert.False(PreparePapier(DS))
		Assert.Equal(New Short() {9002}, Res.Messages.ToArray())
	End Sub

	<Fact>
	Public Sub FrmEditionLigneRendLaLigneAvecUnNombreDExemplaires()
		vgTypeChoixG = 9
		Using Frm As New FrmEditionLigne
			Frm.PreChargement()
			Frm.Show()
			Assert.True(Frm.TxtTaches26.ReadOnly)
			Frm.TxtTaches29.Text = "deux"
			Frm.CmdVA0.PerformClick()
			Assert.False(RetourValide)
			Assert.Equal(New Short() {26}, Res.Messages.ToArray())

			Frm.TxtTaches29.Text = "2"
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
			Assert.False(Frm.Visible)
		End Using
	End Sub

	<Fact>
	Public Sub FrmCBImprimeAccepteLesEtiquettesUtiliseesDUneFeuille()
		Using Frm As New FrmCBImprime
			Frm.strModele = "A4 3X8 70X37"
			Frm.Show()
			Assert.Equal("0", Frm.TxtVNum.Text)
			' The sheet holds 24 labels.
			Frm.TxtVNum.Text = "24"
			Frm.CmdVA0.PerformClick()
			Assert.False(RetourValide)
			Assert.Equal(New Short() {26}, Res.Messages.ToArray())

			Frm.TxtVNum.Text = "23"
			Frm.CmdVA0.PerformClick()
			Assert.True(RetourValide)
		End Using
	End Sub

	<Fact>
	Public Sub FrmCBAperPapDessineLaFeuilleDuModele()
		ModeleEssai()
		Using Frm As New FrmCBAperPap
			Frm.strModele = "TEST 2X3"
			Frm.Show()
			Frm.Prechargement()
			Dim Papier As PaperSize = Imprimante.DefaultPageSettings.PaperSize
			Dim Dessin As Bitmap = Frm.PicPapier.Image
			Dim Echelle As Single = Math.Min((Dessin.Width - 1) / Papier.Width, (Dessin.Height - 1) / Papier.Height)
			Dim Point = Function(X As Single, Y As Single) Dessin.GetPixel(CInt(X * Echelle), CInt(Y * Echelle)).ToArgb()
			' Labels at x 100-300 and 350-550, y 100-200, 220-320 and 340-440.
			Assert.Equal(Color.LightYellow.ToArgb(), Point(450, 390))
			Assert.Equal(Color.LightYellow.ToArgb(), Point(200, 150))
			Assert.Equal(Color.White.ToArgb(), Point(325, 150))
			Assert.Equal(Color.White.ToArgb(), Point(450, 470))
			Assert.Equal(Color.White.ToArgb(), Point(600, 150))
		End Using
	End Sub

	<Fact>
	Public Sub FrmCBAperCodeBarresComposeLEtiquetteDuModeleOuDUnEmprunteur()
		ModeleEssai()
		For Nature As Integer = 0 To 1
			Using Frm As New FrmCBAperCodeBarres
				Frm.strModele = "TEST 2X3"
				Frm.iNatureDesCB = Nature
				Frm.Show()
				With Frm.ctlCB.EtiquetteImpr
					If Nature = 0 Then
						' The model's places: the identifier alone, at the bottom, no bars.
						Assert.Equal(0, .DessinCB.Width)
						Assert.Equal("", .TexteHaut)
						Assert.Equal(LireChaine(28), .TexteBas)
					Else
						' A borrower's label: identifier, bars, designation.
						Assert.NotEqual(0, .DessinCB.Width)
						Assert.Equal(LireChaine(28), .TexteHaut)
						Assert.Equal(LireChaine(29), .TexteBas)
					End If
				End With
			End Using
		Next
	End Sub
End Class
