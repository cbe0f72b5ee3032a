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
	Public DroitsUtilisateur As String = ""
	Public RepertoireApplication As String = ""

	'=== Objets partagés ===
	Public Obj_Res_AlreTor As ClsRes_AlreTor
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
		' The information screens: the loan's here. The piece's (FrmInformationPiece, vgIdPiece_Info,
		' into vgMenuPiece) and the borrower's (FrmInformationEmprunteur, vgIdElem_Info, into
		' vgMenuEquipement and vgMenuPretComplet) are added here by the issue that brings them.
		vgMenuPret.Items.Add(LireChaine(4000), Nothing, AddressOf MenuInfoPret)
		vgMenuPretComplet.Items.Add(LireChaine(4000), Nothing, AddressOf MenuInfoPret)
		For Each Menu As ContextMenuStrip In New ContextMenuStrip() {vgMenuPiece, vgMenuPret, vgMenuPretComplet, vgMenuEquipement}
			Menu.Items.Add(LireChaine(21), Nothing, AddressOf MenuImprimerGrille)
		Next
	End Sub

	Private Sub MenuInfoPret(ByVal sender As Object, ByVal e As EventArgs)
		Using F As New FrmInfoPret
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

End Module
