' Lists pieces from the pieces table in C1FGPieces1, filtered by the family and state combos and
' by chkFiltre, and shows the current row's fields in the edit frame with its loan lines in
' C1FGPrets. LecturePieces rebuilds oDataSetPieces and the grid from the filters and iOrdreTri,
' and AfficheDonnee copies the current grid row's data into the boxes and then calls AffichePrets.
' Toolbar items 0, 2 and 4 start an edit by storing their index in NumActionEnCours and locking
' navigation. CmdVa0 saves with an insert or update inside vgTransaction, CmdVA1 cancels, and both
' set NumActionEnCours back to -1. The other toolbar items delete, open the bar-code form, print
' with the same filters or close.
Option Strict Off
Option Explicit On
Imports System.IO
Imports C1.Win.C1FlexGrid

Friend Class FrmPieces
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Rows currently shown in C1FGPieces1. LecturePieces disposes and replaces it, AfficheDonnee
    ''' and CmdVA1 read it, and it is disposed when the form closes.
    ''' </summary>
    Private oDataSetPieces As DataSet
    ''' <summary>
    ''' -1 when no edit is open, otherwise the toolbar index that opened it. CmdVa0 inserts for 0
    ''' and 4 and updates for 2.
    ''' </summary>
    Private NumActionEnCours As Short
    ''' <summary>
    ''' id_piece as it was when the edit began. The update's where clause uses it so the key itself
    ''' can be renamed, and after a save it holds the new id so the row can be selected again.
    ''' </summary>
    Private ValCleId As String
    ''' <summary>
    ''' Sort code 0 to 3, turned into the order by clause by LecturePieces and set from the grid's
    ''' header sort in C1FGPieces1_AfterSort.
    ''' </summary>
    Dim iOrdreTri As Short

    ''' <summary>
    ''' Shows the selected row's position in the grid, set on each selection change.
    ''' </summary>
    Dim objToolTip As New ToolTip

    Private Sub CmdImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdImage.Click
        ' The current image path is offered as the default file name.
        ComDImageOpen.FileName = TxtPieces15.Text ' Définir le nom de fichier par défaut
        ComDImageOpen.Title = LireChaine(58)
        ComDImageOpen.Filter = LireChaine(59)
        ComDImageOpen.FilterIndex = 1 '' Image(*.jpg,*.gif,*.bmp)|*.jpg;*.gif;*.bmp
        ' Any error from the dialog is swallowed and the text box keeps its value.
        Try
            ComDImageOpen.ShowDialog() ' Afficher le dialogue
            TxtPieces15.Text = ComDImageOpen.FileName
        Catch
        End Try
        ' The file dialog can leave the process working directory on the folder the user browsed
        ' to. Resetting it makes later relative paths resolve against RepertoireApplication again.
        IO.Directory.SetCurrentDirectory(RepertoireApplication)
    End Sub

    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        SelectGroupe = False
        Dim Fd = New FrmDArboElem()
        Fd.ShowDialog()
        ' RetourValide is the global outcome of the dialog. On cancel both location fields are
        ' cleared rather than kept, and CmdVa0 then saves null for idmag and idempl.
        If RetourValide Then
            TxtPieces18.Text = Fd.LblChoix0.Text
            TxtPieces19.Text = Fd.LblChoix1.Text
        Else
            TxtPieces18.Text = ""
            TxtPieces19.Text = ""
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its labels have been read.
        Fd.Dispose()
    End Sub
    Private Sub FrmPieces_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Errors raised while reloading on activation are ignored.
        On Error Resume Next
        ' No reload during an edit (NumActionEnCours -1 outside one), so the input being typed is not
        ' overwritten.
        If vgBoolCalcEcrPiece And NumActionEnCours = -1 Then LecturePieces("")

        ' Focus goes back to the list so the keyboard navigates it at once.
        C1FGPieces1.Select()

    End Sub
    Private Sub FrmPieces_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        oDataSetPieces.Dispose()
    End Sub
    Private Sub FrmPieces_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Me.Text = LireChaine(113)

        LblPiece.Text = LireChaine(295)

        LblPrets.Text = LireChaine(206)

        chkFiltre.Text = LireChaine(372)

        ' The edit combos are filled first: filling a filter combo reloads the list, which shows the
        ' first piece in them.
        RemplirCbo("etats", "id_etat", "", CboEtat, True, False, True)
        RemplirCbo("fpieces", "id_fp", "", CboFamille, True, False, True)


        ' Filter combos are filled with different flags from the edit combos. Index 0 of each
        ' means no filter in LecturePieces.
        RemplirCbo("etats", "id_etat", "", CboFiltreEtat, False, True, False)
        RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)


        LblFam.Text = LireChaine(34)
        LblEtat.Text = LireChaine(33)

        LblPieces0.Text = LireChaine(28)
        LblPieces1.Text = LireChaine(29)
        LblPieces2.Text = LireChaine(31)
        LblPieces3.Text = LireChaine(34)
        LblPieces4.Text = LireChaine(100)
        LblPieces5.Text = LireChaine(33)
        LblPieces6.Text = LireChaine(303)
        LblPieces7.Text = LireChaine(121)
        LblPieces8.Text = LireChaine(114)
        LblPieces9.Text = LireChaine(35)

        ' The nine captions follow the tab-separated order built in LecturePieces: id,
        ' description, system state text, family, state, bar code, maker reference, then the two
        ' location fields.
        C1FGPieces1.Cols(0).Caption = LireChaine(28)
        C1FGPieces1.Cols(1).Caption = LireChaine(29)
        C1FGPieces1.Cols(2).Caption = LireChaine(226)
        C1FGPieces1.Cols(3).Caption = LireChaine(34)
        C1FGPieces1.Cols(4).Caption = LireChaine(33)
        C1FGPieces1.Cols(5).Caption = LireChaine(121)
        C1FGPieces1.Cols(6).Caption = LireChaine(35)
        C1FGPieces1.Cols(7).Caption = LireChaine(36)
        C1FGPieces1.Cols(8).Caption = LireChaine(91)

        Init_C1FG(C1FGPieces1, 2)

        ' Loan grid captions match the five fields AffichePrets adds: loan number, line number,
        ' borrower id, object and line state text.
        C1FGPrets.Cols(0).Caption = LireChaine(40)
        C1FGPrets.Cols(1).Caption = LireChaine(30)
        C1FGPrets.Cols(2).Caption = LireChaine(37)
        C1FGPrets.Cols(3).Caption = LireChaine(291)
        C1FGPrets.Cols(4).Caption = LireChaine(33)

        Init_C1FG(C1FGPrets, 1)

        C1FGPrets.Cols(0).TextAlign = TextAlignEnum.LeftCenter
        C1FGPrets.Cols(1).TextAlign = TextAlignEnum.RightCenter
        C1FGPrets.Cols(2).TextAlign = TextAlignEnum.LeftCenter
        C1FGPrets.Cols(3).TextAlign = TextAlignEnum.RightCenter
        C1FGPrets.Cols(4).TextAlign = TextAlignEnum.LeftCenter

        Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
        Obj_Res_AlreTor.InitBouton(CmdPiece, 46, 0, 295)

        ' Seven buttons at toolbar indices 0, 2, 4 through 12. These are the same indices
        ' TlbPieces_ButtonClick selects on.
        Obj_Res_AlreTor.InitToolStrip(TlbPieces, 7, New Short() {0, 2, 4, 6, 8, 10, 12}, New Short() {30, 22, 25, 23, 77, 26, 27}, New Short() {75, 17, 20, 18, 347, 21, 22})

        ' Must be -1 before the first load, because the Activated handler only reloads when no
        ' edit is open.
        NumActionEnCours = -1

        iOrdreTri = 0

        LecturePieces("")

        ' The form spans the full screen width, and the Resize handler then shares that width
        ' between the list, the frame and the loan grid.
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width

    End Sub
    Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
        Dim fcp = New FrmCherchePiece()
        fcp.ShowDialog()
        ' vgIdPiece is the global id chosen in the search form.
        If RetourValide Then
            TxtPiece.Text = vgIdPiece
            AffichePieceCherchee()
        Else
            TxtPiece.Text = ""
        End If
    End Sub
    Private Sub AffichePieceCherchee()
        Dim rsLocal As DataSet
        Dim bChgFiltre As Boolean = False

        ' Ids are saved upper-cased by CmdVa0, so the search text is upper-cased to match them.
        TxtPiece.Text = UCase(TxtPiece.Text)

        OuvrirDataSet("select id_piece,id_fp,id_etat,etatsys from pieces where id_piece=" & FcStr(TxtPiece.Text), rsLocal)
        ' When the piece exists, each active filter is moved to the piece's own family and state,
        ' or back to index 0 when that value is null, so the piece is in the list. A filter
        ' already at index 0 is left alone.
        If (rsLocal.Tables(0).Rows.Count > 0) Then
            If IsDBNull(rsLocal.Tables(0).Rows(0).Item(1)) Then
                If CboFiltreFamille.SelectedIndex > 0 Then
                    CboFiltreFamille.SelectedIndex = 0
                    bChgFiltre = True
                End If
            Else
                If CboFiltreFamille.SelectedIndex > 0 Then
                    CboFiltreFamille.Text = rsLocal.Tables(0).Rows(0).Item(1)
                    bChgFiltre = True
                End If
            End If

            If IsDBNull(rsLocal.Tables(0).Rows(0).Item(2)) Then
                If CboFiltreEtat.SelectedIndex > 0 Then
                    CboFiltreEtat.SelectedIndex = 0
                    bChgFiltre = True
                End If
            Else
                If CboFiltreEtat.SelectedIndex > 0 Then
                    CboFiltreEtat.Text = rsLocal.Tables(0).Rows(0).Item(2)
                    bChgFiltre = True
                End If
            End If
            ' A piece with etatsys -1 is listed only with the hiding box unticked.
            If chkFiltre.Checked And rsLocal.Tables(0).Rows(0).Item(3) = -1 Then
                ' Setting Checked from code does not raise the Click event that reloads the list.
                ' Only the explicit reload below applies this change.
                chkFiltre.Checked = False
                bChgFiltre = True
            End If
            ' Changing a filter combo's text also reloads through its SelectedIndexChanged
            ' handler. This extra call makes sure every changed filter, chkFiltre included, is
            ' applied.
            If bChgFiltre Then LecturePieces("")

            ' Selects the piece's row, or falls back to the first row if it is not found.
            AfficheElement(TxtPiece.Text)

        Else
            Obj_Res_AlreTor.Message(286, "")
        End If
        rsLocal.Dispose()

    End Sub
    Private Sub LecturePieces(ByVal strSelection As String)
        Dim strSelect As String
        Dim strOrderBy As String
        Dim iRow As Integer
        Dim strEtat As String

        ' Both styles come from the grid's own style collection and are recoloured on every load.
        ' Rows with etatsys -1 get the red on yellow style, rows with 1 get the blue on linen
        ' style, and rows with 0 keep the default.
        Dim StyleHorsService As CellStyle = C1FGPieces1.Styles(CellStyleEnum.FirstCustomStyle)
        StyleHorsService.ForeColor = Color.Red
        StyleHorsService.BackColor = Color.LightYellow


        Dim StyleEnPret As CellStyle = C1FGPieces1.Styles(CellStyleEnum.Subtotal0)
        StyleEnPret.ForeColor = Color.Blue
        StyleEnPret.BackColor = Color.Linen

        Cursor.Current = Cursors.WaitCursor

        ' SelectedIndex 0 (or -1, nothing selected) means no family filter. For example, family
        ' F1, state E2 and the box ticked give "where id_fp=... and id_etat=... and etatsys <>
        ' -1".
        If CboFiltreFamille.SelectedIndex <= 0 Then
            strSelect = ""
        Else
            strSelect = "where id_fp=" & FcStr(CboFiltreFamille.Text)
        End If

        If CboFiltreEtat.SelectedIndex > 0 Then
            If strSelect = "" Then
                strSelect = "where id_etat=" & FcStr(CboFiltreEtat.Text)
            Else
                strSelect = strSelect & " and id_etat=" & FcStr(CboFiltreEtat.Text)
            End If
        End If
        If chkFiltre.Checked Then
            If strSelect = "" Then
                strSelect = "where etatsys <> -1"
            Else
                strSelect = strSelect & " and etatsys <> -1"
            End If
        End If


        ' Any value outside 0 to 3 leaves strOrderBy empty, so no order by is sent.
        Select Case iOrdreTri
            Case 0 : strOrderBy = " order by id_piece asc"
            Case 1 : strOrderBy = " order by id_piece desc"
            Case 2 : strOrderBy = " order by des_piece asc"
            Case 3 : strOrderBy = " order by des_piece desc"

        End Select


        ' Keeps only the header row before refilling.
        C1FGPieces1.Rows.Count = 1

        If Not IsNothing(oDataSetPieces) Then
            oDataSetPieces.Dispose()
        End If

        OuvrirDataSet("select * from pieces " & strSelect & strOrderBy, oDataSetPieces)

        ' Item(11) is etatsys. The item indices follow the column order of the insert in CmdVa0:
        ' id_piece, idmag, idempl, id_etat, id_fp, des_piece, cbarres, comm, ref_fab, prix,
        ' f_image, etatsys.
        For iRow = 0 To (oDataSetPieces.Tables(0).Rows.Count - 1)
            Select Case oDataSetPieces.Tables(0).Rows(iRow).Item(11)
                Case -1 : strEtat = LireChaine(101)
                Case 0 : strEtat = LireChaine(120)
                Case 1 : strEtat = LireChaine(107)

            End Select

            C1FGPieces1.AddItem(oDataSetPieces.Tables(0).Rows(iRow).Item(0) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(5)) & vbTab & strEtat & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(4)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(3)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(6)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(8)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(1)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iRow).Item(2)))

            ' Styles the whole just-added row, from column 0 through 8.
            With C1FGPieces1.GetCellRange(C1FGPieces1.Rows.Count - 1, 0, C1FGPieces1.Rows.Count - 1, 8)
                Select Case oDataSetPieces.Tables(0).Rows(iRow).Item(11)
                    Case -1 : .Style = StyleHorsService
                    Case 1 : .Style = StyleEnPret
                End Select
            End With


        Next iRow

        C1FGPieces1.AutoSizeCols()

        ' Items 2 to 10 need a current piece, so they are enabled only when there are data rows.
        ' Item 0 (new) and item 12 (close) stay enabled in both cases.
        If C1FGPieces1.Rows.Count > 1 Then
            C1FGPieces1.Enabled = True

            C1FGPieces1.Row = 1
            TlbPieces.Items(2).Enabled = True
            TlbPieces.Items(4).Enabled = True
            TlbPieces.Items(6).Enabled = True
            TlbPieces.Items(8).Enabled = True
            TlbPieces.Items(10).Enabled = True

            ' A non-empty strSelection re-selects that id. Otherwise the first row, selected just
            ' above, is shown.
            If strSelection <> "" Then
                AfficheElement(strSelection)
            Else
                AfficheDonnee()
            End If
        Else
            Call EffaceEcran()
            C1FGPieces1.Enabled = False
            TlbPieces.Items(2).Enabled = False
            TlbPieces.Items(4).Enabled = False
            TlbPieces.Items(6).Enabled = False
            TlbPieces.Items(8).Enabled = False
            TlbPieces.Items(10).Enabled = False
        End If

        ' Clears the request flag so the Activated handler does not reload again until the flag is
        ' set again.
        vgBoolCalcEcrPiece = False
        Cursor.Current = Cursors.Default

    End Sub
    Private Sub FrmPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Layout errors are ignored so a resize never stops the form.
        On Error Resume Next

        C1FGPieces1.Height = Me.ClientSize.Height - C1FGPieces1.Top


        ' The list takes whatever width the frame and loan grid leave, with a floor of 305. For
        ' example, a client width of 1600 with a 400 frame and a 500 loan grid gives 1600 > 1205,
        ' so the list is 1600-400-500-2 = 698 wide.
        If Me.ClientSize.Width > Frapieces0.Width + C1FGPrets.Width + 305 Then
            C1FGPieces1.Width = ClientSize.Width - Frapieces0.Width - C1FGPrets.Width - 2

        Else
            C1FGPieces1.Width = 305
        End If
        ' The frame sits 2 pixels right of the list, and the label and loan grid sit 2 pixels
        ' right of the frame.
        Frapieces0.Left = C1FGPieces1.Left + C1FGPieces1.Width + 2

        LblPrets.Left = Frapieces0.Left + Frapieces0.Width + 2
        C1FGPrets.Left = LblPrets.Left

        ' Centres the two buttons on the frame. With the frame at left 700 and width 400, CmdVA0
        ' goes to 850 and CmdVA1 to 950.
        CmdVA0.Left = Frapieces0.Left + CShort(Frapieces0.Width / 2) - 50
        CmdVA1.Left = CmdVA0.Left + 100
    End Sub
    Private Sub EffaceEcran()
        TxtPieces0.Text = ""
        TxtPieces1.Text = ""
        TxtPieces2.Text = ""
        TxtPieces5.Text = ""
        TxtPieces6.Text = ""
        TxtPieces15.Text = ""
        TxtPieces18.Text = ""
        TxtPieces19.Text = ""
        TxtPieces21.Text = ""

        ' Index 0 of the edit combos is the no-value entry, which CmdVa0 saves as null. Setting
        ' index 0 does not open the definition dialog, which only index 1 triggers.
        CboEtat.SelectedIndex = 0
        CboFamille.SelectedIndex = 0
    End Sub
    Private Sub AfficheDonnee()
        Dim oDataRow As DataRow

        ' Row 0 is the header, so nothing is shown when no data row is current.
        If C1FGPieces1.Row > 0 Then
            Cursor.Current = Cursors.WaitCursor

            Try
                ' The dataset row is found by id rather than by grid position because a header
                ' sort reorders the grid but not the dataset. If no row matches, indexing the
                ' empty result throws and the first dataset row is shown instead.
                oDataRow = oDataSetPieces.Tables(0).Select("id_piece=" & FcStr(C1FGPieces1.Item(C1FGPieces1.Row, 0)))(0)
            Catch
                oDataRow = oDataSetPieces.Tables(0).Rows(0)
            End Try
            TxtPieces0.Text = oDataRow.Item(0)
            TxtPieces1.Text = AfficheStr(oDataRow.Item(5))
            TxtPieces2.Text = AfficheStr(oDataRow.Item(7))
            TxtPieces6.Text = AfficheStr(oDataRow.Item(8))
            TxtPieces21.Text = AfficheNum(7, oDataRow.Item(9))
            TxtPieces15.Text = AfficheStr(oDataRow.Item(10))
            TxtPieces18.Text = AfficheStr(oDataRow.Item(1))
            TxtPieces19.Text = AfficheStr(oDataRow.Item(2))
            TxtPieces5.Text = AfficheStr(oDataRow.Item(6))

            ' AffichePrets reads TxtPieces0, so it must run after the id is filled in.
            AffichePrets()

            If Not IsDBNull(oDataRow.Item(3)) Then
                CboEtat.Text = oDataRow.Item(3)
            Else
                CboEtat.SelectedIndex = 0
            End If

            If Not IsDBNull(oDataRow.Item(4)) Then
                CboFamille.Text = oDataRow.Item(4)
            Else
                CboFamille.SelectedIndex = 0
            End If

            Cursor.Current = Cursors.Default
        End If

    End Sub
    Private Sub AffichePrets()
        ' Drawing is suspended while the loan grid is refilled and turned back on at the end.
        C1FGPrets.Redraw = False
        Dim rsLocal As DataSet
        Dim strEtat As String
        Dim iRow As Integer

        ' Loan lines for the piece are joined to their loans, newest loan by dcrea_bs first, then
        ' by loan number and line number.
        OuvrirDataSet("select prets.num_pr,nl_pr,id_empr,objet,lignes_prets.etat from lignes_prets,prets where prets.num_pr=lignes_prets.num_pr and id_piece=" & FcStr(TxtPieces0.Text) & " order by prets.dcrea_bs desc,prets.num_pr,nl_pr", rsLocal)
        C1FGPrets.Rows.Count = 1

        If rsLocal.Tables(0).Rows.Count > 0 Then
            For iRow = 0 To (rsLocal.Tables(0).Rows.Count - 1)
                ' Item(4) is the loan line's state, 0 to 3, turned into display text.
                Select Case rsLocal.Tables(0).Rows(iRow).Item(4)
                    Case 0 : strEtat = LireChaine(42)
                    Case 1 : strEtat = LireChaine(159)
                    Case 2 : strEtat = LireChaine(175)
                    Case 3 : strEtat = LireChaine(173)
                End Select

                C1FGPrets.AddItem(rsLocal.Tables(0).Rows(iRow).Item(0) & vbTab & rsLocal.Tables(0).Rows(iRow).Item(1) & vbTab & rsLocal.Tables(0).Rows(iRow).Item(2) & vbTab & rsLocal.Tables(0).Rows(iRow).Item(3) & vbTab & strEtat)
            Next iRow

            ' Columns are autosized only when at least one loan line was added.
            C1FGPrets.AutoSizeCols()
        End If
        rsLocal.Dispose()
        C1FGPrets.Redraw = True
    End Sub
    Private Sub AfficheElement(ByVal vIdent As String)
        ' Any error while finding or showing the row jumps to L0, which falls back to the first
        ' row.
        On Error GoTo L0


        ' The search starts at row 1 in column 0, the id column.
        C1FGPieces1.Row = C1FGPieces1.FindRow(vIdent, 1, 0, True, True, False)
        C1FGPieces1.ShowCell(C1FGPieces1.Row, 0)
        AfficheDonnee()
        Exit Sub
L0:

        ' Only items 2, 4 and 6 are disabled here, unlike the empty-list branch of LecturePieces,
        ' which also disables 8 and 10.
        If C1FGPieces1.Rows.Count > 1 Then
            C1FGPieces1.Row = 1
            C1FGPieces1.ShowCell(C1FGPieces1.Row, 0)
            AfficheDonnee()
        Else
            Call EffaceEcran()
            C1FGPieces1.Enabled = False

            TlbPieces.Items(2).Enabled = False
            TlbPieces.Items(4).Enabled = False
            TlbPieces.Items(6).Enabled = False
        End If
    End Sub
    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button1.Click, _TlbPieces_Button3.Click, _TlbPieces_Button5.Click, _TlbPieces_Button7.Click, _TlbPieces_Button9.Click, _TlbPieces_Button11.Click, _TlbPieces_Button13.Click


        Dim iVal As Integer

        Dim rsLocal As DataSet
        Dim sValId As String


        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The button is identified by its position in the toolbar, matching the indices given to
        ' InitToolStrip.
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0, 2, 4

                ' Starting an edit locks the toolbar, filters and list so the current row cannot
                ' change under the open edit until CmdVa0 or CmdVA1 restores them.
                TlbPieces.Enabled = False
                CboFiltreFamille.Enabled = False
                CboFiltreEtat.Enabled = False

                C1FGPieces1.Enabled = False

                CmdVA0.Visible = True
                CmdVA1.Visible = True
                Frapieces0.Enabled = True

                NumActionEnCours = Button.Owner.Items.IndexOf(Button)

                ' A new piece starts blank but takes the active family and state filters, so it
                ' stays in the filtered list after saving.
                If NumActionEnCours = 0 Then
                    EffaceEcran()
                    If CboFiltreFamille.SelectedIndex > 0 Then
                        CboFamille.Text = CboFiltreFamille.Text
                    End If
                    If CboFiltreEtat.SelectedIndex > 0 Then
                        CboEtat.Text = CboFiltreEtat.Text
                    End If
                Else
                    ' Action 4 keeps the current fields as a copy but blanks the bar code. CmdVa0
                    ' then fills in a generated code or the id, and checks that it is unique.
                    If NumActionEnCours = 4 Then
                        TxtPieces5.Text = ""
                    End If
                End If

                ' Records the key before any change, for the update's where clause.
                ValCleId = TxtPieces0.Text
                TxtPieces0.Focus()
            Case 6
                sValId = FcStr(TxtPieces0.Text)
                OuvrirDataSet("select etatsys from pieces where id_piece=" & sValId, rsLocal)
                ' A piece whose etatsys is 1, the rows drawn with the blue loan style, cannot be
                ' deleted.
                If rsLocal.Tables(0).Rows(0).Item(0) = 1 Then
                    Obj_Res_AlreTor.Message(197, "")
                Else
                    If Obj_Res_AlreTor.Dialogue(23, 46, "", "", "", "") Then

                        Try
                            ' The plain delete is tried first. If it fails, a second confirmation
                            ' allows deleting the piece's movement and loan-line rows and then the
                            ' piece, all in one transaction, with the dependent rows removed
                            ' before the piece.
                            ExecuteSQL("delete from pieces where id_piece=" & sValId)
                        Catch
                            If Obj_Res_AlreTor.Dialogue(176, 381, "", "", "", "") Then
                                Try
                                    vgTransaction = vgConnexion.BeginTransaction()

                                    ExecuteSQL("delete from mvts_pieces where id_piece=" & sValId)
                                    ExecuteSQL("delete from lignes_prets where id_piece=" & sValId)
                                    ExecuteSQL("delete from pieces where id_piece=" & sValId)

                                    vgTransaction.Commit()
                                Catch ex As Exception
                                    ' Rollback leaves all three tables as they were, and the jump
                                    ' to Sortie skips the reload.
                                    vgTransaction.Rollback()
                                    Obj_Res_AlreTor.Message(73, "")
                                    GoTo Sortie

                                End Try
                            Else
                                GoTo Sortie
                            End If
                        End Try
                        ' Keeps the same position after the reload. If the deleted row was the
                        ' last one, the index now equals Rows.Count and steps back one. For
                        ' example, deleting row 5 of 5 data rows leaves Rows.Count 5, so row 4 is
                        ' selected.
                        iVal = C1FGPieces1.Row
                        Call LecturePieces("")

                        If C1FGPieces1.Rows.Count > 1 Then
                            If iVal = C1FGPieces1.Rows.Count Then
                                iVal = iVal - 1
                            End If
                            C1FGPieces1.Row = iVal
                            C1FGPieces1.ShowCell(iVal, 0)
                            AfficheDonnee()
                        End If
                    End If
                End If
            Case 8

                Dim fcb = New FrmCBarres()
                ' Prechargement runs before the dialog is shown. If RetourValide is then false,
                ' the form is disposed without being shown.
                fcb.iNatureDesCB = 0
                fcb.Prechargement()
                If RetourValide Then

                    fcb.CboFamille.Text = CboFiltreFamille.Text
                    fcb.ShowDialog()
                Else
                    fcb.Dispose()
                End If
            Case 10

                ' ParamCourt selects only the current piece. ParamLong rebuilds the list's filters
                ' in the same order as the where clause in LecturePieces, for example
                ' ({pieces.id_fp}="F1") AND ({pieces.etatsys}<>-1) for family F1 with the box
                ' ticked.
                With ObjImpression
                    .IdFonction = 2
                    .ParamCourt = "({pieces.id_piece}=" & Chr(34) & TxtPieces0.Text & Chr(34) & ")"
                    If CboFiltreFamille.SelectedIndex > 0 Then
                        .ParamLong = "({pieces.id_fp}=" & Chr(34) & CboFiltreFamille.Text & Chr(34) & ")"
                    Else
                        .ParamLong = ""

                    End If

                    If CboFiltreEtat.SelectedIndex > 0 Then
                        If .ParamLong = "" Then
                            .ParamLong = "({pieces.id_etat}=" & Chr(34) & CboFiltreEtat.Text & Chr(34) & ")"
                        Else
                            .ParamLong = .ParamLong & " AND ({pieces.id_etat}=" & Chr(34) & CboFiltreEtat.Text & Chr(34) & ")"
                        End If
                    End If

                    If chkFiltre.Checked Then
                        If .ParamLong = "" Then
                            .ParamLong = "({pieces.etatsys}<>-1)"
                        Else
                            .ParamLong = .ParamLong & " AND ({pieces.etatsys}<>-1)"
                        End If
                    End If


                    .Titre = LireChaine(293)
                    .Imprime()
                End With

            Case 12 : Me.Close()
        End Select
' Target of the jumps taken when the full delete is refused or rolled back.
Sortie:

    End Sub
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim Etat As String
        Dim Fam As String
        Dim Idmag As String
        Dim IdEmpl As String
        Dim strSQL As String
        Dim bIncr As Boolean = False

        '###########################
        '    contrôle de la saisie   |
        '#############################
        If TxtPieces5.Text = "" Then

            If vgGestCB = 1 Then
                TxtPieces5.Text = ProchainCBPiece()
                bIncr = True
            Else
                TxtPieces5.Text = TxtPieces0.Text
            End If
        End If


        ' For inserts or generated codes, a taken code is refused when codes are typed by hand,
        ' leaving the form in edit mode. With generation on, configuration.incb is bumped and a
        ' new code is drawn until a free one is found.
        If NumActionEnCours = 0 Or NumActionEnCours = 4 Or bIncr Then


            If CBExisteDeja(FcStr(TxtPieces5.Text)) Then
                If Not vgGestCB = 1 Then
                    Obj_Res_AlreTor.Message(289, "")
                    Exit Sub
                Else
                    Do
                        ExecuteSQL("update configuration set incb=incb+1")
                        TxtPieces5.Text = ProchainCBPiece()
                    Loop While CBExisteDeja(FcStr(TxtPieces5.Text))
                End If
            End If
        End If
        ' Ids are stored trimmed and upper case, which is what the search in AffichePieceCherchee
        ' relies on.
        TxtPieces0.Text = UCase(Trim(TxtPieces0.Text))

        ' Without a location, both idmag and idempl are written as SQL null.
        If TxtPieces18.Text = "" Then
            Idmag = "null"
            IdEmpl = "null"
        Else
            Idmag = FcStr(TxtPieces18.Text)
            IdEmpl = FcStr(TxtPieces19.Text)
        End If


        ' A price that does not pass the numeric test is saved as 0.
        If Not TesterNumerique_TxtBox(TxtPieces21) Then
            TxtPieces21.Text = "0"
        End If


        If CboFamille.SelectedIndex = 0 Then
            Fam = "Null"
        Else
            Fam = FcStr(CboFamille.Text)
        End If

        If CboEtat.SelectedIndex = 0 Then
            Etat = "null"
        Else
            Etat = FcStr(CboEtat.Text)
        End If
        ' The insert or update and its counter update share this transaction, and every exit path
        ' below commits it or rolls it back.
        vgTransaction = vgConnexion.BeginTransaction()

        Try

            If NumActionEnCours = 0 Or NumActionEnCours = 4 Then
                ' The insert has no column list, so the values follow the table's column order,
                ' the same order AfficheDonnee and LecturePieces read by index. New pieces get
                ' etatsys 0.
                strSQL = "insert into pieces values(" & FcStr(TxtPieces0.Text) & "," & Idmag & "," & IdEmpl & "," & Etat & "," & Fam & "," & FcStr(TxtPieces1.Text) & "," & FcStr(TxtPieces5.Text) & "," & FcStr(TxtPieces2.Text) & "," & FcStr(TxtPieces6.Text) & "," & FcNum(TxtPieces21.Text) & "," & FcStr(TxtPieces15.Text) & ",0)"
                ExecuteSQL(strSQL)

                ' When the saved code equals what ProchainCBPiece now returns, configuration.incb
                ' is set to that code.
                If vgGestCB = 1 Then
                    If TxtPieces5.Text = ProchainCBPiece() Then
                        ExecuteSQL("update configuration set incb=" & FcStr(TxtPieces5.Text))
                    End If
                End If
                vgTransaction.Commit()
            Else


                ' The two-argument check gets the old key along with the code. On a clash the open
                ' transaction is rolled back before leaving, and the form stays in edit mode.
                If CBExisteDeja(FcStr(ValCleId), FcStr(TxtPieces5.Text)) Then
                    vgTransaction.Rollback()
                    Obj_Res_AlreTor.Message(289, "")
                    Exit Sub
                End If

                ' Keyed on ValCleId, so id_piece itself can be changed. etatsys is not touched by
                ' an update.
                strSQL = "update pieces set " &
                    "id_piece=" & FcStr(TxtPieces0.Text) & "," &
                    "idmag=" & Idmag & "," &
                    "idempl=" & IdEmpl & "," &
                    "id_etat=" & Etat & "," &
                    "id_fp=" & Fam & "," &
                    "des_piece=" & FcStr(TxtPieces1.Text) & "," &
                    "cbarres=" & FcStr(TxtPieces5.Text) & "," &
                    "comm=" & FcStr(TxtPieces2.Text) & "," &
                    "ref_fab=" & FcStr(TxtPieces6.Text) & "," &
                    "prix=" & FcNum(TxtPieces21.Text) & "," &
                    "f_image=" & FcStr(TxtPieces15.Text) &
                    " where id_piece=" & FcStr(ValCleId)

                ExecuteSQL(strSQL)

                vgTransaction.Commit()
            End If

        Catch ex As Exception
            ' Any failure rolls back, shows the exception text, and leaves the form in edit mode
            ' so the input can be corrected.
            vgTransaction.Rollback()
            Obj_Res_AlreTor.Message(26, " : " & ex.Message)
            Exit Sub
        End Try

        ValCleId = TxtPieces0.Text
        C1FGPieces1.Enabled = True

        ' Active filters are moved to the saved family and state so the piece stays listed.
        ' Changing a filter combo also reloads through its handler.
        If CboFiltreFamille.SelectedIndex > 0 Then
            If CboFiltreFamille.Text <> CboFamille.Text Then
                CboFiltreFamille.Text = CboFamille.Text
            End If
        End If
        If CboFiltreEtat.SelectedIndex > 0 Then
            If CboFiltreEtat.Text <> CboEtat.Text Then
                CboFiltreEtat.Text = CboEtat.Text
            End If
        End If

        ' Reloads and selects the saved piece by its possibly new id.
        LecturePieces(ValCleId)

        ' Undoes the locking done when the edit started, in CmdVa0 and CmdVA1 alike.
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        Frapieces0.Enabled = False
        TlbPieces.Enabled = True
        CboFiltreFamille.Enabled = True
        CboFiltreEtat.Enabled = True
        NumActionEnCours = -1
        If C1FGPieces1.Enabled Then C1FGPieces1.Select()

    End Sub
    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        ' Cancelling re-reads the row from oDataSetPieces without going back to the database,
        ' discarding what was typed. An empty dataset clears the frame instead.
        If Not oDataSetPieces.Tables(0).Rows.Count = 0 Then
            AfficheDonnee()
            C1FGPieces1.Enabled = True
        Else
            Call EffaceEcran()

            C1FGPieces1.Enabled = False
        End If

        CmdVA0.Visible = False
        CmdVA1.Visible = False
        Frapieces0.Enabled = False
        TlbPieces.Enabled = True
        CboFiltreFamille.Enabled = True
        CboFiltreEtat.Enabled = True
        NumActionEnCours = -1
        If C1FGPieces1.Enabled Then C1FGPieces1.Select()

    End Sub

    Private Sub CboFamille_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboFamille.SelectedIndexChanged
        ' Index 1 is the entry that opens the definition dialog. Both family combos are refilled
        ' afterwards so new entries appear, and resetting to index 0 does not reopen the dialog.
        If CboFamille.SelectedIndex = 1 Then
            NumDElem = 2

            Dim frmD = New FrmDElem()
            frmD.ShowDialog()

            RemplirCbo("fpieces", "id_fp", "", CboFamille, True, False, True)
            RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)

            CboFamille.SelectedIndex = 0

        End If
    End Sub

    Private Sub CboEtat_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboEtat.SelectedIndexChanged
        ' Same pattern as the family combo, with NumDElem 0 for the state list.
        If CboEtat.SelectedIndex = 1 Then
            NumDElem = 0

            Dim frmD = New FrmDElem()
            frmD.ShowDialog()
            RemplirCbo("etats", "id_etat", "", CboEtat, True, False, True)
            RemplirCbo("etats", "id_etat", "", CboFiltreEtat, False, True, False)
            CboEtat.SelectedIndex = 0
        End If
    End Sub
    Private Sub TxtPiece_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPiece.Validated
        ' A non-blank entry searches for that piece, and a blank one reloads the full list.
        If Trim(TxtPiece.Text) <> "" Then

            AffichePieceCherchee()
        Else
            LecturePieces("")
        End If
    End Sub
    Private Sub C1FGPieces1_AfterSort(sender As Object, e As SortColEventArgs) Handles C1FGPieces1.AfterSort

        ' A sort on column 0 maps to id order, and a sort on any other column maps to description
        ' order, so the next LecturePieces keeps a matching order. The details are refreshed
        ' because the current row may now hold another piece.
        If e.Col = 0 Then
            If e.Order = SortFlags.Ascending Then
                iOrdreTri = 0
            Else
                iOrdreTri = 1
            End If
        Else
            If e.Order = SortFlags.Ascending Then
                iOrdreTri = 2
            Else
                iOrdreTri = 3
            End If
        End If

        Call AfficheDonnee()

    End Sub
    Private Sub C1FGPieces1_Click(sender As Object, e As EventArgs) Handles C1FGPieces1.Click
        ' Click and KeyUp both refresh the details, covering mouse and keyboard moves of the
        ' current row.
        AfficheDonnee()
    End Sub
    Private Sub C1FGPieces1_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPieces1.DoubleClick
        ' A double click on a data row acts like clicking _TlbPieces_Button3.
        If C1FGPieces1.Row > 0 Then _TlbPieces_Button3.PerformClick()
    End Sub
    Private Sub C1FGPieces1_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGPieces1.KeyUp
        AfficheDonnee()
    End Sub
    Private Sub C1FGPieces1_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPieces1.MouseDown
        ' A right click on a data row stores the piece id, the grid and the title in globals and
        ' attaches vgMenuPiece to the form.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGPieces1.Row > 0 Then
            vgIdPiece_Info = C1FGPieces1.Item(C1FGPieces1.Row, 0)
            vgC1FGPrGrid = C1FGPieces1
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
    Private Sub C1FGPieces1_SelChange(sender As Object, e As EventArgs) Handles C1FGPieces1.SelChange
        ' Str puts a leading space before positive numbers. With row 3 current and 10 data rows
        ' (Rows.Count 11) the text is " 3 /  10".
        objToolTip.SetToolTip(C1FGPieces1, Str(C1FGPieces1.Row) & " / " & Str(C1FGPieces1.Rows.Count - 1))
    End Sub


    Private Sub CboFiltreFamille_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFiltreFamille.SelectedIndexChanged
        LecturePieces("")
    End Sub
    Private Sub CboFiltreEtat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFiltreEtat.SelectedIndexChanged
        LecturePieces("")
    End Sub
    Private Sub chkFiltre_Click(sender As Object, e As EventArgs) Handles chkFiltre.Click
        ' Click is raised only by the user. AffichePieceCherchee changes Checked from code and
        ' reloads by itself.
        LecturePieces("")
    End Sub

    Private Sub C1FGPrets_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPrets.MouseDown
        ' Column 0 holds the loan number and column 2 the borrower id, as added by AffichePrets.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGPrets.Row > 0 Then
            vgPret_Info = C1FGPrets.Item(C1FGPrets.Row, 0)
            vgIdElem_Info = C1FGPrets.Item(C1FGPrets.Row, 2)
            vgC1FGPrGrid = C1FGPrets
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPretComplet
        End If
    End Sub
End Class
