Option Strict Off
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices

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

	''' <summary>A model with margins and gaps: 3 x 4 labels of 230 x 120 from (50, 80), 30 and 40 apart, the identifier over the bars and the designation under them.</summary>
	Private Shared Sub ModeleGrille()
		ExecuteSQL("delete from mod_cb where id_modcb='TEST 3X4'")
		ExecuteSQL("insert into mod_cb values('TEST 3X4', 3, 'CODE_128', 1, 0, 50, 80, 230, 120, 3, 4, 30, 40, 50, 2, 0, 1, 3, 0, 0)")
	End Sub

	''' <summary>Slot n of that model's sheet, counted row by row from the top left, in pixels of a page rendered at 200 dots per inch.</summary>
	Private Shared Function Emplacement(ByVal n As Integer) As Rectangle
		Return New Rectangle((50 + (n Mod 3) * 260) * 2, (80 + (n \ 3) * 160) * 2, 230 * 2, 120 * 2)
	End Function

	''' <summary>A part of the label in slot n (label-relative, in hundredths of an inch), on the rendered page.</summary>
	Private Shared Function Bande(ByVal n As Integer, ByVal R As Rectangle) As Rectangle
		Dim Case_ As Rectangle = Emplacement(n)
		Return New Rectangle(Case_.X + R.X * 2, Case_.Y + R.Y * 2, R.Width * 2, R.Height * 2)
	End Function

	''' <summary>A rendered sheet: its image, and which of its pixels are dark.</summary>
	Private Class Feuille
		Public Image As Bitmap
		Public Noirs(,) As Boolean

		Public Sub New(ByVal Image As Bitmap)
			Me.Image = Image
			Dim Donnees As BitmapData = Image.LockBits(New Rectangle(0, 0, Image.Width, Image.Height), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
			Dim Octets(Donnees.Stride * Image.Height - 1) As Byte
			Marshal.Copy(Donnees.Scan0, Octets, 0, Octets.Length)
			Image.UnlockBits(Donnees)
			ReDim Noirs(Image.Width - 1, Image.Height - 1)
			For y As Integer = 0 To Image.Height - 1
				For x As Integer = 0 To Image.Width - 1
					Dim i As Integer = y * Donnees.Stride + x * 3
					Noirs(x, y) = CInt(Octets(i)) + Octets(i + 1) + Octets(i + 2) < 384
				Next
			Next
		End Sub

		Public Function Compte(ByVal R As Rectangle) As Integer
			For x As Integer = Math.Max(R.Left, 0) To Math.Min(R.Right, Noirs.GetLength(0)) - 1
				For y As Integer = Math.Max(R.Top, 0) To Math.Min(R.Bottom, Noirs.GetLength(1)) - 1
					If Noirs(x, y) Then Compte += 1
				Next
			Next
		End Function

		''' <summary>The pixels that differ between two areas of one size, as a share of the dark ones of the first.</summary>
		Public Function Ecart(ByVal A As Rectangle, ByVal B As Rectangle) As Double
			Dim Differents As Integer
			For x As Integer = 0 To A.Width - 1
				For y As Integer = 0 To A.Height - 1
					If Noirs(A.X + x, A.Y + y) <> Noirs(B.X + x, B.Y + y) Then Differents += 1
				Next
			Next
			Return Differents / Compte(A)
		End Function

		''' <summary>
		''' The slots that hold a label, after checking that each holds bars that read as the coded
		''' string, a text over them and one under them, and that nothing is drawn outside them.
		''' </summary>
		Public Function Occupes(ByVal Etiquette As EtiquetteImprimable) As Integer()
			Dim Liste As New List(Of Integer)
			Dim Dedans As Integer
			For n As Integer = 0 To 11
				Dim Case_ As Rectangle = Emplacement(n)
				Case_.Inflate(4, 4)
				Dim Nb As Integer = Compte(Case_)
				If Nb = 0 Then Continue For
				Liste.Add(n)
				Dedans += Nb
				Dim Barres As Rectangle = Bande(n, Etiquette.RectangleImage)
				Barres.Inflate(20, 4)
				Using Partie As Bitmap = Image.Clone(Barres, PixelFormat.Format24bppRgb)
					Assert.Equal("Alretor", New ZXing.BarcodeReader().Decode(Partie)?.Text)
				End Using
				Assert.InRange(Compte(Bande(n, Etiquette.RectangleTH)), 100, Integer.MaxValue)
				Assert.InRange(Compte(Bande(n, Etiquette.RectangleTB)), 100, Integer.MaxValue)
			Next
			Assert.Equal(Compte(New Rectangle(0, 0, Image.Width, Image.Height)), Dedans)
			Return Liste.ToArray()
		End Function
	End Class

	''' <summary>
	''' Waits for the label sheets that cups-pdf writes in ~/PDF after Depuis: the PDFs whose page,
	''' rendered at 200 dots per inch, holds bars that read as the labels' coded string.
	''' </summary>
	Private Shared Function FeuillesImprimees(ByVal Depuis As Date, ByVal Nombre As Integer) As List(Of Feuille)
		Dim Dossier As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
		Dim Vus As New HashSet(Of String)
		Dim Feuilles As New List(Of Feuille)
		For Essai As Integer = 1 To 60
			If Directory.Exists(Dossier) Then
				For Each Fichier As String In Directory.GetFiles(Dossier, "*.pdf")
					Dim Ecrit As Date = File.GetLastWriteTimeUtc(Fichier)
					If Ecrit < Depuis OrElse Ecrit > Date.UtcNow.AddSeconds(-1) OrElse Vus.Contains(Fichier) Then Continue For
					Dim Png As String = Path.Combine(Path.GetTempPath(), "etiquettes" & Guid.NewGuid().ToString("N"))
					Dim Rendu As Process = Process.Start(New ProcessStartInfo("pdftoppm", "-r 200 -png -singlefile """ & Fichier & """ " & Png) With {.UseShellExecute = False})
					Rendu.WaitForExit()
					If Rendu.ExitCode <> 0 Then Continue For
					Vus.Add(Fichier)
					Dim Image As New Bitmap(Png & ".png")
					File.Delete(Png & ".png")
					If New ZXing.BarcodeReader With {.Options = New ZXing.Common.DecodingOptions With {.TryHarder = True}}.Decode(Image)?.Text = "Alretor" Then Feuilles.Add(New Feuille(Image))
				Next
			End If
			If Feuilles.Count >= Nombre Then Exit For
			Threading.Thread.Sleep(500)
		Next
		Return Feuilles
	End Function

	''' <summary>As the print button does once FrmCBImprime gives the slots already used (a modal dialog: the test calls the print behind it).</summary>
	Private Shared Sub ImpCB(ByVal Frm As FrmCBarres, ByVal NbVides As Short)
		GetType(FrmCBarres).GetMethod("ImpCB", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, New Object() {NbVides})
	End Sub

	<Fact>
	Public Sub ImpCBImprimeLesEtiquettesDansLaGrilleDuModeleDepuisLaPremierePlaceLibre()
		ModeleGrille()
		ExecuteSQL("delete from pieces where id_piece like 'TET%'")
		ExecuteSQL("delete from fpieces where id_fp='TETF'")
		ExecuteSQL("insert into fpieces values('TETF','Etiquettes')")
		ExecuteSQL("insert into pieces (id_piece,id_fp,des_piece,cbarres) values ('TET1','TETF','Scie','1'),('TET2WWW','TETF','Perceuse','2'),('TET3MMMMMM','TETF','Niveau','3')")
		Using Frm As New FrmCBarres
			Frm.iNatureDesCB = 0
			Frm.Prechargement()
			Frm.CboModeles.Text = "TEST 3X4"
			Frm.Show()
			Application.DoEvents()
			Frm.CboFamille.Text = "TETF"
			Assert.Equal(4, Frm.C1FGPieces.Rows.Count)
			' The second piece in two copies, as the line editor hands it back.
			Frm.C1FGPieces(2, 3) = 2

			' Two slots used: the four labels take slots 2 to 5, the two copies side by side.
			Dim Depuis As Date = Date.UtcNow.AddSeconds(-1)
			ImpCB(Frm, 2)
			Dim Feuilles As List(Of Feuille) = FeuillesImprimees(Depuis, 1)
			Assert.Equal(1, Feuilles.Count)
			Dim Etiquette As EtiquetteImprimable = Frm.ctlCB.EtiquetteImpr
			Assert.Equal(New Integer() {2, 3, 4, 5}, Feuilles(0).Occupes(Etiquette))
			Dim Identifiant = Function(n As Integer) Bande(n, Etiquette.RectangleTH)
			' The copies' identifiers match (but for the page's rendering); the other pieces' differ.
			Assert.InRange(Feuilles(0).Ecart(Identifiant(3), Identifiant(4)), 0, 0.2)
			Assert.InRange(Feuilles(0).Ecart(Identifiant(2), Identifiant(3)), 0.5, 10)
			Assert.InRange(Feuilles(0).Ecart(Identifiant(4), Identifiant(5)), 0.5, 10)

			' Ten slots used: two labels end that sheet, the next two start a new one at the top left.
			Depuis = Date.UtcNow.AddSeconds(-1)
			ImpCB(Frm, 10)
			Feuilles = FeuillesImprimees(Depuis, 2)
			Assert.Equal(2, Feuilles.Count)
			Assert.Equal(New String() {"0,1", "10,11"}, Feuilles.Select(Function(f) String.Join(",", f.Occupes(Etiquette))).OrderBy(Function(t) t).ToArray())
		End Using
	End Sub
End Class
