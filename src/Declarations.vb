Option Strict Off
Option Explicit On
Imports System.Configuration
Imports System.Globalization
Imports Npgsql
''' <summary>
''' Globals shared by every screen, data access on PostgreSQL, the formatting of the literals that
''' the screens' SQL is built from, and the start of the program.
''' </summary>
Module Declarations

	'=== Base de données ===
	Public vgConnexion As NpgsqlConnection
	''' <summary>While begun on vgConnexion and not yet committed or rolled back, OuvrirDataSet and ExecuteSQL run inside it.</summary>
	Public vgTransaction As NpgsqlTransaction

	'=== Retours des dialogues ===
	Public RetourValide As Boolean
	Public ValidDialogue As Boolean
	Public NumDElem As Short
	Public SelectGroupe As Boolean
	Public SelGrEquip As Short
	Public vgInutilisableOK As Boolean
	Public vgTypeChoixG As Short

	'=== Prêts et pièces en cours ===
	Public vgActionPret As Short
	Public vgNumPret As String = ""
	Public vgNLPret As String = ""
	Public vgIdElem As String = ""
	Public vgIdPiece As String = ""
	Public vgIdElem_Info As String = ""
	Public vgIdPiece_Info As String = ""
	Public vgPret_Info As String = ""
	Public vgBoolCalcEcrPiece As Boolean
	Public vgDateDepMvt As Date
	Public vgDateRetMvt As Date
	Public vgParamMagAdr As Short
	Public vgIdMagasin As String = ""
	Public vgIdAdresse As String = ""

	'=== Impression des grilles et menus contextuels ===
	Public vgC1FGPrGrid As C1.Win.C1FlexGrid.C1FlexGrid
	Public vgTitrePrGrid As String = ""
	Public vgMenuPiece As ContextMenuStrip
	Public vgMenuPret As ContextMenuStrip
	Public vgMenuPretComplet As ContextMenuStrip
	Public vgMenuEquipement As ContextMenuStrip

	'=== Configuration et utilisateur ===
	Public vgGestCB As Short
	Public vgEmailUtil As String = ""
	Public vgUtilisateur As String = ""
	Public DroitsUtilisateur As String = ""
	Public RepertoireApplication As String = ""

	'=== Objets partagés ===
	Public Obj_Res_AlreTor As ClsRes_AlreTor
	Public ObjImpression As ClsImpression
	Public Imprimante As Printing.PrintDocument

	'=== Mise en page des étiquettes (PreparePapier) ===
	Public MargeGaucheChoisie As Single
	Public MargeHauteChoisie As Single
	Public NbLignEtiq As Short
	Public NbColEtiq As Short
	Public LargeurEtiquette As Single
	Public HauteurEtiquette As Single
	Public EspaceInterLignes As Single
	Public EspaceInterColonnes As Single

	'=== Démarrage ===
	Public Sub Main()
		Application.EnableVisualStyles()
		Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
		RepertoireApplication = AppDomain.CurrentDomain.BaseDirectory
		Obj_Res_AlreTor = New ClsRes_AlreTor
		ObjImpression = New ClsImpression
		Imprimante = New Printing.PrintDocument
		CreerMenusContextuels()
		Try
			OuvrirConnexion()
		Catch ex As Exception
			Obj_Res_AlreTor.Message(3, ex.Message)
			Exit Sub
		End Try

		Dim Domaine As String = LireDomaine()
		Dim Utilisateur As String = Environment.UserName
		If Domaine <> "" Then
			Dim FConnexion As New FrmConnexion
			If FConnexion.ShowDialog() <> DialogResult.OK OrElse Not ValidateActiveDirectoryLogin(Domaine, FConnexion.TxtUtil0.Text, FConnexion.TxtUtil1.Text) Then
				Exit Sub
			End If
			Utilisateur = FConnexion.TxtUtil0.Text
		End If
		LectureUtilisateur(Utilisateur)

		Application.Run(New FrmAlretor)
		vgConnexion.Close()
	End Sub

	''' <summary>Opens vgConnexion on the settings' connection string and reads the configuration row.</summary>
	Public Sub OuvrirConnexion()
		vgConnexion = New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Alretor").ConnectionString)
		vgConnexion.Open()
		Dim DSConf As DataSet
		OuvrirDataSet("select gestcb from configuration", DSConf)
		vgGestCB = DSConf.Tables(0).Rows(0).Item(0)
	End Sub

	''' <summary>Reads the rights and the e-mail of a user; an unknown user gets empty values.</summary>
	Public Sub LectureUtilisateur(ByVal Utilisateur As String)
		vgUtilisateur = Utilisateur
		Dim DSUtil As DataSet
		OuvrirDataSet("select droits, email from utilisateurs where lower(login)=lower(@p0)", DSUtil, Utilisateur)
		If DSUtil.Tables(0).Rows.Count = 0 Then
			DroitsUtilisateur = ""
			vgEmailUtil = ""
		Else
			DroitsUtilisateur = AfficheStr(DSUtil.Tables(0).Rows(0).Item(0))
			vgEmailUtil = AfficheStr(DSUtil.Tables(0).Rows(0).Item(1))
		End If
	End Sub

	'=== Accès aux données ===
	Private Function TransactionOuverte() As Boolean
		Return vgTransaction IsNot Nothing AndAlso vgTransaction.Connection IsNot Nothing
	End Function

	''' <summary>The command of a statement, inside vgTransaction while it is open; Valeurs are bound to @p0, @p1, ...</summary>
	Private Function Commande(ByVal SQL As String, ByVal Valeurs() As Object) As NpgsqlCommand
		Commande = New NpgsqlCommand(SQL, vgConnexion)
		If TransactionOuverte() Then Commande.Transaction = vgTransaction
		For i As Integer = 0 To Valeurs.Length - 1
			Commande.Parameters.AddWithValue("p" & i, If(Valeurs(i), DBNull.Value))
		Next
	End Function

	Public Sub OuvrirDataSet(ByVal SQL As String, ByRef DS As DataSet, ByVal ParamArray Valeurs() As Object)
		DS = New DataSet
		Using Adapt As New NpgsqlDataAdapter(Commande(SQL, Valeurs))
			Adapt.Fill(DS)
		End Using
	End Sub

	''' <summary>Runs a statement; its error goes through to the caller's Try.</summary>
	Public Function ExecuteSQL(ByVal SQL As String, ByVal ParamArray Valeurs() As Object) As Integer
		Using Cmd As NpgsqlCommand = Commande(SQL, Valeurs)
			Return Cmd.ExecuteNonQuery()
		End Using
	End Function

	'=== Littéraux SQL ===
	Public Function FcStr(ByVal Valeur As Object) As String
		If IsNothing(Valeur) OrElse IsDBNull(Valeur) OrElse CStr(Valeur) = "" Then Return "null"
		Return "'" & Replace(CStr(Valeur), "'", "''") & "'"
	End Function

	''' <summary>Type 1: date literal 'yyyy-MM-dd'; type 2: date-time literal. Valeur is a Date or a date text.</summary>
	Public Function FcDate(ByVal TypeDate As Short, ByVal Valeur As Object) As String
		If IsNothing(Valeur) OrElse IsDBNull(Valeur) OrElse Not IsDate(Valeur) Then Return "null"
		If TypeDate = 1 Then
			Return "'" & CDate(Valeur).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & "'"
		End If
		Return "'" & CDate(Valeur).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
	End Function

	Public Function FcNum(ByVal Valeur As Object) As String
		If IsNothing(Valeur) OrElse IsDBNull(Valeur) OrElse Not IsNumeric(Valeur) Then Return "null"
		Return CDec(Valeur).ToString(CultureInfo.InvariantCulture)
	End Function

	'=== Affichage ===
	Public Function AfficheStr(ByVal Valeur As Object) As String
		If IsNothing(Valeur) OrElse IsDBNull(Valeur) Then Return ""
		Return CStr(Valeur)
	End Function

	''' <summary>Type 0: short date; type 1: date and time.</summary>
	Public Function AfficheDate(ByVal TypeDate As Short, ByVal Valeur As Object) As String
		If IsNothing(Valeur) OrElse IsDBNull(Valeur) OrElse Not IsDate(Valeur) Then Return ""
		If TypeDate = 0 Then Return CDate(Valeur).ToString("dd/MM/yyyy")
		Return CDate(Valeur).ToString("dd/MM/yyyy HH:mm:ss")
	End Function

	Public Function AfficheNum(ByVal NbDecimales As Short, ByVal Valeur As Object) As String
		If IsNothing(Valeur) OrElse IsDBNull(Valeur) OrElse Not IsNumeric(Valeur) Then Return ""
		Return CStr(Math.Round(CDec(Valeur), NbDecimales))
	End Function

	'=== Champs de date ===
	''' <summary>Shows a typed date in red while it is not a valid date.</summary>
	Public Sub ChangeChampDate(ByVal Champ As TextBox)
		If Champ.Text = "" OrElse IsDate(Champ.Text) Then
			Champ.ForeColor = SystemColors.WindowText
		Else
			Champ.ForeColor = Color.Red
		End If
	End Sub

	''' <summary>Completes a date typed as digits (ddMM, ddMMyy, ddMMyyyy) or with a missing year, and writes it as a short date.</summary>
	Public Sub QuitteChampDate(ByVal Champ As TextBox)
		Dim Saisie As String = Trim(Champ.Text)
		If Saisie = "" Then Exit Sub
		If Saisie Like "####" Or Saisie Like "######" Or Saisie Like "########" Then
			Saisie = Saisie.Substring(0, 2) & "/" & Saisie.Substring(2, 2) & If(Saisie.Length > 4, "/" & Saisie.Substring(4), "")
		End If
		If Saisie Like "#*/#*" And Not Saisie Like "*/*/*" Then Saisie = Saisie & "/" & Today.Year
		If IsDate(Saisie) Then Champ.Text = AfficheDate(0, CDate(Saisie))
		ChangeChampDate(Champ)
	End Sub

	Public Sub DoubleClicChampDate(ByVal Champ As TextBox)
		Champ.Text = AfficheDate(0, Today)
	End Sub

	''' <summary>Gives a pair of date fields the default range: a month before today to a month after.</summary>
	Public Sub DoubleClicPlageDate(ByVal ChampDe As TextBox, ByVal ChampA As TextBox)
		ChampDe.Text = AfficheDate(0, Today.AddMonths(-1))
		ChampA.Text = AfficheDate(0, Today.AddMonths(1))
	End Sub

	'=== Ressources ===
	Public Function LireChaine(ByVal Numero As Integer) As String
		Return My.Resources.ResourceManager.GetString("str" & Numero)
	End Function

	'=== Listes ===
	''' <summary>
	''' Fills a combo with a table's keys. In front: an empty entry (index 0, no value), or an "all"
	''' entry (index 0, no filter); with AvecEdition, index 1 opens the list's editor.
	''' </summary>
	Public Sub RemplirCbo(ByVal Table As String, ByVal Cle As String, ByVal Condition As String, ByVal Cbo As ComboBox, ByVal AvecVide As Boolean, ByVal AvecTous As Boolean, ByVal AvecEdition As Boolean)
		Dim DSCbo As DataSet
		OuvrirDataSet("select " & Cle & " from " & Table & " " & Condition & " order by " & Cle, DSCbo)
		Cbo.Items.Clear()
		If AvecVide Then Cbo.Items.Add("")
		If AvecTous Then Cbo.Items.Add(LireChaine(12))
		If AvecEdition Then Cbo.Items.Add(LireChaine(13))
		For Each Ligne As DataRow In DSCbo.Tables(0).Rows
			Cbo.Items.Add(Ligne.Item(0))
		Next
		If Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Fills a TextDropList: title, columns (headers "a;b;c" and widths) and the rows of
	''' "select Colonnes from Table Condition order by Tri", NbCol values a row. With AvecVide an empty
	''' row comes first (index 0, no value). The other flags are passed False by every caller and
	''' change nothing.
	''' </summary>
	Public Sub RemplirObjTextDropList(ByVal Liste As TextDropList.TextDropList, ByVal Titre As String, ByVal Table As String, ByVal NbCol As Short, ByVal Entetes As String, ByVal Largeurs() As Integer, ByVal Colonnes As String, ByVal Condition As String, ByVal Tri As String, ByVal AvecVide As Boolean, ByVal ParamArray Options() As Boolean)
		Dim DSListe As DataSet
		OuvrirDataSet("select " & Colonnes & " from " & Table & " " & Condition & " order by " & Tri, DSListe)
		Liste.Titre = Titre
		Liste.DefinirColonnes(Split(Entetes, ";"), Largeurs)
		Dim Valeurs(NbCol - 1) As String
		If AvecVide Then Liste.AjouterLigne(CType(Valeurs.Clone(), String()))
		For Each Ligne As DataRow In DSListe.Tables(0).Rows
			For i As Integer = 0 To NbCol - 1
				Valeurs(i) = AfficheStr(Ligne.Item(i))
			Next
			Liste.AjouterLigne(CType(Valeurs.Clone(), String()))
		Next
	End Sub
	'=== Étiquettes ===
	''' <summary>
	''' Takes the label layout of a model row (select * from mod_cb, hundredths of an inch) into the
	''' layout globals, and readies Imprimante on the default printer with the model's paper (column 3:
	''' 0 A5, 1 A4, 2 A3, 3 left as is), orientation (column 4: 0 portrait) and a controller that
	''' prints the labels' texts in place under Mono (ImpressionParImage). False, after its message,
	''' when there is no printer or the model gives no label grid.
	''' </summary>
	Public Function PreparePapier(ByVal dsModel As DataSet) As Boolean
		If dsModel.Tables(0).Rows.Count = 0 OrElse dsModel.Tables(0).Rows(0).Item(9) < 1 OrElse dsModel.Tables(0).Rows(0).Item(10) < 1 Then
			Obj_Res_AlreTor.Message(9002, "")
			Return False
		End If
		If Not Imprimante.PrinterSettings.IsValid Then
			Obj_Res_AlreTor.Message(9001, "")
			Return False
		End If
		With dsModel.Tables(0).Rows(0)
			MargeGaucheChoisie = .Item(5)
			MargeHauteChoisie = .Item(6)
			LargeurEtiquette = .Item(7)
			HauteurEtiquette = .Item(8)
			NbColEtiq = .Item(9)
			NbLignEtiq = .Item(10)
			EspaceInterColonnes = .Item(11)
			EspaceInterLignes = .Item(12)
			If .Item(3) <> 3 Then
				Dim NomPapier As String = Choose(.Item(3) + 1, "A5", "A4", "A3")
				' The printer's list names its sizes; Mono gives them the kind Custom.
				For Each Papier As Printing.PaperSize In Imprimante.PrinterSettings.PaperSizes
					If Papier.PaperName = NomPapier OrElse Papier.Kind.ToString() = NomPapier Then
						Imprimante.DefaultPageSettings.PaperSize = Papier
						Exit For
					End If
				Next
			End If
			Imprimante.DefaultPageSettings.Landscape = (.Item(4) <> 0)
		End With
		Imprimante.PrintController = New ImpressionParImage
		Return True
	End Function

	''' <summary>
	''' Readies a list grid: the cursor row shown across the row, no editing in place. Mode 1 (lists
	''' kept in the order they are read, whose rows the forms find again by index) turns sorting by a
	''' header click off; mode 2 keeps what the form's designer set.
	''' </summary>
	Public Sub Init_C1FG(ByVal Grille As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Mode As Short)
		Grille.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Grille.AllowEditing = False
		If Mode = 1 Then Grille.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
	End Sub

	''' <summary>
	''' Fills a grid from the first table of DS: the grid keeps its rows above LigneDebut, then one row
	''' per record, whose grid columns ColDebut.. ColDebut + NbCols - 1 take the record's columns
	''' Colonnes(i) as Types(i): "T" text, "D" short date, "N" number. AutoTaille sizes the columns.
	''' </summary>
	Public Sub RemplirC1FG_DS(ByVal Grille As C1.Win.C1FlexGrid.C1FlexGrid, ByVal DS As DataSet, ByVal LigneDebut As Integer, ByVal ColDebut As Integer, ByVal NbCols As Integer, ByVal Colonnes() As Short, ByVal Types() As Char, ByVal AutoTaille As Boolean)
		Grille.Redraw = False
		Grille.Rows.Count = LigneDebut
		For Each Enreg As DataRow In DS.Tables(0).Rows
			Grille.Rows.Count = Grille.Rows.Count + 1
			For i As Integer = 0 To NbCols - 1
				Dim Valeur As Object = Enreg.Item(Colonnes(i))
				Select Case Types(i)
					Case "D"c : Grille(Grille.Rows.Count - 1, ColDebut + i) = AfficheDate(0, Valeur)
					Case "N"c : Grille(Grille.Rows.Count - 1, ColDebut + i) = If(IsDBNull(Valeur), "", Valeur)
					Case Else : Grille(Grille.Rows.Count - 1, ColDebut + i) = AfficheStr(Valeur)
				End Select
			Next
		Next
		If Grille.Row < LigneDebut AndAlso Grille.Rows.Count > LigneDebut Then Grille.Row = LigneDebut
		Grille.Redraw = True
		If AutoTaille Then Grille.AutoSizeCols()
	End Sub

	'=== Menus contextuels des grilles ===
	''' <summary>
	''' Creates the shared context menus that the forms attach on a right click in a grid, after setting
	''' vgIdPiece_Info, vgPret_Info or vgIdElem_Info, vgC1FGPrGrid and vgTitrePrGrid. Each menu opens the
	''' information screen of what was chosen and prints the grid under its title.
	''' </summary>
	Public Sub CreerMenusContextuels()
		vgMenuPiece = New ContextMenuStrip
		vgMenuPret = New ContextMenuStrip
		vgMenuPretComplet = New ContextMenuStrip
		vgMenuEquipement = New ContextMenuStrip
		' The information screens: the piece's (vgIdPiece_Info), the loan's (vgPret_Info) and the
		' borrower's (vgIdElem_Info).
		vgMenuPiece.Items.Add(LireChaine(302), Nothing, AddressOf MenuInfoPiece)
		vgMenuPret.Items.Add(LireChaine(4000), Nothing, AddressOf MenuInfoPret)
		vgMenuPretComplet.Items.Add(LireChaine(4000), Nothing, AddressOf MenuInfoPret)
		vgMenuPretComplet.Items.Add(LireChaine(228), Nothing, AddressOf MenuInfoEmprunteur)
		vgMenuEquipement.Items.Add(LireChaine(228), Nothing, AddressOf MenuInfoEmprunteur)
		For Each Menu As ContextMenuStrip In New ContextMenuStrip() {vgMenuPiece, vgMenuPret, vgMenuPretComplet, vgMenuEquipement}
			Menu.Items.Add(LireChaine(21), Nothing, AddressOf MenuImprimerGrille)
		Next
	End Sub

	Private Sub MenuInfoPret(ByVal sender As Object, ByVal e As EventArgs)
		Using F As New FrmInfoPret
			F.ShowDialog()
		End Using
	End Sub

	Private Sub MenuInfoPiece(ByVal sender As Object, ByVal e As EventArgs)
		Using F As New FrmInformationPiece
			F.ShowDialog()
		End Using
	End Sub

	Private Sub MenuInfoEmprunteur(ByVal sender As Object, ByVal e As EventArgs)
		Using F As New FrmInformationEmprunteur
			F.ShowDialog()
		End Using
	End Sub

	Private Sub MenuImprimerGrille(ByVal sender As Object, ByVal e As EventArgs)
		vgC1FGPrGrid.Imprimer(vgTitrePrGrid)
	End Sub

	'=== Règles ===
	Public Function TesterNumerique_TxtBox(ByVal Champ As TextBox) As Boolean
		Return IsNumeric(Champ.Text)
	End Function

	''' <summary>Whether a barcode (a literal from FcStr) is taken.</summary>
	Public Function CBExisteDeja(ByVal CB As String) As Boolean
		Dim DSCB As DataSet
		OuvrirDataSet("select count(*) from pieces where cbarres=" & CB, DSCB)
		Return DSCB.Tables(0).Rows(0).Item(0) > 0
	End Function

	''' <summary>Whether a barcode (a literal from FcStr) is taken by another piece than IdPiece (a literal too).</summary>
	Public Function CBExisteDeja(ByVal IdPiece As String, ByVal CB As String) As Boolean
		Dim DSCB As DataSet
		OuvrirDataSet("select count(*) from pieces where cbarres=" & CB & " and id_piece<>" & IdPiece, DSCB)
		Return DSCB.Tables(0).Rows(0).Item(0) > 0
	End Function

	''' <summary>The next automatic barcode: the counter configuration.incb plus one. Callers move the counter.</summary>
	Public Function ProchainCBPiece() As String
		Dim DSCB As DataSet
		OuvrirDataSet("select incb from configuration", DSCB)
		Return CStr(DSCB.Tables(0).Rows(0).Item(0) + 1)
	End Function

	'=== Impression ===
	''' <summary>Hands ObjImpression what the loan slip shows of a loan: tables prets, lignes_prets (with the pieces' designations) and emprunteurs.</summary>
	Public Sub PrepareExportImpressionPret(ByVal NumPret As String, ByVal IdElem As String)
		Dim DSEtat As New DataSet
		Dim DS As DataSet
		OuvrirDataSet("select num_pr,id_projet,objet,comm,dcrea_bs,ddprdem,drprdem,etat from prets where num_pr=@p0", DS, NumPret)
		DS.Tables(0).TableName = "prets"
		DSEtat.Tables.Add(DS.Tables(0).Copy())
		OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,cbarres,etat,dd_pr_dem,dr_pr_dem,dd_pr_reel,dr_pr_reel,comdep from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and num_pr=@p0 order by nl_pr", DS, NumPret)
		DS.Tables(0).TableName = "lignes_prets"
		DSEtat.Tables.Add(DS.Tables(0).Copy())
		OuvrirDataSet("select id_empr,des_elem,id_service,nom_resp,numtel,numport,email from emprunteurs where id_empr=@p0", DS, IdElem)
		DS.Tables(0).TableName = "emprunteurs"
		DSEtat.Tables.Add(DS.Tables(0).Copy())
		ObjImpression.Donnees = DSEtat
	End Sub

	''' <summary>The next loan number: moves the counter configuration.inpret on by one and gives it (the callers do not move it).</summary>
	Public Function ComposeNum() As String
		Dim DSNum As DataSet
		OuvrirDataSet("update configuration set inpret=inpret+1 returning inpret", DSNum)
		Return CStr(DSNum.Tables(0).Rows(0).Item(0))
	End Function

	''' <summary>The loan's etat: 0 planned, 1 out, 2 returned, 3 closed.</summary>
	Public Function LireEtatPret(ByVal NumPret As String) As Short
		Dim DSPret As DataSet
		OuvrirDataSet("select etat from prets where num_pr=@p0", DSPret, NumPret)
		Return DSPret.Tables(0).Rows(0).Item(0)
	End Function

	''' <summary>
	''' Whether a piece can go out now (vgDateDepMvt) until vgDateRetMvt: 1 free (in store and free
	''' over the period, DispoSurPeriode), -1 out now (only a planned line can take it), 0 otherwise
	''' (unknown, written off, or held over the period by another open loan).
	''' </summary>
	Public Function ControleDisponibilite(ByVal IdPiece As String) As Short
		Dim DSPiece As DataSet
		OuvrirDataSet("select etatsys from pieces where id_piece=@p0", DSPiece, IdPiece)
		If DSPiece.Tables(0).Rows.Count = 0 Then Return 0
		Select Case DSPiece.Tables(0).Rows(0).Item(0)
			Case 1
				Return -1
			Case 0
				Return If(DispoSurPeriode(IdPiece) = 1, 1, 0)
		End Select
		Return 0
	End Function

	''' <summary>
	''' 1 when no planned or out line of another open loan than vgNumPret holds the piece over
	''' vgDateDepMvt..vgDateRetMvt, else 0. A line out holds it from its real departure until its
	''' planned return, or until today while it is late.
	''' </summary>
	Public Function DispoSurPeriode(ByVal IdPiece As String) As Short
		Dim DSLignes As DataSet
		OuvrirDataSet("select count(*) from lignes_prets l join prets p on p.num_pr=l.num_pr where l.id_piece=@p0 and l.num_pr<>@p1 and p.etat<2 and l.etat in (0,1)" &
					  " and coalesce(l.dd_pr_reel,l.dd_pr_dem)<=@p3 and case when l.etat=1 then greatest(l.dr_pr_dem,current_date) else l.dr_pr_dem end>=@p2",
					  DSLignes, IdPiece, vgNumPret, vgDateDepMvt.Date, vgDateRetMvt.Date)
		Return If(DSLignes.Tables(0).Rows(0).Item(0) = 0, 1, 0)
	End Function

	''' <summary>
	''' The checkout of one piece to borrower IdElem on loan vgNumPret, inside the caller's
	''' transaction: the piece out (etatsys 1), a movement row (typemvt 1, IdEtat the state at
	''' departure, the line's comments), the loan in state 1. The callers write the loan line.
	''' </summary>
	Public Sub SortirPieceMagAdr(ByVal IdPiece As String, ByVal DateSortie As Date, ByVal IdElem As String, ByVal IdEtat As String, ByVal ComDep As String, ByVal ComRet As String)
		ExecuteSQL("update pieces set etatsys=1 where id_piece=@p0", IdPiece)
		ExecuteSQL("insert into mvts_pieces values(@p0,@p1,@p2,0,@p3,@p4,1,@p5,@p6,@p7)", IdPiece, LireChaine(7000),
				   DateSortie.Date + Now.TimeOfDay, Vide(IdElem), vgNumPret, Vide(IdEtat), Vide(ComDep), Vide(ComRet))
		ExecuteSQL("update prets set etat=1 where num_pr=@p0", vgNumPret)
	End Sub

	''' <summary>Nothing (saved as null) for an empty text, as FcStr writes it.</summary>
	Public Function Vide(ByVal Valeur As String) As String
		If Valeur = "" Then Return Nothing
		Return Valeur
	End Function

End Module
