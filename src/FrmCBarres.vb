' Lists either pieces (when iNatureDesCB is 0) or borrowers in one grid, where column 3 holds a
' copy count per row, and prints barcode labels for them onto sheets laid out by a chosen model.
' Prechargement must run first: it loads the models, sets captions and toolbars, and attaches
' PrDoc_PrintPage to Imprimante. The grid then fills on the first Activated or Shown and again on
' each filter change. ImpCB reads the model, sums the copy counts, works out the starting cell
' from the number of blank labels to skip, and calls Imprimante.Print once per page. PrintPage
' walks the grid rows and the sheet cells through form fields that carry their values from one
' page to the next.
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid
Friend Class FrmCBarres

	''' <summary>
	''' True between Prechargement and the first Activated (or Shown: Mono raises no Activated
	''' without a window manager). RemplirC1FGPieces exits while it is set, so filling the family
	''' combo does not query the database before the form is shown.
	''' </summary>
	Private AffichageNumUn As Boolean
	
	''' <summary>
	''' Total number of labels to print, the sum of grid column 3; iCompteur counts those already
	''' drawn, and printing stops when the two are equal.
	''' </summary>
	Private iNbEtiquettes As Short
	''' <summary>
	''' Current 1-based row and column of the label cell on the sheet, checked against NbLignEtiq
	''' and NbColEtiq.
	''' </summary>
	Private iLignEtiq, iColEtiq As Short
	''' <summary>
	''' Top-left position of the current label; it starts at the chosen margins and moves by the
	''' label size plus the spacing for each cell.
	''' </summary>
	Private PositHoriz, PositVerti As Integer
	''' <summary>
	''' iNbCopie is the number of copies wanted for the current grid row and iNBCopieImprimee the
	''' number already drawn; when they meet, PrintPage moves to the next row with a non-zero count.
	''' </summary>
	Private iNbCopie, iNBCopieImprimee As Short
	''' <summary>
	''' shNumLigneGrille is the grid row whose label is currently composed in ctlCB.
	''' </summary>
	Private shNumLigneGrille, iCompteur As Short
	''' <summary>
	''' Set by the caller before Prechargement: 0 selects pieces, and any other value selects
	''' borrowers, which changes the frames, columns, query and label content.
	''' </summary>
	Public iNatureDesCB As Integer

    '********************************************************************************************************
    'Procédure      : CboFamille_SelectedIndexChanged      
    'Description    : Remplissage de la grille
    'Remarques      : 
    '*****************
    'Modifications  : JUIN 2006 - Création de la procédure
    '********************************************************************************************************
    Private Sub CboFamille_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFamille.SelectedIndexChanged
        ' RemplirC1FGPieces ignores this while AffichageNumUn is set, so filling CboFamille during
        ' Prechargement triggers no query.
        RemplirC1FGPieces()
    End Sub

    '********************************************************************************************************
    '                               FEN2CB_ACTIVATED
    '********************************************************************************************************
    Private Sub FrmCBarres_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated, MyBase.Shown
        ' The first display is handled once: the grid load is postponed until the form appears.
        If AffichageNumUn Then
            ' The flag is cleared before filling, otherwise RemplirC1FGPieces would exit straight
            ' away.
            AffichageNumUn = False

            If iNatureDesCB = 0 Then
                RemplirC1FGPieces()
            Else
                RemplirC1FGEmpr()
            End If

            ' Places the form at the left edge with the full width of the primary screen; the
            ' Resize handler then fits the grid and toolbar.
            Me.Left = 0
            Me.Width = Screen.PrimaryScreen.Bounds.Width
        End If
    End Sub

    '********************************************************************************************************
    '                                Remplir le grid des matériels lent
    '********************************************************************************************************
    Private Sub RemplirC1FGEmpr()
        Dim strSQL, strFiltreService As String
        Dim DSEmpr As DataSet
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor

        strFiltreService = ""

        ' Index 0 applies no filter; any later entry restricts the rows to the service shown in
        ' the combo text, passed through FcStr.
        If CboService.SelectedIndex > 0 Then
            strFiltreService = " where id_service=" & FcStr(CboService.Text)
        End If

        strSQL = "select id_empr,id_service,des_elem from emprunteurs" & strFiltreService & " order by id_empr"
        OuvrirDataSet(strSQL, DSEmpr)

        ' Keeps only the header row, so a reload replaces the rows instead of appending to them.
        C1FGPieces.Rows.Count = 1

        For i = 0 To DSEmpr.Tables(0).Rows.Count - 1
            ' Each borrower becomes a tab-separated row of id, service and designation, with a
            ' copy count of 1 in column 3, the column ImpCB sums.
            Me.C1FGPieces.AddItem(DSEmpr.Tables(0).Rows(i).Item(0) & vbTab &
                                  DSEmpr.Tables(0).Rows(i).Item(1) & vbTab &
                                  DSEmpr.Tables(0).Rows(i).Item(2) & vbTab &
                                  "1")
        Next

        DSEmpr.Dispose()

        Me.C1FGPieces.AutoSizeCols()
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub Prechargement()
        Dim DSModeles As DataSet
        Dim i As Integer

        ' Models are sorted by rg_mod, and the first one is selected further down.
        OuvrirDataSet("select id_modcb from mod_cb order by rg_mod", DSModeles)

        For i = 0 To DSModeles.Tables(0).Rows.Count - 1
            Me.CboModeles.Items.Add(DSModeles.Tables(0).Rows(i).Item(0))
        Next
        DSModeles.Dispose()

        ' With no model, the method shows a message, sets RetourValide to False and returns before
        ' setting the display flag or attaching the print handler.
        If CboModeles.Items.Count = 0 Then
            Obj_Res_AlreTor.Message(351, "")
            RetourValide = False
            Exit Sub
        End If

        ' Must be set before RemplirCbo fills CboFamille, so that the combo's change event does
        ' not load the grid early.
        AffichageNumUn = True

        Me.Text = LireChaine(347)

        ' Each toolbar gets three buttons at item indexes 0, 2 and 4, the same indexes the click
        ' handlers switch on.
        Obj_Res_AlreTor.InitToolStrip(
            TlbPieces,
            3,
            New Short() {0, 2, 4},
            New Short() {78, 26, 27},
            New Short() {348, 21, 22}
        )

        Obj_Res_AlreTor.InitToolStrip(
            TlbFonctions,
            3,
            New Short() {0, 2, 4},
            New Short() {38, 39, 40},
            New Short() {212, 213, 214}
        )

        Me.LblFiltre4.Text = LireChaine(349)

        ' Piece mode uses eight columns, matching the eight fields selected by RemplirC1FGPieces.
        If iNatureDesCB = 0 Then
            Me.FraDesti.Visible = False
            RemplirCbo("fpieces", "id_fp", "", CboFamille, False, True, False)
            Me.FraPiece.Visible = True
            Me.LblPieces1.Text = LireChaine(34)
            Me.C1FGPieces.Cols(1).Caption = LireChaine(121)
            Me.C1FGPieces.Cols(4).Caption = LireChaine(36)
            Me.C1FGPieces.Cols(5).Caption = LireChaine(91)
            Me.C1FGPieces.Cols(6).Caption = LireChaine(35)
            Me.C1FGPieces.Cols(7).Caption = LireChaine(33)

        Else 'Matériel lent
            Me.FraPiece.Visible = False
            RemplirCbo("services", "id_service", "", CboService, False, True, False)
            Me.FraDesti.Visible = True
            Me.LblService.Text = LireChaine(115)

            ' Borrower mode hides toolbar items 0 to 3 and cuts the grid to the four columns that
            ' RemplirC1FGEmpr fills.
            Me.TlbFonctions.Items(0).Visible = False
            Me.TlbFonctions.Items(1).Visible = False
            Me.TlbFonctions.Items(2).Visible = False
            Me.TlbFonctions.Items(3).Visible = False
            Me.C1FGPieces.Cols.Count = 4
            Me.C1FGPieces.Cols(1).Caption = LireChaine(115)
        End If

        ' Columns 0, 2 and 3 get the same captions in both modes.
        Me.C1FGPieces.Cols(0).Caption = LireChaine(28)
        Me.C1FGPieces.Cols(2).Caption = LireChaine(29)
        Me.C1FGPieces.Cols(3).Caption = LireChaine(350)

        Init_C1FG(C1FGPieces, 1)

        ' RetourValide is True only when a model exists and setup reached this point.
        RetourValide = True

        Me.CboModeles.SelectedIndex = 0

        ' Imprimante raises PrDoc_PrintPage for each page that an ImpCB Print call produces.
        AddHandler Imprimante.PrintPage, AddressOf PrDoc_PrintPage
    End Sub

    '********************************************************************************************************
    '                                Remplir le grid des pièces
    '********************************************************************************************************
    Private Sub RemplirC1FGPieces()
        Dim DSPieces As DataSet
        Dim strSQL, StrFiltreFamille As String

        ' Skips the query during Prechargement; the first Activated or Shown loads the grid.
        If AffichageNumUn Then Exit Sub

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Index 0 leaves StrFiltreFamille as Nothing, which VB concatenates as an empty string, so
        ' all families are listed.
        If CboFamille.SelectedIndex > 0 Then
            StrFiltreFamille = " and id_fp=" & FcStr(CboFamille.Text)
        End If

        ' The constant 1 fills column 3 with a default copy count of 1; rows whose etatsys is -1
        ' are left out.
        strSQL = "select id_piece,cbarres,des_piece,1,idmag,idempl,ref_fab,id_etat from pieces" &
                        " where etatsys<>-1" & StrFiltreFamille & " order by id_piece"

        OuvrirDataSet(strSQL, DSPieces)

        C1FGPieces.Cols(1).Caption = LireChaine(121)
        ' Maps the eight fields to grid columns 0 to 7, starting at row 1, with column 3 flagged N
        ' and the others T.
        RemplirC1FG_DS(C1FGPieces, DSPieces, 1, 0, 8, New Short() {0, 1, 2, 3, 4, 5, 6, 7}, New Char() {"T"c, "T"c, "T"c, "N"c, "T"c, "T"c, "T"c, "T"c}, True)
        DSPieces.Dispose()
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    '********************************************************************************************************
    '                               Evenements du tlbFonctions
    '********************************************************************************************************
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbFonctions_Button1.Click, _TlbFonctions_Button2.Click, _TlbFonctions_Button3.Click, _TlbFonctions_Button4.Click, _TlbFonctions_Button5.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim i As Short
        ' Dispatches on the button's index in its toolbar: 0 adds, 2 edits, and any other index
        ' removes the selected row.
        Select Case Button.Owner.Items.IndexOf(Button)

            Case 0
                ' Sets the global mode value 3 before FrmEditionLigne.PreChargement; editing uses
                ' 9 instead.
                vgTypeChoixG = 3

                Dim FEnr As New FrmEditionLigne
                FEnr.PreChargement()
                ' A new row starts with a copy count of 1.
                FEnr.TxtTaches29.Text = "1"
                FEnr.ShowDialog()
                ' RetourValide is shared with the dialog, and the row is appended only when the
                ' dialog leaves it True. The new row exists only in the grid.
                If RetourValide Then
                    C1FGPieces.AddItem(FEnr.TxtTaches26.Text & vbTab & FEnr.TxtTaches27.Text & vbTab &
                               FEnr.TxtTaches28.Text & vbTab & FEnr.TxtTaches29.Text & vbTab &
                               FEnr.TxtTaches30.Text & vbTab & FEnr.TxtTaches31.Text & vbTab & FEnr.TxtTaches32.Text & vbTab & FEnr.TxtTaches33.Text)
                End If
                FEnr.Dispose()

            Case 2
                If C1FGPieces.Row > 0 Then
                    vgTypeChoixG = 9

                    Dim FEdit As New FrmEditionLigne
                    FEdit.PreChargement()
                    ' Text boxes 26 to 33 receive grid columns 0 to 7 in order.
                    FEdit.TxtTaches26.Text = C1FGPieces.Item(C1FGPieces.Row, 0)
                    FEdit.TxtTaches27.Text = C1FGPieces.Item(C1FGPieces.Row, 1)
                    FEdit.TxtTaches28.Text = C1FGPieces.Item(C1FGPieces.Row, 2)
                    FEdit.TxtTaches29.Text = C1FGPieces.Item(C1FGPieces.Row, 3)
                    FEdit.TxtTaches30.Text = C1FGPieces.Item(C1FGPieces.Row, 4)
                    FEdit.TxtTaches31.Text = C1FGPieces.Item(C1FGPieces.Row, 5)
                    FEdit.TxtTaches32.Text = C1FGPieces.Item(C1FGPieces.Row, 6)
                    FEdit.TxtTaches33.Text = C1FGPieces.Item(C1FGPieces.Row, 7)

                    FEdit.ShowDialog()

                    If RetourValide Then
                        ' Columns 3 to 7 are written back to the grid only; column 0, the id, is
                        ' never changed, and column 1 is handled below.
                        C1FGPieces.Item(C1FGPieces.Row, 3) = FEdit.TxtTaches29.Text
                        C1FGPieces.Item(C1FGPieces.Row, 4) = FEdit.TxtTaches30.Text
                        C1FGPieces.Item(C1FGPieces.Row, 5) = FEdit.TxtTaches31.Text
                        C1FGPieces.Item(C1FGPieces.Row, 6) = FEdit.TxtTaches32.Text
                        C1FGPieces.Item(C1FGPieces.Row, 7) = FEdit.TxtTaches33.Text

                        ' The database and the grid cell take the new code only when CBExisteDeja
                        ' returns False.
                        If FEdit.TxtTaches27.Text <> C1FGPieces.Item(C1FGPieces.Row, 1) Then
                            If CBExisteDeja(FcStr(C1FGPieces.Item(C1FGPieces.Row, 0)), FcStr(FEdit.TxtTaches27.Text)) Then
                                Obj_Res_AlreTor.Message(289, "")
                            Else
                                ExecuteSQL("update pieces set cbarres=" & FcStr(FEdit.TxtTaches27.Text) & " where id_piece=" & FcStr(C1FGPieces.Item(C1FGPieces.Row, 0)))
                                C1FGPieces.Item(C1FGPieces.Row, 1) = FEdit.TxtTaches27.Text
                            End If
                        End If
                        ' Rows.Count includes the header, so this asks only when there are at
                        ' least two data rows. For example, with 3 data rows Rows.Count is 4, and
                        ' a yes copies the edited count into rows 1 to 3.
                        If C1FGPieces.Rows.Count > 2 Then
                            If Obj_Res_AlreTor.Dialogue(352, 353, "", "", "", "") Then
                                Dim sh As Short = C1FGPieces.Item(C1FGPieces.Row, 3)
                                For i = 1 To C1FGPieces.Rows.Count - 1
                                    C1FGPieces.Item(i, 3) = sh
                                Next
                            End If
                        End If
                    End If
                    FEdit.Dispose()
                End If

            Case Else
                If C1FGPieces.Row > 0 Then
                    ' Removes the row from the grid only; the database is not touched.
                    C1FGPieces.RemoveItem(C1FGPieces.Row)
                End If

        End Select
    End Sub

    '********************************************************************************************************
    '                                Impression des CB
    '********************************************************************************************************
    Private Sub TlbPieces_ButtonClick(eventSender As Object, eventArgs As EventArgs) Handles _TlbPieces_Button1.Click, _TlbPieces_Button2.Click, _TlbPieces_Button3.Click, _TlbPieces_Button4.Click, _TlbPieces_Button5.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        Select Case Button.Owner.Items.IndexOf(Button)

            ' Preview shows the paper layout dialog first and then the label preview, both for the
            ' selected model.
            Case 0
                Dim FAperPap As New FrmCBAperPap
                FAperPap.strModele = Me.CboModeles.Text
                FAperPap.Prechargement()
                FAperPap.ShowDialog()
                FAperPap.Dispose()

                Dim FCBAPer = New FrmCBAperCodeBarres
                FCBAPer.iNatureDesCB = iNatureDesCB
                FCBAPer.strModele = Me.CboModeles.Text
                FCBAPer.ShowDialog()
                FCBAPer.Dispose()

            Case 2
                Dim FImprime As New FrmCBImprime
                FImprime.strModele = Me.CboModeles.Text
                FImprime.ShowDialog()
                ' TxtVNum gives the number of blank cells to skip on the first sheet, and CShort
                ' throws if it is not numeric.
                If RetourValide Then ImpCB(CShort(FImprime.TxtVNum.Text))
                FImprime.Dispose()

            Case 4
                Me.Close()

        End Select
    End Sub

    '********************************************************************************************************
    '                                Impression des codes barres
    '********************************************************************************************************
    Private Sub ImpCB(ByVal iNbEtiquettesVide As Short)
        Dim DSModele As DataSet
        Dim i, j As Short

        ' The model row is read by position: 2 is the codification, 3 the paper, 4 the
        ' orientation, 7 and 8 the label size, 13 the bar height, and 14 to 19 the display flags.
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(CboModeles.Text), DSModele)

        ' The paper name is changed only when the current size is Custom: 0 gives A5, 1 A4 and 2
        ' A3, while 3 leaves it as it is.
        If Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Kind = PaperKind.Custom Then
            Select Case DSModele.Tables(0).Rows(0).Item(3)
                Case 0 : Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A5"
                Case 1 : Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A4"
                Case 2 : Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A3"
                Case 3
            End Select
        End If
        If DSModele.Tables(0).Rows(0).Item(4) = 0 Then
            Imprimante.DefaultPageSettings.Landscape = False
        Else
            Imprimante.DefaultPageSettings.Landscape = True
        End If

        ' When PreparePapier returns False, the dataset is released and nothing is printed.
        If Not PreparePapier(DSModele) Then
            DSModele.Dispose()
            Exit Sub
        End If

        ctlCB.Codification = DSModele.Tables(0).Rows(0)(2)
        ctlCB.LargeurEtiquette = DSModele.Tables(0).Rows(0)(7)
        ctlCB.HauteurEtiquette = DSModele.Tables(0).Rows(0)(8)
        ctlCB.HauteurBarre = DSModele.Tables(0).Rows(0)(13)

        If iNatureDesCB = 0 Then
            ctlCB.VoirBarres = DSModele.Tables(0).Rows(0)(14)
            ctlCB.VoirTxtCodifie = DSModele.Tables(0).Rows(0)(15)
            ctlCB.VoirIdentifiant = DSModele.Tables(0).Rows(0)(16)
            ctlCB.VoirDesignation = DSModele.Tables(0).Rows(0)(17)
            ctlCB.VoirRefFabriquant = DSModele.Tables(0).Rows(0)(18)
            ctlCB.VoirAdresse = DSModele.Tables(0).Rows(0)(19)

        Else
            ' Borrower labels ignore model flags 14 to 19 and use these fixed display values.
            ctlCB.VoirBarres = 2
            ctlCB.VoirTxtCodifie = 0
            ctlCB.VoirIdentifiant = 1
            ctlCB.VoirDesignation = 3
            ctlCB.VoirRefFabriquant = 0
            ctlCB.VoirAdresse = 0
        End If

        iNbEtiquettes = 0
        j = 0
        ' Sums the copy counts in column 3 over every data row.
        For i = 1 To C1FGPieces.Rows.Count - 1
            iNbEtiquettes += CShort(C1FGPieces.Item(i, 3))
        Next
        ' Upper bound on Print calls, one page each. Example: with 3 rows of 4 cells, 20 labels
        ' and 5 blanks, Int(25 / 12) + 1 = 3, so the loop below allows up to 4 calls but stops as
        ' soon as all labels are drawn.
        j = Int((iNbEtiquettes + iNbEtiquettesVide) / (NbLignEtiq * NbColEtiq)) + 1

        If iNbEtiquettesVide = 0 Then
            iLignEtiq = 1
            iColEtiq = 1
            PositHoriz = MargeGaucheChoisie
            PositVerti = MargeHauteChoisie
        Else
            ' Converts the blank count into a starting cell. Example: 5 blanks with 4 columns
            ' gives row Int(1.25) + 1 = 2, and the subtraction loop leaves 1, so the column is 2.
            ' The label then starts one label width plus gap to the right and one label height
            ' plus gap down.
            iLignEtiq = Int(iNbEtiquettesVide / NbColEtiq) + 1
            i = iNbEtiquettesVide
            Do While i >= NbColEtiq
                i = i - NbColEtiq
            Loop
            iColEtiq = i + 1
            PositHoriz = MargeGaucheChoisie + (iColEtiq - 1) * (LargeurEtiquette + EspaceInterColonnes)
            PositVerti = MargeHauteChoisie + (iLignEtiq - 1) * (HauteurEtiquette + EspaceInterLignes)
        End If

        ' Finds the first row with a non-zero count, stopping at the last row even if its count is
        ' zero.
        shNumLigneGrille = 1
        iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)
        Do While iNbCopie = 0 And shNumLigneGrille < C1FGPieces.Rows.Count - 1
            shNumLigneGrille += 1
            iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)
        Loop

        iNBCopieImprimee = 0

        iCompteur = 0
        ' Composes the first label before printing; PrintPage composes each later one when the
        ' previous row's copies are used up.
        CompositionEtiquette(shNumLigneGrille)

        Try
            ' PrintPage never sets HasMorePages, so each Print call prints a single page and the
            ' loop drives the paging.
            Do While j >= 0 And iCompteur < iNbEtiquettes
                j -= 1
                Imprimante.Print()
            Loop
        Catch ex As Exception
            ' Any print error is shown with its message and stops the remaining pages.
            Obj_Res_AlreTor.Message(3, ex.Message)
        End Try

        DSModele.Dispose()
    End Sub

    '********************************************************************************************************
    '                           Déterminer la taille d'impression 
    '********************************************************************************************************
    Private Function TrouveFonte(ByRef ObjG As Graphics, ByVal strChaine As String, ByVal objFont As System.Drawing.Font, ByVal Espace As System.Drawing.Size) As System.Drawing.Font

        ' Scales the font by the smaller of the height and width ratios so the text fits the
        ' space. Example: a 10 pt string measuring 200 by 20 in a 100 by 30 space gives ratios 0.5
        ' and 1.5, so the result is 5 pt.
        Dim sizF As SizeF = ObjG.MeasureString(strChaine, objFont)
        Dim rapportH = Espace.Height / sizF.Height
        Dim rapportL = Espace.Width / sizF.Width
        Dim NewSize As Single

        If rapportH < rapportL Then
            NewSize = rapportH * objFont.Size
        Else
            NewSize = rapportL * objFont.Size
        End If

        ' The caller owns the new font and disposes it after drawing.
        Return New System.Drawing.Font(objFont.FontFamily, NewSize)

    End Function

    '================================================================================================================

    Private Sub PrDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Création des fontes qui auront la taille de l'étiquette, avec ajustement automatique en 10
        'Vous pouvez donc définir n'importe quel nom de fonte
        Dim MyFont As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Dim MyFont2 As System.Drawing.Font
        Dim F As System.Drawing.StringFormat

        'Configuration de l'alignement horizontal et vertical des textes
        F = New StringFormat
        F.LineAlignment = StringAlignment.Center
        F.Alignment = StringAlignment.Center
        e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        ' Fills the page row by row from the current cell and stops early once iCompteur reaches
        ' iNbEtiquettes.
        Do While iLignEtiq <= NbLignEtiq And iCompteur < iNbEtiquettes
            Do While iColEtiq <= NbColEtiq And iCompteur < iNbEtiquettes
                ' When the current row's copies are done, moves to the next row with a non-zero
                ' count and recomposes the label; these counters are fields, so a row can continue
                ' on the next page.
                If iNBCopieImprimee >= iNbCopie Then
                    shNumLigneGrille += 1
                    iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)
                    Do While iNbCopie = 0 And shNumLigneGrille < C1FGPieces.Rows.Count
                        shNumLigneGrille += 1
                        iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)
                    Loop

                    CompositionEtiquette(shNumLigneGrille)

                    iNBCopieImprimee = 0

                End If

                '--------------------------------------------------------------------------------------
                If ctlCB.EtiquetteImpr.TexteHaut <> "" Then
                    ' ctlCB's rectangles are relative to the label and are shifted by the current
                    ' label position.
                    Dim mRect = ctlCB.EtiquetteImpr.RectangleTH
                    mRect.X = mRect.X + PositHoriz
                    mRect.Y = mRect.Y + PositVerti
                    MyFont2 = TrouveFonte(e.Graphics, ctlCB.EtiquetteImpr.TexteHaut, MyFont, mRect.Size)
                    e.Graphics.DrawString(ctlCB.EtiquetteImpr.TexteHaut, MyFont2, System.Drawing.Brushes.Black, mRect, F)
                    MyFont2.Dispose()
                End If
                ' The barcode image is drawn only when it has a non-zero width.
                If ctlCB.EtiquetteImpr.DessinCB.Width <> 0 Then
                    Dim mRect = ctlCB.EtiquetteImpr.RectangleImage
                    mRect.X = mRect.X + PositHoriz
                    mRect.Y = mRect.Y + PositVerti
                    e.Graphics.DrawImage(ctlCB.EtiquetteImpr.DessinCB, mRect)
                End If
                If ctlCB.EtiquetteImpr.TexteBas <> "" Then
                    Dim mRect = ctlCB.EtiquetteImpr.RectangleTB
                    mRect.X = mRect.X + PositHoriz
                    mRect.Y = mRect.Y + PositVerti
                    MyFont2 = TrouveFonte(e.Graphics, ctlCB.EtiquetteImpr.TexteBas, MyFont, mRect.Size)
                    e.Graphics.DrawString(ctlCB.EtiquetteImpr.TexteBas, MyFont2, System.Drawing.Brushes.Black, mRect, F)
                    MyFont2.Dispose()
                End If

                iNBCopieImprimee += 1
                iCompteur += 1
                ' Moves one cell to the right; at the end of a row, the lines after the inner loop
                ' return to the left margin and move down one label height plus gap.
                PositHoriz += LargeurEtiquette + EspaceInterColonnes
                iColEtiq += 1

            Loop

            iLignEtiq += 1
            PositHoriz = MargeGaucheChoisie
            iColEtiq = 1
            PositVerti += HauteurEtiquette + EspaceInterLignes

        Loop
        ' Resets the row and vertical position so the next page starts at the top-left cell; the
        ' blank cells apply only to the first page.
        iLignEtiq = 1
        PositVerti = MargeHauteChoisie
        MyFont.Dispose()
    End Sub
    '================================================================================================================


    Private Sub CompositionEtiquette(ByVal i As Short)

        ' Sets the inputs that ComposerImpression turns into EtiquetteImpr, which PrintPage reads.
        ' Only the identifier (column 0) and, for pieces, the address (columns 4 and 5) and maker
        ' reference (column 6) come from row i; the encoded string and the designation are fixed
        ' literals.
        ctlCB.ChaineACodifier = "Alretor"
        ctlCB.Identifiant = C1FGPieces.Item(i, 0)
        If iNatureDesCB = 0 Then
            ctlCB.Adresse = C1FGPieces.Item(i, 4) & " - " & C1FGPieces.Item(i, 5)
        End If
        ctlCB.Designation = "Alretor démonstration"

        If iNatureDesCB = 0 Then
            ctlCB.ReferenceFab = C1FGPieces.Item(i, 6)
        End If

        ctlCB.ComposerImpression()

    End Sub

    '********************************************************************************************************
    '                               DOUBLE CLICK ET CLICK DROIT SUR LE GRID
    '********************************************************************************************************
    Private Sub C1FGPieces_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPieces.DoubleClick
        ' A double-click on a data row acts like clicking _TlbFonctions_Button3.
        If C1FGPieces.Row > 0 Then
            _TlbFonctions_Button3.PerformClick()
        End If
    End Sub

    Private Sub C1FGPieces_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPieces.MouseDown
        ' A right-click on a data row stores the piece id, the grid and the form title in globals,
        ' then attaches the shared vgMenuPiece context menu.
        If e.Button = System.Windows.Forms.MouseButtons.Right And Me.C1FGPieces.Row > 0 Then
            vgIdPiece_Info = Me.C1FGPieces.Item(Me.C1FGPieces.Row, 0)

            vgC1FGPrGrid = Me.C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    '********************************************************************************************************
    '                               Redimension de l'écran
    '********************************************************************************************************
    Private Sub FrmCBarres_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The grid fills the client area apart from a 2-pixel margin, and the toolbar sits just
        ' below it.
        Me.C1FGPieces.Width = Me.ClientSize.Width - Me.C1FGPieces.Left - 2
        Me.C1FGPieces.Height = Me.ClientSize.Height - Me.C1FGPieces.Top - Me.TlbFonctions.Height - 4
        Me.TlbFonctions.Top = Me.C1FGPieces.Top + Me.C1FGPieces.Height + 2
    End Sub

    ''' <summary>
    ''' Reloads the borrower grid with the new service filter; unlike the piece grid, this path has
    ''' no AffichageNumUn check.
    ''' </summary>
    Private Sub CboService_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboService.SelectedIndexChanged
        RemplirC1FGEmpr()
    End Sub
End Class
