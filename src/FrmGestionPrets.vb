' Lists loans filtered by a creation-date range, service, project and state checkboxes in the
' upper grid. When the detail panel is open, the lower grid shows the lines of the selected loan.
' AfficheListePrets rebuilds the loan grid only when its filter text changes, and
' RemplirLignesPret rebuilds the line grid only when the selected loan number changes, so code
' that alters data clears strReqEnCours or strPretChoisi first to force a reload. Toolbar actions
' set shared vg* variables, open modal dialogs that read them, then refresh the grids. Column 0 of
' the loan grid holds a flag, and when any row is flagged the multi-row actions loop over the
' flagged rows instead of the current one.
Option Strict Off
Option Explicit On

Partial Friend Class FrmGestionPrets
    ''' <summary>
    ''' True while the detail panel with the loan lines is shown; it drives the layout in the Resize
    ''' handler and decides whether list or selection changes also reload the lines.
    ''' </summary>
    Dim bLignesVisible As Boolean
    ''' <summary>
    ''' Loan number whose lines are currently in C1FGLignes; RemplirLignesPret skips its query when
    ''' the selected row has this number, so setting it to "" forces the next call to reload.
    ''' </summary>
    Dim strPretChoisi As String = ""
    ''' <summary>
    ''' Filter text last used to load C1FGPrets; AfficheListePrets queries only when the new text
    ''' differs, and setting it to "" forces the next call to query again.
    ''' </summary>
    Dim strReqEnCours As String = ""

    ''' <summary>
    ''' The state clause is part of the filter text, so the grid reloads whenever the set of checked
    ''' states changes.
    ''' </summary>
    Private Sub ChkEtat_Click(sender As Object, e As EventArgs) Handles ChkEtat0.Click, ChkEtat1.Click, ChkEtat2.Click, ChkEtat3.Click
        AfficheListePrets()
    End Sub

    ''' <summary>
    ''' Acts only when the loan grid has at least one data row, row 0 being the header. Opening
    ''' fills the lines before showing the frame; the Resize handler is then called directly so the
    ''' height is re-split between the two grids for the new flag value.
    ''' </summary>
    Private Sub CmdLigne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLigne.Click
        If C1FGPrets.Rows.Count > 1 Then
            If bLignesVisible Then
                FraDetail.Visible = False
                CmdLigne.Text = ">>"
            Else
                RemplirLignesPret()
                FraDetail.Visible = True
                CmdLigne.Text = "<<"
            End If
            bLignesVisible = Not bLignesVisible
            FrmGestionBS_Resize(Me, New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' The default start date is the earliest creation date among loans whose state is not 3, or
    ''' today when there is none and MIN yields NULL; the end date is six months after today.
    ''' </summary>
    Private Sub FrmGestionPrets_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(201)

        bLignesVisible = False
        LblDate0.Text = LireChaine(252)
        LblDate1.Text = LireChaine(253)
        LblService.Text = LireChaine(115)
        LblProjet.Text = LireChaine(329)
        Dim vldata As DataSet
        OuvrirDataSet("select min(dcrea_bs) from prets where etat<>3", vldata)
        If Not IsDBNull(vldata.Tables(0).Rows(0).Item(0)) Then
            TxtDate0.Text = AfficheDate(0, vldata.Tables(0).Rows(0).Item(0))
        Else
            TxtDate0.Text = AfficheDate(0, Today)
        End If
        vldata.Dispose()
        TxtDate1.Text = AfficheDate(0, DateAdd(DateInterval.Month, 6, Today))

        ' The eleven positions 0, 2 … 20 given for TlbPrets are exactly the item indexes
        ' TlbPrets_ButtonClick dispatches on, and TlbFonctions gets the single position 0 served
        ' by its handler.
        Obj_Res_AlreTor.InitToolStrip(TlbPrets, 11, {0, 2, 4, 6, 8, 10, 12, 14, 16, 18, 20}, {30, 22, 23, 84, 11, 12, 75, 102, 35, 26, 27}, {75, 17, 18, 339, 341, 345, 179, 321, 373, 21, 22})
        Obj_Res_AlreTor.InitToolStrip(TlbFonctions, 1, {0}, {39}, {710})
        ' Ajout des en-têtes des colonnes
        '
        C1FGPrets.Cols(1).Caption = LireChaine(41)
        C1FGPrets.Cols(2).Caption = LireChaine(37)
        C1FGPrets.Cols(3).Caption = LireChaine(33)
        C1FGPrets.Cols(4).Caption = LireChaine(40)
        C1FGPrets.Cols(5).Caption = LireChaine(329)
        C1FGPrets.Cols(6).Caption = LireChaine(183)
        C1FGPrets.Cols(7).Caption = LireChaine(127)
        C1FGPrets.Cols(8).Caption = LireChaine(128)
        C1FGPrets.Cols(9).Caption = LireChaine(291)
        ' Column 10 is hidden and receives the raw id_empr that the actions copy into vgIdElem;
        ' column 0 gets no caption and holds the selection flag.
        C1FGPrets.Cols(10).Visible = False
        Init_C1FG(C1FGPrets, 2)

        ' Line grid columns: 0 nl_pr, 1 id_piece, 2 des_piece, 3 state label, 4 to 7 dd_pr_dem,
        ' dd_pr_reel, dr_pr_dem, dr_pr_reel, 8 and 9 the two state ids, 10 comdep, 11 comret;
        ' TlbFonctions_ButtonClick reads columns 0, 1, 2, 4, 5, 6 and 10 by these positions.
        C1FGLignes.Cols(0).Caption = LireChaine(205)
        C1FGLignes.Cols(1).Caption = LireChaine(28)
        C1FGLignes.Cols(2).Caption = LireChaine(29)
        C1FGLignes.Cols(3).Caption = LireChaine(33)
        C1FGLignes.Cols(4).Caption = LireChaine(127)
        C1FGLignes.Cols(5).Caption = LireChaine(192)
        C1FGLignes.Cols(6).Caption = LireChaine(128)
        C1FGLignes.Cols(7).Caption = LireChaine(180)
        C1FGLignes.Cols(8).Caption = LireChaine(237)
        C1FGLignes.Cols(9).Caption = LireChaine(238)
        C1FGLignes.Cols(10).Caption = LireChaine(305)
        C1FGLignes.Cols(11).Caption = LireChaine(335)
        Init_C1FG(C1FGLignes, 2)

        ' The list and the print filter add a service or project condition only when SelectedIndex
        ' > 0, so index 0 of each combo means no filter.
        RemplirCbo("services", "id_service", "", CboService, False, True, False)
        RemplirCbo("projets", "id_projet", "", CboProjet, False, True, False)
        ChkEtat0.Text = LireChaine(42)
        ChkEtat1.Text = LireChaine(159)
        ChkEtat2.Text = LireChaine(304)
        ChkEtat3.Text = LireChaine(125)
        ' The first call always queries because strReqEnCours starts as "" while the built filter
        ' never is.
        AfficheListePrets()
    End Sub

    Private Sub CboProjet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProjet.SelectedIndexChanged
        ' Clearing strPretChoisi makes the lines reload for the row selected after the new list is
        ' built, even if that row holds the same loan number as before.
        strPretChoisi = ""
        AfficheListePrets()
    End Sub

    Private Sub CboService_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboService.SelectedIndexChanged
        strPretChoisi = ""
        AfficheListePrets()
    End Sub

    ''' <summary>
    ''' Builds the tail of the WHERE clause from the filters and reloads C1FGPrets only when it
    ''' differs from strReqEnCours. Each loan becomes one row with overdue dates highlighted; then
    ''' row 1 is selected and its lines are loaded if the panel is open.
    ''' </summary>
    Private Sub AfficheListePrets()
        Dim i As Integer
        Dim rsPrets As DataSet
        Dim chaine As String = ""
        Dim TypeStyle As C1.Win.C1FlexGrid.CellStyle

        ' Recupère la liste des prêts
        '
        Cursor.Current = Cursors.WaitCursor
        ' Service and project are matched on the combo text, quoted through FcStr.
        If CboService.SelectedIndex > 0 Then
            chaine &= " and id_service=" & FcStr(CboService.Text)
        End If
        If CboProjet.SelectedIndex > 0 Then
            chaine &= " and id_projet=" & FcStr(CboProjet.Text)
        End If

        ' Checked states are OR-ed inside one parenthesis: states 0 and 2 give " and (etat=0 or
        ' etat=2)", only 3 gives " and (etat=3) ", and none checked adds no state condition, so
        ' every state is listed. The closing parenthesis comes from the state-3 branch when it is
        ' checked, otherwise from the Else block.
        Dim strEtat As String
        If ChkEtat0.CheckState = CheckState.Checked Then
            strEtat = " and (etat=0"
        Else
            strEtat = ""
        End If
        If ChkEtat1.CheckState = CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (etat=1 "
            Else
                strEtat = strEtat & " or etat=1"
            End If
        End If
        If ChkEtat2.CheckState = CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (etat=2 "
            Else
                strEtat = strEtat & " or etat=2"
            End If
        End If
        If ChkEtat3.CheckState = CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (etat=3) "
            Else
                strEtat = strEtat & " or etat=3)"
            End If
        Else
            If strEtat <> "" Then
                strEtat = strEtat & ")"
            End If
        End If
        Dim strLblEtat As String

        Dim strReq As String

        ' The tail starts with the start-date value because the query below prefixes it with
        ' "dcrea_bs>="; it continues with " and dcrea_bs<=" and the end date, then the service,
        ' project and state clauses in that order.
        strReq = FcDate(1, TxtDate0.Text) & " and dcrea_bs<=" & FcDate(1, TxtDate1.Text) & chaine & strEtat

        ' An identical filter means the same rows, so the grid, its current row and its flags are
        ' left untouched.
        If strReq <> strReqEnCours Then
            strReqEnCours = strReq
            ' Truncates the grid to its header row before the new rows are added.
            C1FGPrets.Rows.Count = 1
            ' The first custom style is renamed and recoloured on each reload and is applied below
            ' to the overdue cells.
            TypeStyle = C1FGPrets.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
            With TypeStyle
                .Name = "PersoStyle"
                .ForeColor = Color.Red
                .BackColor = Color.LightYellow
            End With
            OuvrirDataSet("select dcrea_bs,prets.id_empr,prets.etat,num_pr,id_projet,priorite,ddprdem,drprdem,prets.objet,des_elem from prets,emprunteurs where prets.id_empr=emprunteurs.id_empr and dcrea_bs>=" & strReq & " order by dcrea_bs,num_pr", rsPrets)
            For i = 0 To rsPrets.Tables(0).Rows.Count - 1
                ' Maps the stored state 0 to 3 to the localized label written into column 3.
                Select Case rsPrets.Tables(0).Rows(i).Item(2)
                    Case 0
                        strLblEtat = LireChaine(42)
                    Case 1
                        strLblEtat = LireChaine(159)
                    Case 2
                        strLblEtat = LireChaine(175)
                    Case 3
                        strLblEtat = LireChaine(173)
                End Select
                ' AddItem fills columns 0 to 8 from tab-separated text: flag False, creation date,
                ' "id_empr - des_elem", state label, num_pr, id_projet, priorite, ddprdem,
                ' drprdem. Column 9 (objet) and hidden column 10 (id_empr) are then set on the new
                ' last row.
                C1FGPrets.AddItem((False) & vbTab & AfficheDate(0, rsPrets.Tables(0).Rows(i).Item(0)) & vbTab & rsPrets.Tables(0).Rows(i).Item(1) & " - " & AfficheStr(rsPrets.Tables(0).Rows(i).Item(9)) & vbTab & strLblEtat & vbTab & rsPrets.Tables(0).Rows(i).Item(3) & vbTab & AfficheStr(rsPrets.Tables(0).Rows(i).Item(4)) & vbTab & rsPrets.Tables(0).Rows(i).Item(5) & vbTab & AfficheDate(0, rsPrets.Tables(0).Rows(i).Item(6)) & vbTab & AfficheDate(0, rsPrets.Tables(0).Rows(i).Item(7)))
                C1FGPrets(C1FGPrets.Rows.Count - 1, 9) = AfficheStr(rsPrets.Tables(0).Rows(i).Item(8))
                C1FGPrets(C1FGPrets.Rows.Count - 1, 10) = rsPrets.Tables(0).Rows(i).Item(1)
                ' Couleur des dates en rouge si date dépassée et prêt en cours
                '
                If rsPrets.Tables(0).Rows(i).Item(6) < Today And rsPrets.Tables(0).Rows(i).Item(2) = 0 Then
                    ' A state-0 loan whose ddprdem is past gets only column 7 highlighted;
                    ' otherwise a loan in state 0 or 1 whose drprdem is past gets columns 1 to 9.
                    ' Example: state 1, drprdem yesterday marks the whole row; state 0, ddprdem
                    ' yesterday marks only column 7 even if drprdem is also past.
                    C1FGPrets.GetCellRange(C1FGPrets.Rows.Count - 1, 7, C1FGPrets.Rows.Count - 1, 7).Style = TypeStyle
                Else
                    If rsPrets.Tables(0).Rows(i).Item(7) < Today And rsPrets.Tables(0).Rows(i).Item(2) < 2 Then
                        C1FGPrets.GetCellRange(C1FGPrets.Rows.Count - 1, 1, C1FGPrets.Rows.Count - 1, 9).Style = TypeStyle
                    End If
                End If
            Next
            rsPrets.Dispose()
            C1FGPrets.AutoSizeCols()

            ' An empty list also empties the lines grid and clears strPretChoisi, so a loan listed
            ' later is not taken for the one already shown.
            If C1FGPrets.Rows.Count > 1 Then
                C1FGPrets.Row = 1
                If bLignesVisible = True Then
                    RemplirLignesPret()
                End If
            Else
                C1FGLignes.Rows.Count = 1
                strPretChoisi = ""
            End If
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the lines of the loan in the current C1FGPrets row. Click and KeyUp call this on every
    ''' event, but the query runs only when that row's num_pr differs from strPretChoisi.
    ''' </summary>
    Private Sub RemplirLignesPret()
        Dim numpr As String
        Dim i As Integer
        Dim rsDetails As DataSet
        Dim strEtat As String

        ' The loan number is read from column 4 of the current loan row.
        numpr = C1FGPrets(C1FGPrets.Row, 4)
        If numpr <> strPretChoisi Then
            C1FGLignes.Rows.Count = 1
            OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem,dd_pr_reel,dr_pr_dem,dr_pr_reel,lignes_prets.id_etat,eta_id_etat,comdep,comret from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and lignes_prets.num_pr=" & FcStr(numpr) & " order by nl_pr", rsDetails)
            For i = 0 To rsDetails.Tables(0).Rows.Count - 1
                Select Case rsDetails.Tables(0).Rows(i).Item(3)
                    Case 0
                        strEtat = LireChaine(42)
                    Case 1
                        strEtat = LireChaine(159)
                    Case 2
                        strEtat = LireChaine(175)
                    Case 3
                        strEtat = LireChaine(173)
                End Select
                C1FGLignes.AddItem((rsDetails.Tables(0).Rows(i).Item(0) & vbTab & AfficheStr(rsDetails.Tables(0).Rows(i).Item(1))) & vbTab & AfficheStr(rsDetails.Tables(0).Rows(i).Item(2)) & vbTab & strEtat & vbTab & AfficheDate(0, rsDetails.Tables(0).Rows(i).Item(4)) & vbTab & AfficheDate(0, rsDetails.Tables(0).Rows(i).Item(5)) & vbTab & AfficheDate(0, rsDetails.Tables(0).Rows(i).Item(6)) & vbTab & AfficheDate(0, rsDetails.Tables(0).Rows(i).Item(7)) & vbTab & AfficheStr(rsDetails.Tables(0).Rows(i).Item(8)) & vbTab & AfficheStr(rsDetails.Tables(0).Rows(i).Item(9)) & vbTab & AfficheStr(rsDetails.Tables(0).Rows(i).Item(10)) & vbTab & AfficheStr(rsDetails.Tables(0).Rows(i).Item(11)))
            Next
            rsDetails.Dispose()
            C1FGLignes.AutoSizeCols()
            ' Recorded only after the grid is filled, so the next call with the same loan skips
            ' the query.
            strPretChoisi = numpr
        End If
    End Sub

    ''' <summary>
    ''' Keeps the loan grid filling the form width, with the detail frame aligned on its left edge
    ''' and width. Any error raised by these assignments is skipped by On Error Resume Next, and
    ''' execution goes on with the next line.
    ''' </summary>
    Private Sub FrmGestionBS_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next

        C1FGPrets.Width = Me.ClientSize.Width - C1FGPrets.Left

        FraDetail.Left = C1FGPrets.Left
        FraDetail.Width = C1FGPrets.Width

        C1FGLignes.Width = FraDetail.Width - C1FGLignes.Left - 2

        If bLignesVisible Then
            ' Panel open: with client height 600, grid top 40 and frame height 200, the grid gets
            ' 600 − 200 − 40 − 2 = 358 and the frame top becomes 40 + 358 = 398; panel closed, the
            ' grid takes 600 − 40 − 2 = 558.
            C1FGPrets.Height = Me.ClientRectangle.Height - FraDetail.Height - C1FGPrets.Top - 2
            FraDetail.Top = C1FGPrets.Top + C1FGPrets.Height
        Else
            C1FGPrets.Height = Me.ClientRectangle.Height - C1FGPrets.Top - 2
        End If
    End Sub

    ''' <summary>
    ''' Counts loan rows whose column-0 flag is True; 0 makes the toolbar actions fall back to the
    ''' current row.
    ''' </summary>
    Private Function CompteSelection() As Short
        CompteSelection = 0
        Dim i As Short

        For i = 1 To C1FGPrets.Rows.Count - 1
            If C1FGPrets(i, 0) = True Then
                CompteSelection = CompteSelection + 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Handles loans whose state, read through LireEtatPret, is below 3; others get message 181. It
    ''' sets vgIdElem, vgNumPret and vgActionPret = 2 before opening FrmCreaPret, then opens
    ''' FrmSortiePiecesPret and refreshes the lines if the panel is shown.
    ''' </summary>
    Private Sub ModifierPret(ByVal strElem As String, ByVal strNumPret As String, ByVal iLigne As Short)
        Dim rs As DataSet

        If LireEtatPret(strNumPret) < 3 Then
            ' Remplir les variables d'environnement
            '
            vgIdElem = strElem
            vgNumPret = strNumPret
            vgActionPret = 2
            Dim objCreaPret As New FrmCreaPret
            objCreaPret.ShowDialog()
            ' Rereads the loan by vgNumPret as it stands after the dialog and rewrites row iLigne
            ' in place instead of reloading, so other rows keep their flags; columns 1, 2 and 5 to
            ' 10 are rewritten, while column 3 (state label) and column 4 keep their old text.
            OuvrirDataSet("select dcrea_bs,prets.etat,id_projet,priorite,ddprdem,drprdem,prets.objet,des_elem from prets,emprunteurs where prets.id_empr=emprunteurs.id_empr and num_pr=" & FcStr(vgNumPret), rs)
            C1FGPrets(iLigne, 1) = AfficheDate(0, rs.Tables(0).Rows(0).Item(0))
            C1FGPrets(iLigne, 2) = vgIdElem & " - " & rs.Tables(0).Rows(0).Item(7)
            C1FGPrets(iLigne, 5) = AfficheStr(rs.Tables(0).Rows(0).Item(2))
            C1FGPrets(iLigne, 6) = rs.Tables(0).Rows(0).Item(3)
            C1FGPrets(iLigne, 7) = AfficheDate(0, rs.Tables(0).Rows(0).Item(4))
            C1FGPrets(iLigne, 8) = AfficheDate(0, rs.Tables(0).Rows(0).Item(5))
            C1FGPrets(iLigne, 9) = AfficheStr(rs.Tables(0).Rows(0).Item(6))
            C1FGPrets(iLigne, 10) = vgIdElem
            rs.Dispose()
            Dim objSortie As New FrmSortiePiecesPret
            objSortie.ShowDialog()
            If bLignesVisible Then
                ' Clearing strPretChoisi forces the line query even though the same loan stays
                ' selected.
                strPretChoisi = ""
                RemplirLignesPret()
            End If
        Else
            Obj_Res_AlreTor.Message(181, "")
        End If
    End Sub

    ''' <summary>
    ''' Loans in a state below 2 are deleted only if none of their lines has etat &gt; 0 and the
    ''' user confirms; lines are deleted before the loan row. Loans in state 2 or above are deleted
    ''' only when they have no lines at all, otherwise message 181 is shown.
    ''' </summary>
    Private Sub SupprimerPret(ByVal strNumPret As String)
        Dim rs As DataSet

        If LireEtatPret(strNumPret) < 2 Then
            OuvrirDataSet("select nl_pr from lignes_prets where num_pr=" & FcStr(strNumPret) & " and etat>0", rs)
            If rs.Tables(0).Rows.Count = 0 Then
                rs.Dispose()
                ' The confirmation text gets the loan number in parentheses appended.
                If Obj_Res_AlreTor.Dialogue(23, 188, " (" & strNumPret & ")", "", "", "") Then
                    Try
                        ExecuteSQL("delete from lignes_prets where num_pr=" & FcStr(strNumPret))
                        ExecuteSQL("delete from prets where num_pr=" & FcStr(strNumPret))
                    Catch
                        Obj_Res_AlreTor.Message(190, "")
                    End Try
                End If
            Else
                rs.Dispose()
                Obj_Res_AlreTor.Message(189, "")
            End If
        Else
            ' COUNT returns 0 rather than no row for a loan without lines, so row 0 always exists
            ' here.
            OuvrirDataSet("select count(nl_pr) from lignes_prets where num_pr=" & FcStr(strNumPret), rs)
            If rs.Tables(0).Rows(0).Item(0) = 0 Then
                ExecuteSQL("delete from prets where num_pr=" & FcStr(strNumPret))
            Else
                Obj_Res_AlreTor.Message(181, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Settles one loan and sets it and all its lines to etat 3.
    ''' </summary>
    Private Sub SolderPret(ByVal strElem As String, ByVal strNumPret As String)
        Dim rs As DataSet
        Dim i As Integer
        Dim objsolder As FrmResteARentrer

        ' Only lines in etat 1 need the FrmResteARentrer dialog; with none, RetourValide is set
        ' True directly and the loan is settled without asking.
        OuvrirDataSet("select id_piece,id_etat from lignes_prets where num_pr=" & FcStr(strNumPret) & " and etat=1", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            objsolder = New FrmResteARentrer
            objsolder.TxtAdrBS0.Text = strNumPret
            objsolder.TxtAdrBS1.Text = strElem
            objsolder.ShowDialog()
            ' RetourValide is the shared flag as FrmResteARentrer left it; the parts are updated
            ' only when it is True.
            If RetourValide = True Then
                ' All part updates and movement inserts for this loan share one transaction: with
                ' two lines in etat 1, two pieces updates and two mvts_pieces inserts are
                ' committed together or all rolled back. A rollback sets RetourValide False, which
                ' also skips the state change below.
                vgTransaction = vgConnexion.BeginTransaction
                Try
                    For i = 0 To rs.Tables(0).Rows.Count - 1
                        ExecuteSQL("update pieces set etatsys=-1 where id_piece=" & FcStr(rs.Tables(0).Rows(i).Item(0)))
                        ExecuteSQL("insert into mvts_pieces values(" & FcStr(rs.Tables(0).Rows(i).Item(0)) & "," & FcStr(LireChaine(102)) & "," & FcDate(2, Now) & ",0," & FcStr(strElem) & "," & FcStr(strNumPret) & ",20," & FcStr(rs.Tables(0).Rows(i).Item(1)) & ",null,null)")
                    Next i
                    vgTransaction.Commit()
                Catch
                    vgTransaction.Rollback()
                    RetourValide = False
                    Obj_Res_AlreTor.Message(191, "")
                End Try
            End If
        Else
            RetourValide = True
        End If

        ' Two statements run after the commit set the loan and every one of its lines to etat 3.
        If RetourValide = True Then
            ExecuteSQL("update prets set etat=3 where num_pr=" & FcStr(strNumPret))
            ExecuteSQL("update lignes_prets set etat=3 where num_pr=" & FcStr(strNumPret))
        End If
        rs.Dispose()
    End Sub

    ''' <summary>
    ''' Opens FrmCreaSortiePret for the selected line of the selected loan. It needs a loan row, a
    ''' loan state below 3 read from the database and a line row; otherwise it beeps or shows
    ''' message 337. The lines are reloaded when the dialog closes.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click
        Dim menuLigne As FrmCreaSortiePret
        Dim EtatPret As Short

        If C1FGPrets.Row > 0 Then
            EtatPret = LireEtatPret(C1FGPrets(C1FGPrets.Row, 4))
            If EtatPret < 3 Then
                If C1FGLignes.Row > 0 Then
                    vgIdElem = C1FGPrets(C1FGPrets.Row, 10)
                    vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
                    vgIdPiece = C1FGLignes(C1FGLignes.Row, 1)
                    vgNLPret = C1FGLignes(C1FGLignes.Row, 0)
                    menuLigne = New FrmCreaSortiePret
                    menuLigne.TxtAdrBS0.Text = vgNumPret
                    menuLigne.TxtAdrBS1.Text = vgIdElem
                    menuLigne.TxtAdrBS2.Text = vgIdPiece
                    menuLigne.TxtAdrBS3.Text = C1FGLignes(C1FGLignes.Row, 2)
                    menuLigne.TxtAdrBS4.Text = vgNLPret
                    menuLigne.TxtDateDepDem.Text = C1FGLignes(C1FGLignes.Row, 4)
                    menuLigne.TxtDateRetDem.Text = C1FGLignes(C1FGLignes.Row, 6)
                    menuLigne.TxtAdrBS7.Text = C1FGLignes(C1FGLignes.Row, 10)

                    ' A loan in a state above 0 shows text 192 with the line's column-5 date and
                    ' hides dialog items 0 and 1, keeping item 2 visible; a state-0 loan shows
                    ' text 103 and hides items 1 and 2, keeping item 0 visible.
                    If EtatPret > 0 Then
                        menuLigne.LblSortie.Text = LireChaine(192) & " " & C1FGLignes(C1FGLignes.Row, 5)
                        menuLigne.TlbFonctions.Items(0).Visible = False
                        menuLigne.TlbFonctions.Items(1).Visible = False
                    Else
                        menuLigne.LblSortie.Text = LireChaine(103)
                        menuLigne.TlbFonctions.Items(1).Visible = False
                        menuLigne.TlbFonctions.Items(2).Visible = False
                    End If
                    menuLigne.ShowDialog()
                    ' Forces a reload of the same loan's lines so changes from the dialog appear.
                    strPretChoisi = ""
                    RemplirLignesPret()
                Else
                    Beep()
                End If
            Else
                Obj_Res_AlreTor.Message(337, "")
            End If
        Else
            Beep()
        End If
    End Sub

    Private Sub TlbPrets_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles TlbPrets_Button1.Click, TlbPrets_Button11.Click, TlbPrets_Button13.Click, TlbPrets_Button14.Click,
    TlbPrets_Button15.Click, TlbPrets_Button16.Click, TlbPrets_Button17.Click, TlbPrets_Button3.Click,
    TlbPrets_Button5.Click, TlbPrets_Button7.Click, TlbPrets_Button9.Click
        ' Dispatches on the clicked item's position within its own toolbar, found by IndexOf on
        ' the owner; these are the even positions set up in the Load handler, so moving an item
        ' changes which case it reaches.
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim i As Short
        Dim Modif As Boolean
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0
                ' vgActionPret 0 and RetourValide preset to True go to FrmCreaPret; the steps that
                ' follow run only if RetourValide is still True after the dialog.
                vgActionPret = 0
                RetourValide = True
                Dim FrmCreaPret As New FrmCreaPret
                FrmCreaPret.ShowDialog()
                If RetourValide = True Then
                    ' Permettre à un utilisateur de saisir les sorties chronologiquement
                    ' et pas seulement de prévoir rendre tous les éléments en même temps
                    Dim FrmSortiePiecesPret As New FrmSortiePiecesPret
                    FrmSortiePiecesPret.ShowDialog()
                    ' Proposer d'imprimer le BP
                    If Obj_Res_AlreTor.Dialogue(217, 218, "", "", "", "") Then
                        ' Both report filters select only the loan whose number is in vgNumPret
                        ' after the dialogs.
                        ObjImpression.IdFonction = 1
                        ObjImpression.ParamCourt = "({prets.num_pr} = """ & vgNumPret & """)"
                        ObjImpression.ParamLong = ObjImpression.ParamCourt
                        ObjImpression.Titre = LireChaine(221)
                        PrepareExportImpressionPret(vgNumPret, vgIdElem)
                        ObjImpression.Imprime()
                    End If
                    ' Clearing strReqEnCours forces a reload with unchanged filters so the new
                    ' loan appears, then RetrouvePret selects it.
                    strReqEnCours = ""
                    AfficheListePrets()
                    RetrouvePret(vgNumPret)
                End If

            Case 2 ' modif
                ' Each flagged row is edited in turn and passed its row index, so ModifierPret can
                ' rewrite it in place; with no flags only the current row is edited.
                If C1FGPrets.Row > 0 Then
                    If CompteSelection() > 0 Then
                        ' Parcourir la liste des prêts sélectionnés afin d'envoyer
                        ' l'élément à modifier à FrmCreaPret
                        '
                        For i = 1 To C1FGPrets.Rows.Count - 1
                            If C1FGPrets(i, 0) = True Then
                                ModifierPret(C1FGPrets(i, 10), C1FGPrets(i, 4), i)
                            End If
                        Next
                    Else
                        ModifierPret(C1FGPrets(C1FGPrets.Row, 10), C1FGPrets(C1FGPrets.Row, 4), C1FGPrets.Row)
                    End If
                Else
                    Beep()
                    Exit Sub
                End If

            Case 4
                ' Deletes each flagged loan, or the current one when none is flagged, then forces
                ' a reload to drop deleted rows.
                If C1FGPrets.Rows.Count > 1 Then
                    If CompteSelection() > 0 Then
                        ' Parcourir la liste des prêts afin de supprimer un par un les prêts
                        ' sélectionnés
                        '
                        For i = 1 To C1FGPrets.Rows.Count - 1
                            If C1FGPrets(i, 0) = True Then
                                SupprimerPret(C1FGPrets(i, 4))
                            End If
                        Next
                    Else
                        If C1FGPrets.Row > 0 Then
                            SupprimerPret(C1FGPrets(C1FGPrets.Row, 4))
                        End If
                    End If
                    strReqEnCours = ""
                    AfficheListePrets()
                Else
                    Beep()
                End If

            Case 6
                ' Only loans in a state below 2 can have all their lines taken out at once, after
                ' confirmation; the lines are then reloaded and the shared vgBoolCalcEcrPiece flag
                ' set.
                If C1FGPrets.Row > 0 Then
                    If LireEtatPret(C1FGPrets(C1FGPrets.Row, 4)) < 2 Then
                        ' Permettre à un utilisateur de sortir tous les éléments d'un prêt
                        ' en une seule fois
                        If Obj_Res_AlreTor.Dialogue(313, 314, "", "", "", "") Then
                            ToutSortir()
                            If bLignesVisible Then
                                strPretChoisi = ""
                                RemplirLignesPret()
                            End If
                            vgBoolCalcEcrPiece = True
                        End If
                    Else
                        Obj_Res_AlreTor.Message(337, "")
                    End If
                Else
                    Beep()
                End If

            Case 8
                ' vgIdElem and vgNumPret are set from the current row before FrmRetourPret;
                ' afterwards the state is read again and only column 3 of that row is updated,
                ' without a list reload.
                If C1FGPrets.Row > 0 Then
                    vgIdElem = C1FGPrets(C1FGPrets.Row, 10)
                    vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
                    If LireEtatPret(vgNumPret) < 2 Then
                        Dim FrmRetourPret As New FrmRetourPret
                        FrmRetourPret.ShowDialog()
                        Select Case LireEtatPret(vgNumPret)
                            Case 0
                                C1FGPrets(C1FGPrets.Row, 3) = LireChaine(42)
                            Case 1
                                C1FGPrets(C1FGPrets.Row, 3) = LireChaine(159)
                            Case 2
                                C1FGPrets(C1FGPrets.Row, 3) = LireChaine(175)
                            Case 3
                                C1FGPrets(C1FGPrets.Row, 3) = LireChaine(173)
                        End Select
                        If bLignesVisible Then
                            strPretChoisi = ""
                            RemplirLignesPret()
                            RetrouvePret(vgNumPret)
                        End If
                        vgBoolCalcEcrPiece = True
                    Else
                        Obj_Res_AlreTor.Message(337, "")
                    End If
                Else
                    Beep()
                End If

            Case 10
                If C1FGPrets.Rows.Count > 1 Then
                    vgIdElem = C1FGPrets(C1FGPrets.Row, 10)
                    vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
                    Dim FrmRelance As New FrmRelance
                    FrmRelance.ShowDialog()
                Else
                    Beep()
                End If

            Case 12
                If C1FGPrets.Rows.Count > 1 Then
                    ' Flagged rows share one confirmation (207, 210), and among them only loans
                    ' below state 3 are settled, others skipped silently. The single-row path asks
                    ' (207, 215); for a state-3 loan it beeps, shows 181 and exits without
                    ' reloading.
                    If CompteSelection() > 0 Then
                        ' Parcourir la liste des prêts afin de solder un par un les prêts
                        ' sélectionnés
                        '
                        If Obj_Res_AlreTor.Dialogue(207, 210, "", "", "", "") Then
                            For i = 1 To C1FGPrets.Rows.Count - 1
                                If C1FGPrets(i, 0) = True Then
                                    If LireEtatPret(C1FGPrets(i, 4)) < 3 Then
                                        SolderPret(C1FGPrets(i, 10), C1FGPrets(i, 4))
                                    End If
                                End If
                            Next
                        End If
                    Else
                        If C1FGPrets.Row > 0 Then
                            If LireEtatPret(C1FGPrets(C1FGPrets.Row, 4)) < 3 Then
                                If Obj_Res_AlreTor.Dialogue(207, 215, "", "", "", "") Then
                                    SolderPret(C1FGPrets(C1FGPrets.Row, 10), C1FGPrets(C1FGPrets.Row, 4))
                                End If
                            Else
                                Beep()
                                Obj_Res_AlreTor.Message(181, "")
                                Exit Sub
                            End If
                        End If
                    End If
                    strReqEnCours = ""
                    AfficheListePrets()
                Else
                    Beep()
                End If

            Case 14
                ' After the quick-movement dialog the list is forced to reload and the loan in
                ' vgNumPret is reselected.
                Dim mvtfrm = New FrmMvtsRapides
                mvtfrm.ShowDialog()
                strReqEnCours = ""
                AfficheListePrets()
                RetrouvePret(vgNumPret)

            Case 16
                ' The planning form is opened modeless after Prechargement and given copies of
                ' this form's dates, state checkboxes and combo indexes; copying indexes requires
                ' both forms to fill their combos in the same order.
                Dim PlanningFrm = New frmPlanning
                PlanningFrm.Prechargement()

                PlanningFrm.TxtDate0.Text = TxtDate0.Text
                PlanningFrm.TxtDate1.Text = TxtDate1.Text
                PlanningFrm.ChkEtat0.Checked = ChkEtat0.Checked
                PlanningFrm.ChkEtat1.Checked = ChkEtat1.Checked
                PlanningFrm.ChkEtat2.Checked = ChkEtat2.Checked
                PlanningFrm.ChkEtat3.Checked = ChkEtat3.Checked
                PlanningFrm.CboService.SelectedIndex = CboService.SelectedIndex
                PlanningFrm.CboProjet.SelectedIndex = CboProjet.SelectedIndex
                PlanningFrm.Show()

            Case 18
                If C1FGPrets.Rows.Count > 1 Then
                    ' ParamCourt selects the flagged loans, or the current one; ParamLong repeats
                    ' the list filters as a report selection formula.
                    ObjImpression.ParamCourt = ""
                    ObjImpression.IdFonction = 1
                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGPrets.Rows.Count - 1
                            If C1FGPrets(i, 0) = True Then
                                ObjImpression.ParamCourt = ObjImpression.ParamCourt & "({prets.num_pr} = """ & C1FGPrets(i, 4) & """) Or "
                            End If
                        Next
                        ' Removes the last three characters, "Or ", of the trailing ") Or ": with
                        ' loans A and B flagged the text becomes ({prets.num_pr} = "A") Or
                        ' ({prets.num_pr} = "B") followed by one space.
                        ObjImpression.ParamCourt = Mid(ObjImpression.ParamCourt, 1, Len(ObjImpression.ParamCourt) - 3)
                    Else
                        ObjImpression.ParamCourt = "({prets.num_pr} = """ & C1FGPrets(C1FGPrets.Row, 4) & """)"
                    End If
                    ' The text-box dates go through CDate and are written as yyyy,MM,dd. The
                    ' states use the same OR-in-one-parenthesis pattern as the list, with Modif
                    ' recording whether the parenthesis is open: states 1 and 3 give " and
                    ' ({prets.etat} = 1  or {prets.etat} = 3 )".
                    ObjImpression.ParamLong = "({prets.dcrea_bs} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"
                    Modif = False
                    If ChkEtat0.CheckState = CheckState.Checked Then
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 0 "
                        Modif = True
                    End If
                    If ChkEtat1.CheckState = CheckState.Checked Then
                        If Modif Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {prets.etat} = 1 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 1 "
                            Modif = True
                        End If
                    End If
                    If ChkEtat2.CheckState = CheckState.Checked Then
                        If Modif Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {prets.etat} = 2 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 2 "
                            Modif = True
                        End If
                    End If
                    If ChkEtat3.CheckState = CheckState.Checked Then
                        If Modif Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {prets.etat} = 3 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 3 "
                            Modif = True
                        End If
                    End If
                    If Modif Then
                        ObjImpression.ParamLong &= ")"
                    End If
                    ' Service and project conditions use the combo text in double quotes, and only
                    ' for an index above 0.
                    If CboService.SelectedIndex > 0 Then
                        ObjImpression.ParamLong &= " and ({emprunteurs.id_service}= """ & CboService.Text & """)"
                    End If
                    If CboProjet.SelectedIndex > 0 Then
                        ObjImpression.ParamLong &= " and ({prets.id_projet}= """ & CboProjet.Text & """)"
                    End If
                    ObjImpression.Titre = LireChaine(221)
                    ' The export is prepared from the current row's loan even when several rows
                    ' are flagged.
                    PrepareExportImpressionPret(C1FGPrets(C1FGPrets.Row, 4), C1FGPrets(C1FGPrets.Row, 10))
                    ObjImpression.Imprime()
                Else
                    Beep()
                End If
            Case 20
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Searches column 4 from row 1 for the loan number; FindRow returns -1 on no match, leaving
    ''' the selection unchanged. On a match the row becomes current, scrolls into view, and its
    ''' lines load if the panel is open.
    ''' </summary>
    Private Sub RetrouvePret(NumPretARetrouver As String)
        Dim Iligne As Short

        ' Retrouver celui qui a été modifié
        '
        Iligne = C1FGPrets.FindRow(NumPretARetrouver, 1, 4, True)
        If Iligne > 0 Then
            C1FGPrets.Row = Iligne
            C1FGPrets.ShowCell(Iligne, 1)
            If bLignesVisible And C1FGPrets.Row > 0 Then
                RemplirLignesPret()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each line still in etat 0, the shared vgDateDepMvt (today) and vgDateRetMvt (the line's
    ''' dr_pr_dem) are set, then the line proceeds only if ControleDisponibilite returns 1. Each
    ''' line has its own transaction, so a failure undoes only that line and the loop continues; any
    ''' unavailable or failed line leads to one message 340 at the end.
    ''' </summary>
    Private Sub ToutSortir()
        ' Objectif: sélectionner toutes les lignes non encore sorties du prêt
        '           sélectionné
        Dim IdEtat As String = ""
        Dim ComDep As String = ""
        Dim ComRet As String = ""
        Dim i As Integer
        Dim rs As DataSet
        Dim IdElem As String
        Dim bRetour As Boolean

        bRetour = True
        vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
        IdElem = C1FGPrets(C1FGPrets.Row, 10)
        OuvrirDataSet("select nl_pr,id_piece,comdep,comret,id_etat,dr_pr_dem from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and etat=0", rs)
        For i = 0 To rs.Tables(0).Rows.Count - 1
            ' Reset for each line, so a NULL column passes "" instead of the previous line's
            ' value.
            IdEtat = "" : ComDep = "" : ComRet = ""
            vgDateDepMvt = Today
            vgDateRetMvt = rs.Tables(0).Rows(i).Item(5)
            ' Contrôler d'abord que le matériel à sortir est toujours disponible
            '
            If ControleDisponibilite(rs.Tables(0).Rows(i).Item(1)) = 1 Then
                Try
                    If IsDBNull(rs.Tables(0).Rows(i).Item(2)) = False Then
                        ComDep = rs.Tables(0).Rows(i).Item(2)
                    End If
                    If IsDBNull(rs.Tables(0).Rows(i).Item(3)) = False Then
                        ComRet = rs.Tables(0).Rows(i).Item(3)
                    End If
                    If IsDBNull(rs.Tables(0).Rows(i).Item(4)) = False Then
                        IdEtat = rs.Tables(0).Rows(i).Item(4)
                    End If

                    ' The part movement done by SortirPieceMagAdr and the switch of the line to
                    ' etat 1 with dd_pr_reel today are committed together.
                    vgTransaction = vgConnexion.BeginTransaction
                    SortirPieceMagAdr(rs.Tables(0).Rows(i).Item(1), Today, IdElem, IdEtat, ComDep, ComRet)

                    ExecuteSQL("update lignes_prets set etat=1,dd_pr_reel=" & FcDate(1, Today) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & rs.Tables(0).Rows(i).Item(0))
                    vgTransaction.Commit()
                    rs.Dispose()
                Catch
                    ' On failure the current transaction is rolled back when vgTransaction is set,
                    ' and bRetour records the failure for the final message.
                    If IsNothing(vgTransaction) = False Then
                        vgTransaction.Rollback()
                    End If
                    bRetour = False
                End Try
            Else
                bRetour = False
            End If
        Next
        rs.Dispose()
        If Not bRetour Then
            Obj_Res_AlreTor.Message(340, "")
        End If
    End Sub

    Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    ''' <summary>
    ''' DoubleClicPlageDate works on both date boxes together; moving focus to the grid makes the
    ''' date box's Leave handler run, which refreshes the list.
    ''' </summary>
    Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
        DoubleClicPlageDate(TxtDate0, TxtDate1)
        C1FGPrets.Select()
    End Sub

    ''' <summary>
    ''' Refreshes after a date edit; unchanged dates produce the same filter text and no query.
    ''' </summary>
    Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.Leave, TxtDate1.Leave
        QuitteChampDate(eventSender)
        AfficheListePrets()
    End Sub

    ''' <summary>
    ''' Load leaves the panel closed, so this click opens it once the form is displayed, provided
    ''' loans were loaded.
    ''' </summary>
    Private Sub FrmGestionBS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CmdLigne.PerformClick()
    End Sub

    ''' <summary>
    ''' Double-clicking a line runs the same handler as the TlbFonctions button, with all its
    ''' checks.
    ''' </summary>
    Private Sub C1FGLignes_DoubleClick(sender As Object, e As EventArgs) Handles C1FGLignes.DoubleClick
        _TlbFonctions_Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' A right-click on a line stores its part id, the grid and the form title in shared variables
    ''' and makes vgMenuPiece the form's context menu.
    ''' </summary>
    Private Sub C1FGLignes_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGLignes.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
            vgIdPiece_Info = C1FGLignes(C1FGLignes.Row, 1)
            vgC1FGPrGrid = C1FGLignes
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    ''' <summary>
    ''' Click and KeyUp both call RemplirLignesPret; its loan-number check keeps repeated events on
    ''' the same loan from querying again.
    ''' </summary>
    Private Sub C1FGPrets_Click(sender As Object, e As EventArgs) Handles C1FGPrets.Click
        If bLignesVisible And C1FGPrets.Row > 0 Then
            RemplirLignesPret()
        End If
    End Sub

    ''' <summary>
    ''' A double-click on the column-0 header inverts every row's flag, so flagged rows become
    ''' unflagged and the reverse; anywhere else it inverts only the current row's flag.
    ''' </summary>
    Private Sub C1FGPrets_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPrets.DoubleClick
        If C1FGPrets.MouseCol = 0 Then
            If C1FGPrets.MouseRow = 0 Then
                Dim i As Short
                For i = 1 To C1FGPrets.Rows.Count - 1
                    C1FGPrets(i, 0) = Not C1FGPrets(i, 0)
                Next
            Else
                C1FGPrets(C1FGPrets.Row, 0) = Not C1FGPrets(C1FGPrets.Row, 0)
            End If
        Else
            C1FGPrets(C1FGPrets.Row, 0) = Not C1FGPrets(C1FGPrets.Row, 0)
        End If
    End Sub

    Private Sub C1FGPrets_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGPrets.KeyUp
        If bLignesVisible And C1FGPrets.Row > 0 Then
            RemplirLignesPret()
        End If
    End Sub

    ''' <summary>
    ''' A right-click stores the loan's id_empr and num_pr for vgMenuPretComplet, and a left-click
    ''' on column 0 toggles the current row's flag.
    ''' </summary>
    Private Sub C1FGPrets_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPrets.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGPrets.Row > 0 Then
            vgIdElem_Info = C1FGPrets(C1FGPrets.Row, 10)
            vgPret_Info = C1FGPrets(C1FGPrets.Row, 4)
            vgC1FGPrGrid = C1FGPrets
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPretComplet
        End If
        If e.Button = Windows.Forms.MouseButtons.Left And C1FGPrets.Row > 0 And C1FGPrets.Col = 0 Then
            If C1FGPrets(C1FGPrets.Row, 0) = True Then
                C1FGPrets(C1FGPrets.Row, 0) = False
            Else
                C1FGPrets(C1FGPrets.Row, 0) = True
            End If
        End If
    End Sub
End Class
