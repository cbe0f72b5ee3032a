' Shows loans on a Gantt-style grid: three fixed columns identify each loan, and one column
' follows for each day from the earliest to the latest date found. Filter changes (service,
' project, state boxes, date range) call RelirePrets. It builds the query tail, skips the reload
' if that tail is unchanged, sizes the day columns, loads the loans into oDataSetPrets and hands
' off to AffichePlanning. AffichePlanning draws icons and colours, then fills the optional lower
' grid of loan lines through RemplirLignesPret. The custom cell styles are created in
' Prechargement, and AffichePlanning assigns them, so Prechargement must run before the first
' reload.
Imports C1.Win.C1FlexGrid
Friend Class frmPlanning
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True while the loan-lines grid is shown under the planning grid; it drives both the layout
    ''' in frmPlanning_Resize and whether clicks refresh the lines.
    ''' </summary>
    Private bLignesVisible As Boolean = False
    ''' <summary>
    ''' First and last day shown; column 3 is vDateMin and each later column is one day further on.
    ''' </summary>
    Private vDateMin, vDateMax As Date
    ''' <summary>
    ''' Filter tail of the last reload, kept so RelirePrets can skip rebuilding when the filters
    ''' have not changed.
    ''' </summary>
    Private strReqEnCours As String = ""
    ''' <summary>
    ''' Loan number whose lines are currently in C1FGLignes; RemplirLignesPret compares against it
    ''' to avoid re-querying.
    ''' </summary>
    Private strPretChoisi As String = ""
    ''' <summary>
    ''' Loans of the current planning; row lgn of its table matches grid row lgn + 2.
    ''' </summary>
    Dim oDataSetPrets As DataSet
    Dim PersoStyle As CellStyle                    'style perso pour mettre les dates de dem dépassées en rouge
    Dim TodayStyle As CellStyle                    'style perso pour mettre la date du jour pour planning
    Dim WeekEndStyle As CellStyle                    'style perso pour les w-end pour planning
    ''' <summary>
    ''' Scratch range reused to apply a style to a cell block.
    ''' </summary>
    Dim rg As C1.Win.C1FlexGrid.CellRange

#Region "Zone publique"
    ''' <summary>
    ''' Creates the three named styles and fills the service and project combos; the styles must
    ''' exist before AffichePlanning assigns them.
    ''' </summary>
    Sub Prechargement()

        '1 - Initialisation - Création des styles
        '***********************************
        PersoStyle = Me.C1FGPrets.Styles.Add("PersoStyle", CellStyleEnum.Normal)
        PersoStyle.ForeColor = Color.Red
        TodayStyle = Me.C1FGPrets.Styles.Add("TodayStyle", CellStyleEnum.Normal)
        TodayStyle.BackColor = Color.IndianRed
        WeekEndStyle = Me.C1FGPrets.Styles.Add("WeekEndStyle", CellStyleEnum.Normal)
        WeekEndStyle.BackColor = Color.LightGray

        '2 - Remplissage des combos / listes
        '**********************************
        RemplirCbo("services", "id_service", "", Me.CboService, False, True, False)
        RemplirCbo("projets", "id_projet", "", Me.CboProjet, False, True, False)

    End Sub
#End Region 'Fin de la zone publique

#Region "Evènements"
    Private Sub CmdLigne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLigne.Click
        ' Rows 0 and 1 are the month and day headers, so a count above 2 means at least one loan
        ' is listed.
        If Me.C1FGPrets.Rows.Count > 2 Then
            If bLignesVisible Then
                Me.C1FGLignes.Visible = False
                Me.CmdLigne.Text = ">>"
            Else
                RemplirLignesPret()
                Me.C1FGLignes.Visible = True
                Me.CmdLigne.Text = "<<"
            End If
            bLignesVisible = Not bLignesVisible
            ' Re-runs the layout so the planning grid shrinks or grows around the lines grid.
            Call frmPlanning_Resize(Me, New System.EventArgs())
        End If
    End Sub

#End Region 'Fin des evènements

#Region "Zone privée"

    ''' <summary>
    ''' Rebuilds the planning from the filter controls; the order is filter text, cache check, grid
    ''' reset, date bounds, then loan load and drawing.
    ''' </summary>
    Private Sub RelirePrets()
        Dim i As Integer
        Dim j As Short
        Dim strService, strEtat As String

        strService = ""
        If Not IsNothing(oDataSetPrets) Then oDataSetPrets.Dispose()
        ' Index 0 of each combo means no filter, so only a later entry adds a condition.
        If Me.CboService.SelectedIndex > 0 Then strService = " and id_service=" & FcStr(Me.CboService.Text)
        If Me.CboProjet.SelectedIndex > 0 Then strService = strService & " and id_projet=" & FcStr(Me.CboProjet.Text)

        ' The state boxes build one bracketed OR group; for example, boxes 0 and 2 checked with 3
        ' unchecked give " and (prets.etat=0 or prets.etat=2)", with the final bracket added
        ' below. With no box checked there is no state condition.
        If Me.ChkEtat0.CheckState = CheckState.Checked Then
            strEtat = " and (prets.etat=0"
        Else
            strEtat = ""
        End If

        If Me.ChkEtat1.CheckState = CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (prets.etat=1 "
            Else
                strEtat = strEtat & " or prets.etat=1"
            End If
        End If

        If Me.ChkEtat2.CheckState = CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (prets.etat=2 "
            Else
                strEtat = strEtat & " or prets.etat=2"
            End If
        End If

        If Me.ChkEtat3.CheckState = CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (prets.etat=3) "
            Else
                strEtat = strEtat & " or prets.etat=3)"
            End If
        Else
            ' Closes the bracket opened by the first checked box when box 3 did not close it.
            If strEtat <> "" Then strEtat = strEtat & ")"
        End If


        Dim oDataSet As DataSet
        ' Starts with the lower date value so it can follow a "dcrea_bs>=" in each query; it then
        ' adds the upper bound, service, project and state conditions.
        Dim strReqPlanning As String = FcDate(1, Me.TxtDate0.Text) & " and dcrea_bs<=" & FcDate(1, Me.TxtDate1.Text) & strService & strEtat
        ' Same filters as the last reload, so the grid is left as it is.
        If strReqEnCours = strReqPlanning Then Exit Sub
        strReqEnCours = strReqPlanning

        ' Keeps only the two header rows and the three fixed columns; AddItem then appends loans
        ' from row 2.
        Me.C1FGPrets.Rows.Count = 2
        Me.C1FGPrets.Cols.Count = 3
        Me.C1FGPrets.Cols.Fixed = 3

        Try
            ' Gets the earliest requested and real start dates and the latest requested and real
            ' return dates over all lines of the matching loans.
            OuvrirDataSet("select min(dd_pr_dem),min(dd_pr_reel),max(dr_pr_dem),max(dr_pr_reel) from lignes_prets,prets,emprunteurs where lignes_prets.num_pr=prets.num_pr and prets.id_empr=emprunteurs.id_empr and dcrea_bs>=" & strReqPlanning, oDataSet)
            ' A null earliest requested start means no line matched, which is treated as no loans.
            If Not IsDBNull(oDataSet.Tables(0).Rows(0).Item(0)) Then
                '*****************
                '1 - On détermine la date min et max
                'Si on a pas de retour reel
                If IsDBNull(oDataSet.Tables(0).Rows(0).Item(1)) Then
                    ' A null real start leaves the requested start as the minimum; otherwise the
                    ' smaller of the two is kept.
                    vDateMin = oDataSet.Tables(0).Rows(0).Item(0)
                Else
                    If oDataSet.Tables(0).Rows(0).Item(0) < oDataSet.Tables(0).Rows(0).Item(1) Then
                        vDateMin = oDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        vDateMin = oDataSet.Tables(0).Rows(0).Item(1)
                    End If
                End If
                If IsDBNull(oDataSet.Tables(0).Rows(0).Item(3)) Then
                    vDateMax = oDataSet.Tables(0).Rows(0).Item(2)
                Else
                    If oDataSet.Tables(0).Rows(0).Item(2) < oDataSet.Tables(0).Rows(0).Item(3) Then
                        vDateMax = oDataSet.Tables(0).Rows(0).Item(3)
                    Else
                        vDateMax = oDataSet.Tables(0).Rows(0).Item(2)
                    End If
                End If
                ' One column per day, both ends included; for example, from 30 March to 2 April
                ' DateDiff gives 3, so the count is 3 + 3 + 1 = 7 and the day columns are 3 to 6.
                Me.C1FGPrets.Cols.Count = 3 + DateDiff(DateInterval.Day, vDateMin, vDateMax) + 1

                '2 - On remplis le bandeau du haut, D'ABORD LES MOIS. On le fais d'abord pour savoir jusqu'a quelle ligne on doit boucler
                j = 0
                For i = 3 To Me.C1FGPrets.Cols.Count - 1
                    ' The month number is written only in the column where the month changes; in
                    ' the example above column 3 gets 3, and column 5 (1 April) gets 4.
                    If DatePart(DateInterval.Month, DateAdd(DateInterval.Day, i - 3, vDateMin)) <> j Then
                        j = DatePart(DateInterval.Month, DateAdd(DateInterval.Day, i - 3, vDateMin))
                        Me.C1FGPrets(0, i) = Format(j, "##")
                    End If

                    'Le jour
                    Me.C1FGPrets(1, i) = DatePart(DateInterval.Day, DateAdd(DateInterval.Day, i - 3, vDateMin))
                Next

                'On détermine les plages de date
                OuvrirDataSet("select num_pr,prets.id_empr,prets.etat,id_projet,ddprdem,drprdem,prets.objet,des_elem from prets,emprunteurs where prets.id_empr=emprunteurs.id_empr and dcrea_bs>=" _
                              & FcDate(1, Me.TxtDate0.Text) & " and dcrea_bs<=" & FcDate(1, Me.TxtDate1.Text) & strService & strEtat & " order by ddprdem,num_pr", oDataSetPrets)
                'Boucle sur les prets
                AffichePlanning()
            Else
                'Si pas de prets
                Me.C1FGLignes.Rows.Count = 1
            End If

        Catch ex As Exception
            ' Any query or conversion error is shown to the user and the reload ends there.
            MsgBox(ex.Message)
        End Try
        ' Frees the bounds query; the loans themselves stay in oDataSetPrets for later drawing.
        oDataSet.Dispose()
    End Sub
#End Region 'Fin de la partie privée

    ''' <summary>
    ''' Sets the captions from LireChaine, prepares the toolbar and both grids, runs the first
    ''' reload, then stretches the form across the primary screen.
    ''' </summary>
    Private Sub Planning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '1 - Traduction des libellés
        '*************************
        Me.Text = LireChaine(373)

        '2 - Init barre de tache Toolbar
        '***********************************
        Call Obj_Res_AlreTor.InitToolStrip(Me.TlbPlanning, 1, New Short() {0}, New Short() {27}, New Short() {22})

        '2 - Libellés
        '************
        Me.LblDate0.Text = LireChaine(252)
        Me.LblDate1.Text = LireChaine(253)
        Me.LblService.Text = LireChaine(115)
        Me.LblProjet.Text = LireChaine(329)
        Me.ChkEtat0.Text = LireChaine(42)
        Me.ChkEtat1.Text = LireChaine(159)
        Me.ChkEtat2.Text = LireChaine(304)
        Me.ChkEtat3.Text = LireChaine(125)

        Me.C1FGPrets.Cols(0).Caption = LireChaine(329)
        Me.C1FGPrets.Cols(1).Caption = LireChaine(40)
        Me.C1FGPrets.Cols(2).Caption = LireChaine(37)
        Call Init_C1FG(Me.C1FGPrets, 1)
        Me.C1FGPrets.ExtendLastCol = False

        Me.C1FGLignes.Cols(0).Caption = LireChaine(205)
        Me.C1FGLignes.Cols(1).Caption = LireChaine(28)
        Me.C1FGLignes.Cols(2).Caption = LireChaine(29)
        Me.C1FGLignes.Cols(3).Caption = LireChaine(33)
        Me.C1FGLignes.Cols(4).Caption = LireChaine(127)
        Me.C1FGLignes.Cols(5).Caption = LireChaine(192)
        Me.C1FGLignes.Cols(6).Caption = LireChaine(128)
        Me.C1FGLignes.Cols(7).Caption = LireChaine(180)
        Me.C1FGLignes.Cols(8).Caption = LireChaine(237)
        Me.C1FGLignes.Cols(9).Caption = LireChaine(238)
        Me.C1FGLignes.Cols(10).Caption = LireChaine(305)
        Me.C1FGLignes.Cols(11).Caption = LireChaine(335)

        Call Init_C1FG(Me.C1FGLignes, 2)
        ' The first reload happens here, once the fixed columns have their captions and grid
        ' setup.
        Call RelirePrets()
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width
    End Sub

    ''' <summary>
    ''' Fills one grid row per loan with text, a late colour and a bar of icons across its days,
    ''' then shades weekends and today and selects the first loan.
    ''' </summary>
    Private Sub AffichePlanning()
        Dim j As Short
        Dim offset, lgn As Integer
        Dim pos As Integer
        Dim dateDebut As Date

        'Boucle sur les prets
        For lgn = 0 To oDataSetPrets.Tables(0).Rows.Count - 1
            'On met le texte
            Me.C1FGPrets.AddItem(oDataSetPrets.Tables(0).Rows(lgn).Item(3) & vbTab & oDataSetPrets.Tables(0).Rows(lgn).Item(0) & vbTab & oDataSetPrets.Tables(0).Rows(lgn).Item(1) & " - " & AfficheStr(oDataSetPrets.Tables(0).Rows(lgn).Item(7)))

            '4- COLORISATION
            ' coloriser la cellule si pas de retour et dd_dem depassée
            If oDataSetPrets.Tables(0).Rows(lgn).Item(4) < Today And oDataSetPrets.Tables(0).Rows(lgn).Item(2) = 0 Then
                ' Field 4 is the requested start and field 2 the state; a loan still in state 0
                ' whose start date has passed gets only its number cell in red.
                rg = Me.C1FGPrets.GetCellRange(Me.C1FGPrets.Rows.Count - 1, 1, Me.C1FGPrets.Rows.Count - 1, 1)
                rg.Style = PersoStyle
            Else
                'Si retour reel depassé et pas retour total
                If oDataSetPrets.Tables(0).Rows(lgn).Item(5) < Today And oDataSetPrets.Tables(0).Rows(lgn).Item(2) < 2 Then
                    ' Otherwise a state below 2 whose requested return (field 5) has passed turns
                    ' the three fixed cells red.
                    rg = Me.C1FGPrets.GetCellRange(Me.C1FGPrets.Rows.Count - 1, 0, Me.C1FGPrets.Rows.Count - 1, 2)
                    rg.Style = PersoStyle
                End If
            End If

            '5 - POSITION ICONES
            offset = DateDiff(DateInterval.Day, vDateMin, oDataSetPrets.Tables(0).Rows(lgn).Item(4), FirstDayOfWeek.Sunday) + 3
            'Nombre d'icones de suite à positionner
            pos = DateDiff(DateInterval.Day, oDataSetPrets.Tables(0).Rows(lgn).Item(4), oDataSetPrets.Tables(0).Rows(lgn).Item(5), FirstDayOfWeek.Sunday)
            'recup l'état pour l'icone de début
            If oDataSetPrets.Tables(0).Rows(lgn).Item(2) = 0 And oDataSetPrets.Tables(0).Rows(lgn).Item(4) < Today Then
                ' j chooses a set of three images: index 3*j is the start icon, 3*j+1 the middle
                ' icon and 3*j+2 the return icon.
                j = 1       'sortie en retard
            Else
                'Si etat retour total par en retard alors qu'il peut etre relancé
                If oDataSetPrets.Tables(0).Rows(lgn).Item(2) = 1 And oDataSetPrets.Tables(0).Rows(lgn).Item(5) < Today Then
                    j = 2      'rentrée retard
                Else
                    j = 0
                End If
            End If
            'on met l'icone de début. Les colonnes comment a l'indice 3. 
            'les lignes / conditionnement commence par 2 prets
            Me.C1FGPrets.SetCellImage(lgn + 2, offset, Me.imgListTaches.Images(3 * j))

            'on met l'icone de retour
            Me.C1FGPrets.SetCellImage(lgn + 2, offset + pos, Me.imgListTaches.Images(3 * j + 2))
            ' The bar sits at the column offset, 3 plus days from vDateMin to the start, and spans
            ' pos days; for example, a start 2 days after vDateMin and a return 3 days later gives
            ' the start icon in column 5, the return icon in column 8, and middle icons in columns
            ' 7 then 6. When pos is 0, the return icon replaces the start icon in the same cell.
            pos = pos - 1
            'Boucle pour les icones dans les rows de la classe A
            Do While pos > 0
                Me.C1FGPrets.SetCellImage(lgn + 2, offset + pos, Me.imgListTaches.Images(3 * j + 1))
                pos = pos - 1
            Loop
        Next

        '6 - On colorie les weekend
        dateDebut = vDateMin
        ' offset always equals 3 plus the days from vDateMin to dateDebut, so the walk below and
        ' the columns stay aligned.
        offset = 3
        'on check le lundi, si il y a des weekend avant le 1er lundi on les colorie
        If Weekday(dateDebut, FirstDayOfWeek.Sunday) = 1 Then
            ' A first day on Sunday is shaded alone, then the walk jumps 6 days to the following
            ' Saturday (column 9).
            rg = Me.C1FGPrets.GetCellRange(2, offset, Me.C1FGPrets.Rows.Count - 1, offset)
            rg.Style = WeekEndStyle
            'on passe au prochain lundi
            dateDebut = DateAdd(DateInterval.Day, 6, dateDebut)
            offset = 9
        End If
        Do While dateDebut <= vDateMax
            ' Each weekday moves on one day; a Saturday is shaded and moves to Sunday, and a
            ' Sunday is shaded and jumps 6 days to the next Saturday. The walk stops after
            ' vDateMax, so offset never passes the last column.
            Select Case Weekday(dateDebut, FirstDayOfWeek.Sunday)
                Case 1        ' dimanche
                    rg = Me.C1FGPrets.GetCellRange(2, offset, Me.C1FGPrets.Rows.Count - 1, offset)
                    rg.Style = WeekEndStyle
                    'on passe au prochain lundi
                    dateDebut = DateAdd(DateInterval.Day, 6, dateDebut)
                    offset = offset + 6
                Case 7     'samedi
                    rg = Me.C1FGPrets.GetCellRange(2, offset, Me.C1FGPrets.Rows.Count - 1, offset)
                    rg.Style = WeekEndStyle
                    dateDebut = DateAdd(DateInterval.Day, 1, dateDebut)
                    offset = offset + 1
                Case Else
                    dateDebut = DateAdd(DateInterval.Day, 1, dateDebut)
                    offset = offset + 1
            End Select
        Loop

        '7 - colonne date du jour
        If vDateMin <= Today And Today <= vDateMax Then
            ' Today's column is styled after the weekends, so it overrides the weekend shading
            ' when today is a Saturday or Sunday.
            offset = 3 + DateDiff(DateInterval.Day, vDateMin, Today, FirstDayOfWeek.Sunday)
            rg = Me.C1FGPrets.GetCellRange(2, offset, Me.C1FGPrets.Rows.Count - 1, offset)
            rg.Style = TodayStyle
        End If

        ' Sizing comes after all content and images are set.
        Me.C1FGPrets.AutoSizeRows()
        Me.C1FGPrets.AutoSizeCols()
        'Appel de mettre à jour lignes prets
        If Me.C1FGPrets.Rows.Count > 2 Then
            ' Selects the first loan so the lines grid matches it.
            Me.C1FGPrets.Row = 2
            RemplirLignesPret()
        Else
            Me.C1FGLignes.Rows.Count = 1
        End If
    End Sub

    ''' <summary>
    ''' Loads the lines of the loan in the current planning row into C1FGLignes; column 1 of the
    ''' planning grid holds the loan number.
    ''' </summary>
    Private Sub RemplirLignesPret()
        Dim i As Integer
        Dim strPret As String
        Dim oDataSet As DataSet
        Dim strEtatLien As String

        'On regarde quel prêt est choisi, si c'est pareil on ne fait rien
        strPret = Me.C1FGPrets.Item(Me.C1FGPrets.Row, 1)
        ' Only the loan number is compared, so a reload that leaves the same loan selected keeps
        ' the lines already shown.
        If strPret = strPretChoisi Then Exit Sub
        ' Keeps only the header row before appending the lines.
        Me.C1FGLignes.Rows.Count = 1
        OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem,dd_pr_reel,dr_pr_dem,dr_pr_reel,lignes_prets.id_etat,eta_id_etat,comdep,comret" _
                        & " from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and lignes_prets.num_pr=" & FcStr(strPret) & " order by nl_pr", oDataSet)
        For i = 0 To oDataSet.Tables(0).Rows.Count - 1
            'On met le lien ligne / piece. On met le lien entre ligne. etat = etat de la ligne
            Select Case oDataSet.Tables(0).Rows(i).Item(3)
                Case 0
                    strEtatLien = LireChaine(42)
                Case 1
                    strEtatLien = LireChaine(159)
                Case 2
                    strEtatLien = LireChaine(175)
                Case 3
                    strEtatLien = LireChaine(173)
            End Select

            ' Line states 0 to 3 are turned into text; any other value leaves strEtatLien as set
            ' for the previous line.
            Me.C1FGLignes.AddItem(oDataSet.Tables(0).Rows(i).Item(0) & vbTab _
                                  & AfficheStr(oDataSet.Tables(0).Rows(i).Item(1)) & vbTab _
                                  & AfficheStr(oDataSet.Tables(0).Rows(i).Item(2)) & vbTab _
                                  & strEtatLien & vbTab _
                                  & AfficheDate(0, oDataSet.Tables(0).Rows(i).Item(4)) & vbTab _
                                  & AfficheDate(0, oDataSet.Tables(0).Rows(i).Item(5)) & vbTab _
                                  & AfficheDate(0, oDataSet.Tables(0).Rows(i).Item(6)) & vbTab _
                                  & AfficheDate(0, oDataSet.Tables(0).Rows(i).Item(7)) & vbTab _
                                  & AfficheStr(oDataSet.Tables(0).Rows(i).Item(8)) & vbTab _
                                  & AfficheStr(oDataSet.Tables(0).Rows(i).Item(9)) & vbTab _
                                  & AfficheStr(oDataSet.Tables(0).Rows(i).Item(10)) & vbTab _
                                  & AfficheStr(oDataSet.Tables(0).Rows(i).Item(11)))
        Next
        oDataSet.Dispose()
        Me.C1FGLignes.AutoSizeCols()

        ' Recorded only after a successful fill, so a failed query leaves the next call free to
        ' retry.
        strPretChoisi = strPret
    End Sub
#Region "Filtres et formulaire"
    ''' <summary>
    ''' Each filter change calls RelirePrets, which returns at once if the resulting filter text is
    ''' the same.
    ''' </summary>
    Private Sub ChkEtat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEtat0.Click, ChkEtat1.Click, ChkEtat2.Click, ChkEtat3.Click
        Call RelirePrets()
    End Sub

    Private Sub CboProjet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboProjet.SelectedIndexChanged
        Call RelirePrets()
    End Sub

    Private Sub CboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboService.SelectedIndexChanged
        Call RelirePrets()
    End Sub

    Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
        DoubleClicPlageDate(Me.TxtDate0, Me.TxtDate1)
        Me.C1FGPrets.Select()
    End Sub

    Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.Leave, TxtDate1.Leave
        QuitteChampDate(eventSender)
        ' The date fields reload on leaving the field, not on each keystroke.
        Call RelirePrets()
    End Sub
#End Region 'Filtres et formulaire

#Region "Barre de tache ToolBar"
    Private Sub TlbPlanning_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbPlanning_Button1.Click
        ' The form closes and is then disposed explicitly.
        Me.Close()
        MyBase.Dispose()
    End Sub
#End Region 'Fin de la partie ToolBar

#Region "Dimensionnement de la forme"
    ''' <summary>
    ''' The planning grid takes the full client width; the lines grid, when shown, keeps its own
    ''' height and is placed directly under the planning grid.
    ''' </summary>
    Private Sub frmPlanning_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Gestion d'erreurs
        On Error Resume Next
        'Paramétrage de la taille de C1FGPrets et C1FGLignes
        Me.C1FGPrets.Width = (Me.ClientSize.Width - Me.C1FGPrets.Left)
        Me.C1FGLignes.Width = Me.C1FGPrets.Width
        If bLignesVisible Then
            ' The 2 pixels leave a small margin under the lines grid.
            Me.C1FGPrets.Height = (Me.ClientSize.Height - Me.C1FGLignes.Height - Me.C1FGPrets.Top - 2)
            Me.C1FGLignes.Top = Me.C1FGPrets.Top + Me.C1FGPrets.Height
        Else
            Me.C1FGPrets.Height = (Me.ClientSize.Height - Me.C1FGPrets.Top)
        End If
    End Sub
#End Region
    Private Sub C1FGPrets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPrets.Click
        ' Rows 0 and 1 are headers, so only a loan row refreshes the lines.
        If bLignesVisible And Me.C1FGPrets.Row > 1 Then
            Call RemplirLignesPret()
        End If
    End Sub

    Private Sub C1FGPrets_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGPrets.KeyUp
        If bLignesVisible And Me.C1FGPrets.Row > 1 Then
            Call RemplirLignesPret()
        End If
    End Sub

    Private Sub C1FGPrets_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPrets.MouseDown
        Dim oDataSet As DataSet
        ' A right-click on a loan row publishes the loan number, its borrower id, this grid and
        ' the form title in the shared variables, then attaches the full loan menu.
        If e.Button = MouseButtons.Right And Me.C1FGPrets.Row > 1 Then
            vgPret_Info = Me.C1FGPrets.Item(Me.C1FGPrets.Row, 1)
            OuvrirDataSet("select id_empr from prets where num_pr=" & FcStr(vgPret_Info), oDataSet)
            vgIdElem_Info = oDataSet.Tables(0).Rows(0).Item(0)
            oDataSet.Dispose()
            'la grille du rafraichissement
            vgC1FGPrGrid = Me.C1FGPrets
            vgTitrePrGrid = Me.Text
            ' The menu is attached to the whole form, so it stays attached until another
            ' right-click replaces it.
            Me.ContextMenuStrip = vgMenuPretComplet
        End If
    End Sub

    Private Sub C1FGLignes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
        ' The lines grid has one header row, so any row above 0 is a line; column 1 holds the part
        ' id.
        If e.Button = MouseButtons.Right And Me.C1FGLignes.Row > 0 Then
            vgIdPiece_Info = Me.C1FGLignes.Item(Me.C1FGLignes.Row, 1)
            'la grille du rafraichissement
            vgC1FGPrGrid = Me.C1FGLignes
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
