Option Strict Off
Option Explicit On
''' <summary>
''' The tree of the stores (magasins) and their locations (emplacements). With SelectGroupe = True
''' it adds, renames and deletes them: the root adds a store, a store or location adds a location
''' in that store. With SelectGroupe = False it picks a store and a location, handed back in
''' LblChoix0 / LblChoix1 (empty for the whole store) with RetourValide.
''' </summary>
Friend Class FrmDArboElem

	Dim oDataSetMag As DataSet
	Dim oDataSetEmpl As DataSet
	Dim NumActionEnCours As Short
	''' <summary>Store of the node being edited, and its location (empty for a store), taken before any change.</summary>
	Dim ValCleMag As String
	Dim ValCleEmpl As String
	''' <summary>True while the edit is on a store, False on a location.</summary>
	Dim EditionMagasin As Boolean

	''' <summary>Editing (True) or picking (False); read once at load.</summary>
	Protected Overridable ReadOnly Property ModeEdition() As Boolean
		Get
			Return SelectGroupe
		End Get
	End Property

	Private Sub FrmDArboElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
		Obj_Res_AlreTor.InitToolStrip(TlbDArbo, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})

		Me.Text = LireChaine(123)
		LblDArbo0.Text = LireChaine(28)
		LblDArbo1.Text = LireChaine(29)
		LblDArbo2.Text = LireChaine(36)
		LblDArbo3.Text = LireChaine(91)
		RetourValide = False

		If ModeEdition Then
			LblDArbo2.Visible = False
			LblDArbo3.Visible = False
			LblChoix0.Visible = False
			LblChoix1.Visible = False
		Else
			' Picking: only Quit stays on the tool bar, and OK / cancel are always there.
			Dim i As Integer
			For i = 0 To 5
				TlbDArbo.Items(i).Visible = False
			Next
			CmdVA0.Visible = True
			CmdVA1.Visible = True
		End If
		LectureArbo("", "")
	End Sub

	''' <summary>Reloads the tree and selects the given store / location (the root when not found).</summary>
	Private Sub LectureArbo(ByVal IdMag As String, ByVal IdEmpl As String)
		If Not IsNothing(oDataSetMag) Then oDataSetMag.Dispose()
		If Not IsNothing(oDataSetEmpl) Then oDataSetEmpl.Dispose()
		OuvrirDataSet("select idmag, libmag from magasins order by idmag", oDataSetMag)
		OuvrirDataSet("select idmag, idempl, libempl from emplacements order by idmag, idempl", oDataSetEmpl)

		TrvDArbo.BeginUpdate()
		TrvDArbo.Nodes.Clear()
		Dim Racine As TreeNode = TrvDArbo.Nodes.Add("", LireChaine(123))
		Dim Ligne As DataRow
		For Each Ligne In oDataSetMag.Tables(0).Rows
			Racine.Nodes.Add(CStr(Ligne.Item(0)), CStr(Ligne.Item(0))).Tag = Ligne
		Next
		For Each Ligne In oDataSetEmpl.Tables(0).Rows
			Racine.Nodes(CStr(Ligne.Item(0))).Nodes.Add(CStr(Ligne.Item(1)), CStr(Ligne.Item(1))).Tag = Ligne
		Next
		TrvDArbo.ExpandAll()
		TrvDArbo.EndUpdate()

		Dim Choix As TreeNode = Racine
		If IdMag <> "" AndAlso Racine.Nodes.ContainsKey(IdMag) Then
			Choix = Racine.Nodes(IdMag)
			If IdEmpl <> "" AndAlso Choix.Nodes.ContainsKey(IdEmpl) Then Choix = Choix.Nodes(IdEmpl)
		End If
		TrvDArbo.SelectedNode = Choix
		AfficheDonnee()
	End Sub

	''' <summary>Shows the selected node in the frame and in LblChoix0 / LblChoix1.</summary>
	Private Sub AfficheDonnee()
		Dim Noeud As TreeNode = TrvDArbo.SelectedNode
		Dim Niveau As Integer = If(Noeud Is Nothing, 0, Noeud.Level)
		Select Case Niveau
			Case 0
				FraDArbo.Text = ""
				TxtDArbo0.Text = ""
				TxtDArbo1.Text = ""
				LblChoix0.Text = ""
				LblChoix1.Text = ""
			Case 1
				FraDArbo.Text = LireChaine(36)
				TxtDArbo0.Text = Noeud.Tag.Item(0)
				TxtDArbo1.Text = AfficheStr(Noeud.Tag.Item(1))
				LblChoix0.Text = Noeud.Tag.Item(0)
				LblChoix1.Text = ""
			Case 2
				FraDArbo.Text = LireChaine(91)
				TxtDArbo0.Text = Noeud.Tag.Item(1)
				TxtDArbo1.Text = AfficheStr(Noeud.Tag.Item(2))
				LblChoix0.Text = Noeud.Tag.Item(0)
				LblChoix1.Text = Noeud.Tag.Item(1)
		End Select
		' Modify (2) and Delete (4) need a store or a location.
		TlbDArbo.Items(2).Enabled = (Niveau > 0)
		TlbDArbo.Items(4).Enabled = (Niveau > 0)
	End Sub

	Private Sub TrvDArbo_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TrvDArbo.AfterSelect
		AfficheDonnee()
	End Sub

	Private Sub TlbDArbo_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDArbo_Button1.Click, _TlbDArbo_Button3.Click, _TlbDArbo_Button5.Click, _TlbDArbo_Button7.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		Dim Noeud As TreeNode = TrvDArbo.SelectedNode
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 2 'Ajout, modification après validation par VA0
				NumActionEnCours = Button.Owner.Items.IndexOf(Button)
				ValCleMag = LblChoix0.Text
				ValCleEmpl = LblChoix1.Text
				If NumActionEnCours = 0 Then
					' From the root a new store, from a store or location a new location in its store.
					EditionMagasin = (Noeud.Level = 0)
					ValCleEmpl = ""
					FraDArbo.Text = LireChaine(If(EditionMagasin, 36, 91))
					TxtDArbo0.Text = ""
					TxtDArbo1.Text = ""
				Else
					EditionMagasin = (Noeud.Level = 1)
				End If
				TlbDArbo.Enabled = False
				TrvDArbo.Enabled = False
				FraDArbo.Enabled = True
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				TxtDArbo0.Focus()
			Case 4 'Supprime le magasin ou l'emplacement
				If Obj_Res_AlreTor.Dialogue(23, 46, "", "", "", "") Then
					Try
						If Noeud.Level = 1 Then
							ExecuteSQL("delete from magasins where idmag=@p0", LblChoix0.Text)
						Else
							ExecuteSQL("delete from emplacements where idmag=@p0 and idempl=@p1", LblChoix0.Text, LblChoix1.Text)
						End If
						LectureArbo(If(Noeud.Level = 2, LblChoix0.Text, ""), "")
					Catch
						Obj_Res_AlreTor.Message(73, "")
					End Try
				End If
			Case 6 'Quitte
				Me.Close()
		End Select
	End Sub

	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		If Not ModeEdition Then
			RetourValide = (LblChoix0.Text <> "")
			If RetourValide Then RenvoieChoix()
			Me.Close()
			Exit Sub
		End If

		' The key is trimmed and upper-cased as FrmDElem does; an empty key is refused by the database.
		TxtDArbo0.Text = UCase(Trim(TxtDArbo0.Text))
		Dim Cle As String = Vide(TxtDArbo0.Text)
		Try
			If EditionMagasin Then
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into magasins (idmag, libmag) values(@p0, @p1)", Cle, TxtDArbo1.Text)
				Else
					ExecuteSQL("update magasins set idmag=@p0, libmag=@p1 where idmag=@p2", Cle, TxtDArbo1.Text, ValCleMag)
				End If
				ValCleMag = TxtDArbo0.Text
				ValCleEmpl = ""
			Else
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into emplacements (idmag, idempl, libempl) values(@p0, @p1, @p2)", ValCleMag, Cle, TxtDArbo1.Text)
				Else
					ExecuteSQL("update emplacements set idempl=@p0, libempl=@p1 where idmag=@p2 and idempl=@p3", Cle, TxtDArbo1.Text, ValCleMag, ValCleEmpl)
				End If
				ValCleEmpl = TxtDArbo0.Text
			End If
		Catch
			' The form stays in edit mode, so the entry can be corrected and saved again.
			Obj_Res_AlreTor.Message(26, "")
			Exit Sub
		End Try
		FinEdition()
		LectureArbo(ValCleMag, ValCleEmpl)
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
		If Not ModeEdition Then
			RetourValide = False
			LblChoix0.Text = ""
			LblChoix1.Text = ""
			Me.Close()
			Exit Sub
		End If
		FinEdition()
		AfficheDonnee()
	End Sub

	Private Sub FinEdition()
		FraDArbo.Enabled = False
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		TrvDArbo.Enabled = True
		TlbDArbo.Enabled = True
	End Sub

	''' <summary>Hands the picked store and location on; here LblChoix0 / LblChoix1 already hold them.</summary>
	Protected Overridable Sub RenvoieChoix()
	End Sub
End Class
