Option Strict Off
Imports System.IO

Public Class TestsImpression
	Inherits Essai

	Public Sub New()
		' ObjImpression is shared and created once. TestsGestionPrets makes it the same way.
		If ObjImpression Is Nothing Then ObjImpression = New ClsImpression
	End Sub

	''' <summary>Waits for the PDF that cups-pdf writes in ~/PDF after Depuis holding Marque, and gives its text.</summary>
	Friend Shared Function TextePDF(ByVal Depuis As Date, ByVal Marque As String) As String
		Dim Dossier As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
		' The folder is polled up to 60 times, 500 ms apart (about 30 seconds). After that the
		' function returns "", which makes the callers' Contains checks fail.
		For Essai As Integer = 1 To 60
			If Directory.Exists(Dossier) Then
				For Each Fichier As String In Directory.GetFiles(Dossier, "*.pdf")
					' Only PDFs written since Depuis are read. Each is converted by pdftotext,
					' with "-" sending the text to standard output. PDFs without Marque are
					' skipped, and the first one containing it is returned.
					If File.GetLastWriteTimeUtc(Fichier) >= Depuis Then
						Dim Texte As String = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Fichier & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
						If Texte.Contains(Marque) Then Return Texte
					End If
				Next
			End If
			Threading.Thread.Sleep(500)
		Next
		Return ""
	End Function

	<Fact>
	Public Sub LeBonDePretImprimeLePretSesLignesEtSonEmprunteur()
		' The lines go before the loan, and the loan before its pieces and borrower, which the
		' lines and the loan refer to.
		ExecuteSQL("delete from lignes_prets where num_pr='TIMP1'")
		ExecuteSQL("delete from prets where num_pr='TIMP1'")
		ExecuteSQL("delete from pieces where id_piece in ('TIMPA','TIMPB')")
		ExecuteSQL("delete from emprunteurs where id_empr='TIMPE'")
		ExecuteSQL("insert into emprunteurs (id_empr,des_elem) values ('TIMPE','Atelier Nord')")
		ExecuteSQL("insert into pieces (id_piece,des_piece) values ('TIMPA','Perceuse'),('TIMPB','Echelle')")
		ExecuteSQL("insert into prets (num_pr,id_empr,objet,dcrea_bs,ddprdem,drprdem) values ('TIMP1','TIMPE','Chantier','2026-03-02','2026-03-02','2026-03-02')")
		ExecuteSQL("insert into lignes_prets (num_pr,nl_pr,id_piece) values ('TIMP1',2,'TIMPB'),('TIMP1',1,'TIMPA')")
		Dim Depuis As Date = Date.UtcNow.AddSeconds(-1)

		' As FrmGestionPrets prints the slip of a new loan.
		ObjImpression.IdFonction = 1
		ObjImpression.ParamCourt = "({prets.num_pr} = ""TIMP1"")"
		ObjImpression.ParamLong = ObjImpression.ParamCourt
		ObjImpression.Titre = LireChaine(221)
		' Preparing the export fills Donnees with the tables prets, lignes_prets (with each
		' piece's des_piece) and emprunteurs.
		PrepareExportImpressionPret("TIMP1", "TIMPE")
		With ObjImpression.Donnees
			Assert.Equal("Chantier", .Tables("prets").Rows(0).Item("objet"))
			Assert.Equal(New Object() {"Perceuse", "Echelle"}, .Tables("lignes_prets").Rows.Cast(Of DataRow).Select(Function(r) r.Item("des_piece")).ToArray())
			Assert.Equal("Atelier Nord", .Tables("emprunteurs").Rows(0).Item("des_elem"))
		End With
		' Res.Reponse answers Imprime's choice between the current element and the list. Here
		' ParamCourt and ParamLong are equal, so both answers give one filter.
		Res.Reponse = False
		ObjImpression.Imprime()
		' Imprime releases Donnees once it has printed.
		Assert.Null(ObjImpression.Donnees)

		Dim Texte As String = TextePDF(Depuis, "TIMP1")
		Assert.Contains("Bon de prêt", Texte)
		' The report file name and its filter appear in the PDF text, which lets the test see
		' which report ran and with what selection.
		Assert.Contains("Pret.rpt", Texte)
		Assert.Contains("({prets.num_pr} = ""TIMP1"")", Texte)
		Assert.Contains("Perceuse", Texte)
		Assert.Contains("Echelle", Texte)
		Assert.Contains("Atelier Nord", Texte)
	End Sub

	<Fact>
	Public Sub ImprimeLaisseChoisirEntreLElementCourantEtLaListe()
		' As FrmPieces prints: the current piece, or the listed range of a family.
		ObjImpression.IdFonction = 2
		ObjImpression.ParamCourt = "({pieces.id_piece}=""TIMPC1"")"
		ObjImpression.ParamLong = "({pieces.id_fp}=""TIMPF1"")"
		ObjImpression.Titre = LireChaine(293)
		Dim Depuis As Date = Date.UtcNow.AddSeconds(-1)
		' True prints ParamCourt, the current piece, so the family filter TIMPF1 must not appear.
		' False prints ParamLong, the list.
		Res.Reponse = True
		ObjImpression.Imprime()
		Dim Texte As String = TextePDF(Depuis, "TIMPC1")
		Assert.Contains("Pieces.rpt", Texte)
		Assert.DoesNotContain("TIMPF1", Texte)

		ObjImpression.ParamCourt = "({pieces.id_piece}=""TIMPC2"")"
		ObjImpression.ParamLong = "({pieces.id_fp}=""TIMPF2"")"
		Depuis = Date.UtcNow.AddSeconds(-1)
		Res.Reponse = False
		ObjImpression.Imprime()
		Assert.Contains("Liste des pièces", TextePDF(Depuis, "TIMPF2"))

		' As FrmEmprunteurs prints a borrower sheet: no listed range, so the current borrower.
		ObjImpression.IdFonction = 4
		ObjImpression.ParamCourt = "({emprunteurs.id_empr}=""TIMPE3"")"
		' With an empty ParamLong, the current borrower is printed even though Res.Reponse is
		' still False.
		ObjImpression.ParamLong = ""
		ObjImpression.Titre = LireChaine(269)
		Depuis = Date.UtcNow.AddSeconds(-1)
		ObjImpression.Imprime()
		Assert.Contains("Emprunteur.rpt", TextePDF(Depuis, "TIMPE3"))
	End Sub
End Class
