''' <summary>
''' Lets the user attach pieces to the loan held in vgNumPret, and open or remove the loan's
''' existing lines. The upper grid C1FGGene lists candidate pieces from the pieces table, filtered
''' by family, state and store/location; the lower grid C1FGSorties lists the loan's lignes_prets
''' rows. Load reads the loan's requested departure and return dates into two Date fields, and these
''' decide whether adding a piece takes it out at once or only books it. Adding goes through
''' Controle_Empruntable and then SortiePieceSurPret, which inserts the line and, for an immediate
''' exit, also calls SortirPieceMagAdr in the same transaction. After every change both grids are
''' reloaded and their previous selection is restored where possible.
''' </summary>
Friend Class FrmSortiePiecesPret
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copy of the global vgIdElem taken at load; it is written back to vgIdElem before the line
    ''' dialog opens and when the form closes, so other forms changing the global do not affect this
    ''' loan.
    ''' </summary>
    Private strLocalIdElem As String
    ''' <summary>
    ''' Requested return date of the loan, read once at load; every new line stores it and it is
    ''' passed on as vgDateRetMvt.
    ''' </summary>
    Dim vDateRetourDem As Date
    ''' <summary>
    ''' Requested departure date of the loan; it sets the initial ChkSortir state and is the booked
    ''' departure date when a piece is not taken out at once.
    ''' </summary>
    Dim vDateDepartDem As Date

    ''' <summary>
    ''' Each filter change re-queries the candidate list; the filter values themselves are read
    ''' inside AffichePiecesChoix.
    ''' </summary>
    Private Sub CboFiltreFamille_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFiltreFamille.SelectedIndexChanged
        Call AffichePiecesChoix()
    End Sub


    Private Sub CboFiltreEtat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFiltreEtat.SelectedIndexChanged
        Call AffichePiecesChoix()
    End Sub

    ''' <summary>
    ''' vgParamMagAdr is reset to 0 before the chooser opens. A valid return fills TxtMag0/TxtMag1
    ''' with the chosen store and location ids; otherwise both are cleared, which drops the store
    ''' filter. The list is refreshed in both cases.
    ''' </summary>
    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        Dim FrmA As FrmChoixAdrMag
        vgParamMagAdr = 0
        FrmA = New FrmChoixAdrMag()
        Call FrmA.ShowDialog()
        If RetourValide Then
            TxtMag0.Text = vgIdMagasin
            TxtMag1.Text = vgIdAdresse
            Call AffichePiecesChoix()
        Else
            TxtMag0.Text = ""
            TxtMag1.Text = ""
            Call AffichePiecesChoix()
        End If

    End Sub

    Private Sub FrmSortiePiecesBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim dsSortie As DataSet

        ' Must run first, before any other form can change vgIdElem.
        strLocalIdElem = vgIdElem

        Obj_Res_AlreTor.InitToolStrip(TlbLignes, 1, {0}, {27}, {22})
        Obj_Res_AlreTor.InitToolStrip(TlbFonctions0, 2, {0, 2}, {39, 40}, {213, 214})

        Obj_Res_AlreTor.InitToolStrip(TlbFonctions1, 1, {0}, {41}, {211})

        'stocks
        Obj_Res_AlreTor.InitToolStrip(TlbFonctions2, 1, {0}, {46}, {295})

        Me.Text = LireChaine(224) & " " & vgNumPret
        LblPiece1.Text = LireChaine(34)
        LblPiece2.Text = LireChaine(33)
        LblPiece3.Text = LireChaine(100)
        Call RemplirCbo("etats", "id_etat", "", CboFiltreEtat, False, True, False)
        Call RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)
        ChkSortir.Text = LireChaine(105)

        C1FGGene.Cols(0).Caption = LireChaine(28)
        C1FGGene.Cols(1).Caption = LireChaine(116)
        C1FGGene.Cols(2).Caption = LireChaine(29)
        C1FGGene.Cols(3).Caption = LireChaine(121)
        C1FGGene.Cols(4).Caption = LireChaine(34)
        C1FGGene.Cols(5).Caption = LireChaine(33)
        C1FGGene.Cols(6).Caption = LireChaine(36)
        C1FGGene.Cols(7).Caption = LireChaine(91)
        Call Init_C1FG(C1FGGene, 2)

        C1FGSorties.Cols(0).Caption = LireChaine(205)
        C1FGSorties.Cols(1).Caption = LireChaine(28)
        C1FGSorties.Cols(2).Caption = LireChaine(29)
        C1FGSorties.Cols(3).Caption = LireChaine(33)
        C1FGSorties.Cols(4).Caption = LireChaine(127)
        C1FGSorties.Cols(5).Caption = LireChaine(192)
        C1FGSorties.Cols(6).Caption = LireChaine(128)
        C1FGSorties.Cols(7).Caption = LireChaine(180)
        C1FGSorties.Cols(8).Caption = LireChaine(237)
        C1FGSorties.Cols(9).Caption = LireChaine(238)
        C1FGSorties.Cols(10).Caption = LireChaine(305)
        C1FGSorties.Cols(11).Caption = LireChaine(335)
        Call Init_C1FG(C1FGSorties, 2)

        ' The loan's lines are shown before its dates are read; the candidate list is loaded last,
        ' once the filters and dates are in place.
        Call AffichePiecesSorties()
        ' The loan vgNumPret must exist in prets, because row 0 of the result is read directly.
        OuvrirDataSet("select ddprdem,drprdem from prets where num_pr=" & FcStr(vgNumPret), dsSortie)
        vDateDepartDem = CDate(dsSortie.Tables(0).Rows(0).Item(0))
        vDateRetourDem = CDate(dsSortie.Tables(0).Rows(0).Item(1))
        dsSortie.Dispose()
        ' Example: a departure of yesterday or today checks ChkSortir, so new lines default to an
        ' immediate exit; a departure of tomorrow leaves it unchecked, so pieces are only booked.
        If vDateDepartDem <= Today Then
            ChkSortir.Checked = True
        Else
            ChkSortir.Checked = False
        End If
        Call AffichePiecesChoix()
        Me.Left = 0
        ' The form spans the primary screen's width, and the Resize handler then lays out the
        ' frame, grids and toolbars.
        Me.Width = Screen.PrimaryScreen.Bounds.Width
    End Sub

    Private Sub AffichePiecesChoix()
        Dim dsChoix As DataSet
        Dim strSql As String
        Dim iCpt As Integer
        Dim strLblEtat As String

        ' Pieces with a negative etatsys are always excluded. In both combos, index 0 is treated
        ' as "no filter".
        strSql = "where etatsys>=0"
        If CboFiltreFamille.SelectedIndex > 0 Then
            strSql = strSql & " and id_fp=" & FcStr(CboFiltreFamille.Text)
        End If
        If CboFiltreEtat.SelectedIndex > 0 Then
            strSql = strSql & " and id_etat=" & FcStr(CboFiltreEtat.Text)
        End If
        If TxtMag1.Text <> "" Then
            ' A "*" in TxtMag1 filters on the whole store only; any other value filters on store
            ' and location; an empty TxtMag1 applies no store filter.
            If TxtMag1.Text = "*" Then
                strSql = strSql & " and idmag=" & FcStr(TxtMag0.Text)
            Else
                strSql = strSql & " and idmag=" & FcStr(TxtMag0.Text) & " and idempl=" & FcStr(TxtMag1.Text)
            End If
        End If

        ' Keeps only the header row, so any rows added by the search button are dropped on each
        ' refresh.
        C1FGGene.Rows.Count = 1
        OuvrirDataSet("select id_piece,etatsys,des_piece,id_fp,id_etat,idmag,idempl,cbarres from pieces " & strSql & " order by id_piece", dsChoix)
        If dsChoix.Tables(0).Rows.Count > 0 Then
            For iCpt = 0 To dsChoix.Tables(0).Rows.Count - 1
                Select Case dsChoix.Tables(0).Rows(iCpt).Item(1)
                    Case 0
                        strLblEtat = LireChaine(120)
                    Case 1
                        strLblEtat = LireChaine(107)
                End Select
                ' Column order is piece id, etatsys label, designation, cbarres, family, state,
                ' store, location. Other handlers read the piece id from column 0 and the state
                ' from column 5.
                C1FGGene.AddItem(dsChoix.Tables(0).Rows(iCpt).Item(0) & vbTab & strLblEtat & vbTab & dsChoix.Tables(0).Rows(iCpt).Item(2) & vbTab & dsChoix.Tables(0).Rows(iCpt).Item(7) & vbTab & dsChoix.Tables(0).Rows(iCpt).Item(3) & vbTab & dsChoix.Tables(0).Rows(iCpt).Item(4) & vbTab & dsChoix.Tables(0).Rows(iCpt).Item(5) & vbTab & dsChoix.Tables(0).Rows(iCpt).Item(6))

            Next iCpt
            C1FGGene.AutoSizeCols()
        End If
        dsChoix.Dispose()
    End Sub

    ''' <summary>
    ''' Lines are joined to pieces to get the designation and are ordered by nl_pr. Column 0 holds
    ''' nl_pr and column 1 the piece id; the toolbar handler and the mouse handler depend on these
    ''' positions.
    ''' </summary>
    Private Sub AffichePiecesSorties()
        Dim dsSorties As DataSet
        Dim iCpt As Integer
        Dim StrLblEtat As String
        C1FGSorties.Rows.Count = 1
        OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem,dd_pr_reel,dr_pr_dem,dr_pr_reel,lignes_prets.id_etat,eta_id_etat,comdep,comret from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and num_pr=" & FcStr(vgNumPret) & " order by nl_pr", dsSorties)
        For iCpt = 0 To dsSorties.Tables(0).Rows.Count - 1
            ' The line's etat (values 0 to 3) selects one of four display labels.
            Select Case dsSorties.Tables(0).Rows(iCpt).Item(3)
                Case 0
                    StrLblEtat = LireChaine(42)
                Case 1
                    StrLblEtat = LireChaine(159)
                Case 2
                    StrLblEtat = LireChaine(175)
                Case 3
                    StrLblEtat = LireChaine(173)
            End Select
            ' Columns 4 to 7 hold the four dates in query order: dd_pr_dem, dd_pr_reel, dr_pr_dem,
            ' dr_pr_reel. Column 10 (comdep) is passed to the line dialog.
            C1FGSorties.AddItem(dsSorties.Tables(0).Rows(iCpt).Item(0) & vbTab & AfficheStr(dsSorties.Tables(0).Rows(iCpt).Item(1)) & vbTab & AfficheStr(dsSorties.Tables(0).Rows(iCpt).Item(2)) & vbTab & StrLblEtat & vbTab & AfficheDate(0, dsSorties.Tables(0).Rows(iCpt).Item(4)) & vbTab & AfficheDate(0, dsSorties.Tables(0).Rows(iCpt).Item(5)) & vbTab & AfficheDate(0, dsSorties.Tables(0).Rows(iCpt).Item(6)) & vbTab & AfficheDate(0, dsSorties.Tables(0).Rows(iCpt).Item(7)) & vbTab & AfficheStr(dsSorties.Tables(0).Rows(iCpt).Item(8)) & vbTab & AfficheStr(dsSorties.Tables(0).Rows(iCpt).Item(9)) & vbTab & AfficheStr(dsSorties.Tables(0).Rows(iCpt).Item(10)) & vbTab & AfficheStr(dsSorties.Tables(0).Rows(iCpt).Item(11)))

        Next iCpt
        dsSorties.Dispose()
        C1FGSorties.AutoSizeCols()
    End Sub

    Private Sub FrmSortiePiecesBS_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' An error in any layout step is skipped and the next step still runs.
        On Error Resume Next

        FraCde.Width = Me.ClientSize.Width - FraCde.Left
        C1FGGene.Width = FraCde.Width - C1FGGene.Left
        C1FGSorties.Left = C1FGGene.Left
        C1FGSorties.Width = C1FGGene.Width
        FraCde.Height = Me.ClientSize.Height - FraCde.Top - 1
        ' The upper grid takes half the frame less its top offset and the toolbar height. Example:
        ' frame 600, grid top 20, toolbar 25 gives 300 − 20 − 25 = 255. The lower grid takes the
        ' rest of the space above TlbFonctions0.
        C1FGGene.Height = (FraCde.Height / 2) - C1FGGene.Top - TlbFonctions1.Height
        TlbFonctions1.Top = C1FGGene.Height + C1FGGene.Top + 2
        TlbFonctions2.Top = TlbFonctions1.Top
        TlbFonctions2.Left = C1FGGene.Width + C1FGGene.Left - TlbFonctions2.Width - 5
        ChkSortir.Top = TlbFonctions1.Top + 15
        C1FGSorties.Top = TlbFonctions1.Top + TlbFonctions1.Height + 2
        C1FGSorties.Height = FraCde.Height - C1FGSorties.Top - TlbFonctions0.Height - 4
        TlbFonctions0.Top = C1FGSorties.Height + C1FGSorties.Top + 2

    End Sub

    ''' <summary>
    ''' Serves both TlbFonctions0 buttons. The button's index in its toolstrip picks the action:
    ''' index 0 opens the selected line, any other index deletes it.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles __TlbFonctions_0_Button1.Click, __TlbFonctions_0_Button3.Click
        Dim Btn As System.Windows.Forms.ToolStripItem = eventSender
        Dim vLig As Short, vLigPr As Short
        Dim FrmCrea As FrmCreaSortiePret
        Dim dsEtat As DataSet

        ' Candidate grid row, saved so it can be restored after the refresh.
        vLigPr = CShort(C1FGGene.Row)
        Select Case Btn.Owner.Items.IndexOf(Btn)
            Case 0
                If C1FGSorties.Row > 0 Then
                    vLig = CShort(C1FGSorties.Row)
                    ' FrmCreaSortiePret gets its context from globals and text boxes: nl_pr from
                    ' column 0, piece id from column 1, designation from column 2, dates from
                    ' columns 4 and 6.
                    vgIdElem = strLocalIdElem
                    vgNLPret = CShort(C1FGSorties.Item(vLig, 0))
                    vgIdPiece = CStr(C1FGSorties.Item(vLig, 1))
                    FrmCrea = New FrmCreaSortiePret
                    FrmCrea.TxtAdrBS0.Text = vgNumPret
                    FrmCrea.TxtAdrBS1.Text = strLocalIdElem
                    FrmCrea.TxtAdrBS2.Text = vgIdPiece
                    FrmCrea.TxtAdrBS3.Text = CStr(C1FGSorties.Item(vLig, 2))
                    FrmCrea.TxtAdrBS4.Text = CStr(vgNLPret)
                    FrmCrea.TxtDateDepDem.Text = C1FGSorties.Item(C1FGSorties.Row, 4)
                    FrmCrea.TxtDateRetDem.Text = C1FGSorties.Item(C1FGSorties.Row, 6)
                    FrmCrea.TxtAdrBS7.Text = C1FGSorties.Item(vLig, 10)
                    ' When LireEtatPret is above 0, the label shows the actual departure date
                    ' (column 5) and toolbar items 0 and 1 are hidden; otherwise items 1 and 2 are
                    ' hidden, leaving only item 0.
                    If LireEtatPret(vgNumPret) > 0 Then
                        FrmCrea.LblSortie.Text = LireChaine(192) & " " & C1FGSorties.Item(C1FGSorties.Row, 5)
                        FrmCrea.TlbFonctions.Items(0).Visible = False
                        FrmCrea.TlbFonctions.Items(1).Visible = False
                    Else
                        FrmCrea.LblSortie.Text = LireChaine(103)
                        FrmCrea.TlbFonctions.Items(1).Visible = False
                        FrmCrea.TlbFonctions.Items(2).Visible = False
                    End If
                    FrmCrea.ShowDialog()
                    FrmCrea.Dispose()
                    ' Both grids are reloaded after the dialog. Each saved row is reused only if
                    ' it still lies within the new row count; otherwise the lower grid falls back
                    ' to row 1.
                    Call AffichePiecesChoix()
                    If C1FGGene.Rows.Count > 1 And vLigPr < C1FGGene.Rows.Count Then
                        C1FGGene.Row = vLigPr
                        Call C1FGGene.ShowCell(C1FGGene.Row, 0)
                    End If
                    Call AffichePiecesSorties()
                    If vLig < C1FGSorties.Rows.Count Then
                        C1FGSorties.Row = vLig
                    Else
                        If C1FGSorties.Rows.Count > 1 Then
                            C1FGSorties.Row = 1
                        End If
                    End If
                    Call C1FGSorties.ShowCell(C1FGSorties.Row, 0)
                End If
            Case Else
                If C1FGSorties.Row > 0 Then
                    ' A line can be deleted only while its etat is 0; any other etat gives a beep
                    ' and message 307. The line must still exist, since row 0 is read directly.
                    OuvrirDataSet("select etat from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGSorties.Item(C1FGSorties.Row, 0), dsEtat)
                    If dsEtat.Tables(0).Rows(0).Item(0) = 0 Then
                        dsEtat.Dispose()
                        ' Selection moves to the line above the deleted one. Example: deleting row
                        ' 3 selects row 2; deleting row 1 gives vLig 0, so row 1 is selected.
                        vLig = CShort(C1FGSorties.Row - 1)
                        If Obj_Res_AlreTor.Dialogue(331, 332, "", "", "", "") Then
                            ExecuteSQL("delete from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGSorties.Item(C1FGSorties.Row, 0))
                            ' Runs after the delete so the loan state reflects the remaining
                            ' lines.
                            Call ModifEtatPret()
                            Call AffichePiecesChoix()
                            If C1FGGene.Rows.Count > 1 And vLigPr < C1FGGene.Rows.Count Then
                                C1FGGene.Row = vLigPr
                                Call C1FGGene.ShowCell(C1FGGene.Row, 0)
                            End If
                            Call AffichePiecesSorties()
                            If C1FGSorties.Rows.Count > 1 Then
                                If vLig > 0 Then
                                    C1FGSorties.Row = vLig
                                Else
                                    C1FGSorties.Row = 1
                                End If
                                Call C1FGSorties.ShowCell(C1FGSorties.Row, 0)
                            End If
                        End If
                    Else
                        dsEtat.Dispose()
                        Call Beep()
                        Call Obj_Res_AlreTor.Message(307, "")
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sums etat over the loan's remaining lines and sets prets.etat to 0 when the sum is 0.
    ''' Example: etats 0,0 give 0 and the update runs; 0,1 give 1 and nothing changes. With no lines
    ''' the sum is null and the loan is left as is.
    ''' </summary>
    Private Sub ModifEtatPret()
        Dim dsEtat As DataSet

        OuvrirDataSet("select sum(etat) from lignes_prets where num_pr=" & FcStr(vgNumPret), dsEtat)
        If Not IsDBNull((dsEtat.Tables(0).Rows(0).Item(0))) Then
            If dsEtat.Tables(0).Rows(0).Item(0) = 0 Then
                ExecuteSQL("update prets set etat=0 where num_pr=" & FcStr(vgNumPret))
            End If
        End If
        dsEtat.Dispose()
    End Sub

    ''' <summary>
    ''' Returns False if the piece is already on this loan. Otherwise it returns True, unless the
    ''' piece's state has pretable 0, in which case the user's answer to a confirmation decides; a
    ''' piece with a null id_etat passes. The queries use vgIdPiece, which the caller sets to the
    ''' same value just before.
    ''' </summary>
    Private Function Controle_Empruntable(strPiece As String) As Boolean
        Dim dsControle_Empruntable As DataSet
        Dim strIdEtat As String

        OuvrirDataSet("select id_piece from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and id_piece=" & FcStr(vgIdPiece), dsControle_Empruntable)
        If dsControle_Empruntable.Tables(0).Rows.Count = 0 Then
            dsControle_Empruntable.Dispose()
            Controle_Empruntable = True
            OuvrirDataSet("select id_etat from pieces where id_piece=" & FcStr(vgIdPiece), dsControle_Empruntable)
            If Not IsDBNull(dsControle_Empruntable.Tables(0).Rows(0).Item(0)) Then
                strIdEtat = dsControle_Empruntable.Tables(0).Rows(0).Item(0)
                dsControle_Empruntable.Dispose()
                OuvrirDataSet("select pretable from etats where id_etat=" & FcStr(strIdEtat), dsControle_Empruntable)
                If dsControle_Empruntable.Tables(0).Rows(0).Item(0) = 0 Then
                    'Ajout la piece n'est pas empruntable,voulez vous quand même l'ajouter?
                    Controle_Empruntable = Obj_Res_AlreTor.Dialogue(207, 216, "", "", "", "")
                End If
            End If
        Else
            Controle_Empruntable = False
        End If
        dsControle_Empruntable.Dispose()


    End Function
    Private Sub TlbLignes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles _TlbLignes_Button1.Click

        ' Writes the saved id back to the global before the form closes.
        vgIdElem = strLocalIdElem
        Me.Close()
    End Sub

    Private Sub __TlbFonctions_1_Button1_Click(sender As Object, e As EventArgs) _
        Handles __TlbFonctions_1_Button1.Click

        ' The piece id comes from column 0 of the selected candidate row, and nothing happens on
        ' the header row.
        If C1FGGene.Row > 0 Then
            vgIdPiece = CStr(C1FGGene.Item(C1FGGene.Row, 0))
            If Controle_Empruntable(vgIdPiece) Then
                Dim vLigPr As Short
                vLigPr = CShort(C1FGGene.Row)
                ' Every new line uses the loan's requested return date.
                vgDateRetMvt = vDateRetourDem
                If ChkSortir.CheckState = CheckState.Checked Then
                    vgDateDepMvt = Today
                    ' With ChkSortir checked, the exit date is today. A result of 1 inserts a line
                    ' with an immediate exit and, on success, relabels the candidate row. A result
                    ' of −1 inserts a booking only, then beeps and shows message 104. Any other
                    ' result adds nothing.
                    Select Case ControleDisponibilite(vgIdPiece)
                        Case 1
                            If SortiePieceSurPret(1, Today) Then
                                C1FGGene.Item(C1FGGene.Row, 1) = LireChaine(107)
                            End If
                        Case -1
                            Call SortiePieceSurPret(0, Today)
                            Call Beep()
                            Call Obj_Res_AlreTor.Message(104, "")
                    End Select
                Else
                    vgDateDepMvt = vDateDepartDem
                    ' Unchecked: the piece is booked for the requested departure date, but only
                    ' when DispoSurPeriode returns 1.
                    If DispoSurPeriode(vgIdPiece) = 1 Then
                        Call SortiePieceSurPret(0, vDateDepartDem)
                    End If
                End If
                ' Selection moves up one row and stays at row 1 at the top. Example: row 5 becomes
                ' row 4; row 1 becomes 2, then 1.
                If C1FGGene.Rows.Count > 1 Then
                    If vLigPr = 1 Then
                        vLigPr = 2
                    End If
                    C1FGGene.Row = vLigPr - 1
                    Call C1FGGene.ShowCell(C1FGGene.Row, 0)
                End If
                Call AffichePiecesSorties()
                ' Selects the last line; new lines receive the highest nl_pr, and the grid is
                ' ordered by nl_pr.
                C1FGSorties.Row = C1FGSorties.Rows.Count - 1
                Call C1FGSorties.ShowCell(C1FGSorties.Row, 0)
            End If
        End If
    End Sub


    ''' <summary>
    ''' A numQte of 0 records a booking (exit flag 0, null actual date). Any other value records an
    ''' immediate exit (flag 1, formatted DateSortie) and removes the piece from stock.
    ''' </summary>
    Private Function SortiePieceSurPret(numQte As Single, DateSortie As Date) As Boolean
        Dim dsSortiePieceSurPret As DataSet
        Dim iNLPret As Short
        Dim iCdtElem As Short
        Dim strDate As String
        Dim strIdEtat As String

        ' Reads id_etat from column 5 of the selected candidate row, so the row must still be
        ' selected when this runs.
        strIdEtat = CStr(C1FGGene.Item(C1FGGene.Row, 5))

        If numQte = 0 Then
            iCdtElem = 0
            strDate = "null"
        Else
            iCdtElem = 1
            strDate = FcDate(1, DateSortie)
        End If

        OuvrirDataSet("select max(nl_pr) from lignes_prets where num_pr=" & FcStr(vgNumPret), dsSortiePieceSurPret)
        If dsSortiePieceSurPret.Tables(0).Rows.Count = 0 Then
            iNLPret = 1
        Else
            If IsDBNull(dsSortiePieceSurPret.Tables(0).Rows(0).Item(0)) Then
                iNLPret = 1
            Else
                iNLPret = CShort(dsSortiePieceSurPret.Tables(0).Rows(0).Item(0) + 1)
            End If
        End If
        dsSortiePieceSurPret.Dispose()

        ' The insert and the stock exit share one transaction. Any exception rolls both back,
        ' shows message 375 with the exception text, and returns False.
        vgTransaction = vgConnexion.BeginTransaction
        Try
            ' The insert is positional, so the values must follow the column order of
            ' lignes_prets.
            ExecuteSQL("insert into lignes_prets values(" & FcStr(vgNumPret) & "," & iNLPret & "," & FcStr(vgIdPiece) & "," & FcStr(strIdEtat) & ",null," & iCdtElem & "," & FcDate(1, vDateDepartDem) & "," & strDate & "," & FcDate(1, vDateRetourDem) & ",null,null,null)")
            If iCdtElem = 1 Then
                Call SortirPieceMagAdr(vgIdPiece, DateSortie, strLocalIdElem, strIdEtat, "", "")
            End If
            vgTransaction.Commit()
            SortiePieceSurPret = True
        Catch ex As Exception
            vgTransaction.Rollback()
            Call Obj_Res_AlreTor.Message(375, ex.Message)
            SortiePieceSurPret = False
        End Try
    End Function

    ''' <summary>
    ''' Adds a searched piece to the candidate grid even if the current filters exclude it. The row
    ''' lasts only until the next refresh. An etatsys other than 0 or 1 is rejected with message
    ''' 197.
    ''' </summary>
    Private Sub __TlbFonctions_2_Button1_Click(sender As Object, e As EventArgs) _
        Handles __TlbFonctions_2_Button1.Click
        Dim dsChercherPiece As DataSet
        Dim strLblEtat As String

        Dim FrmChercherPiece As New FrmCherchePiece
        FrmChercherPiece.ShowDialog()
        If RetourValide Then
            vgIdPiece_Info = vgIdPiece
            OuvrirDataSet("select etatsys,des_piece,id_fp,id_etat,idmag,idempl,cbarres from pieces where id_piece=" & FcStr(vgIdPiece_Info), dsChercherPiece)
            Select Case dsChercherPiece.Tables(0).Rows(0).Item(0)
                Case 0
                    strLblEtat = LireChaine(120)
                Case 1
                    strLblEtat = LireChaine(107)
                Case Else
                    strLblEtat = ""
            End Select
            If strLblEtat <> "" Then
                ' Uses the same column layout as AffichePiecesChoix, so the Add button and
                ' SortiePieceSurPret read the right cells.
                C1FGGene.AddItem(vgIdPiece_Info & vbTab & strLblEtat & vbTab & AfficheStr(dsChercherPiece.Tables(0).Rows(0).Item(1)) & vbTab & AfficheStr(dsChercherPiece.Tables(0).Rows(0).Item(6)) & vbTab & AfficheStr(dsChercherPiece.Tables(0).Rows(0).Item(2)) & vbTab & AfficheStr(dsChercherPiece.Tables(0).Rows(0).Item(3)) & vbTab & AfficheStr(dsChercherPiece.Tables(0).Rows(0).Item(4)) & vbTab & AfficheStr(dsChercherPiece.Tables(0).Rows(0).Item(5)))
                C1FGGene.Row = C1FGGene.Rows.Count - 1
                Call C1FGGene.ShowCell(C1FGGene.Row, 0)
            Else
                Call Beep()
                Call Obj_Res_AlreTor.Message(197, "")
            End If
            dsChercherPiece.Dispose()
        End If
        FrmChercherPiece.Dispose()
    End Sub

    Private Sub C1FGGene_DoubleClick(sender As Object, e As EventArgs) Handles C1FGGene.DoubleClick
        ' A double-click runs the same path as the Add button.
        Call __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGGene_MouseDown(ByVal sender As System.Object, ByVal e As _
     System.Windows.Forms.MouseEventArgs) Handles C1FGGene.MouseDown
        ' A right-click on a data row publishes the piece id (column 0), the grid and the title
        ' through globals for the shared context menu vgMenuPiece.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGGene.Row > 0 Then
            vgIdPiece_Info = CStr(C1FGGene.Item(C1FGGene.Row, 0))
            vgC1FGPrGrid = C1FGGene
            vgTitrePrGrid = Me.Text

            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGSorties_DoubleClick(sender As Object, e As EventArgs) Handles C1FGSorties.DoubleClick
        ' A double-click opens the selected line, as toolbar button index 0 does.
        Call __TlbFonctions_0_Button1.PerformClick()
    End Sub


    Private Sub C1FGSorties_MouseDown(ByVal sender As System.Object, ByVal e As _
        System.Windows.Forms.MouseEventArgs) Handles C1FGSorties.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGSorties.Row > 0 Then
            ' In this grid the piece id is in column 1, because column 0 holds nl_pr.
            vgIdPiece_Info = CStr(C1FGSorties.Item(C1FGSorties.Row, 1))
            vgC1FGPrGrid = C1FGSorties
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If


    End Sub


End Class
