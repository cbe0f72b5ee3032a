Option Strict Off
Option Explicit On
''' <summary>
''' The sheet of label model strModele as it will print: the page of Imprimante readied by
''' PreparePapier (paper and orientation of the model), with the model's labels in their grid,
''' drawn to scale.
''' </summary>
Friend Class FrmCBAperPap

	Public strModele As String

	Public Sub Prechargement()
		Dim DSModele As DataSet

		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Me.Text = LireChaine(9003) & " - " & strModele

		OuvrirDataSet("select * from mod_cb where id_modcb=@p0", DSModele, strModele)
		If PreparePapier(DSModele) Then DessinerFeuille()
		DSModele.Dispose()
	End Sub

	''' <summary>Draws the page and its labels (hundredths of an inch) scaled into PicPapier.</summary>
	Private Sub DessinerFeuille()
		Dim LargeurPage As Integer = Imprimante.DefaultPageSettings.PaperSize.Width
		Dim HauteurPage As Integer = Imprimante.DefaultPageSettings.PaperSize.Height
		If Imprimante.DefaultPageSettings.Landscape Then
			LargeurPage = Imprimante.DefaultPageSettings.PaperSize.Height
			HauteurPage = Imprimante.DefaultPageSettings.PaperSize.Width
		End If
		Dim Echelle As Single = Math.Min((PicPapier.Width - 1) / LargeurPage, (PicPapier.Height - 1) / HauteurPage)
		Dim Trait As New Pen(Color.Black, 0)
		Dim Dessin As New Bitmap(PicPapier.Width, PicPapier.Height)

		Using G As Graphics = Graphics.FromImage(Dessin)
			G.Clear(PicPapier.BackColor)
			G.ScaleTransform(Echelle, Echelle)
			G.FillRectangle(Brushes.White, 0, 0, LargeurPage, HauteurPage)
			G.DrawRectangle(Trait, 0, 0, LargeurPage, HauteurPage)
			For Ligne As Integer = 0 To NbLignEtiq - 1
				For Colonne As Integer = 0 To NbColEtiq - 1
					Dim X As Single = MargeGaucheChoisie + Colonne * (LargeurEtiquette + EspaceInterColonnes)
					Dim Y As Single = MargeHauteChoisie + Ligne * (HauteurEtiquette + EspaceInterLignes)
					G.FillRectangle(Brushes.LightYellow, X, Y, LargeurEtiquette, HauteurEtiquette)
					G.DrawRectangle(Trait, X, Y, LargeurEtiquette, HauteurEtiquette)
				Next
			Next
		End Using
		PicPapier.Image = Dessin
	End Sub

	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Me.Close()
	End Sub
End Class
