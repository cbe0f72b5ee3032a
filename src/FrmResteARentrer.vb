''' <summary>
''' Lists, in a three-column grid, the loan lines with etat 1 for the loan number held in TxtAdrBS0,
''' and reports which button closed the form through the shared RetourValide flag. Load sets the
''' localised captions and grid settings, then calls AfficheReste to fill the rows. A right-click on
''' a data row copies the piece id, grid and form title into shared variables and attaches
''' vgMenuPiece as the form's context menu.
''' </summary>
Friend Class FrmResteARentrer
	Inherits System.Windows.Forms.Form


    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        RetourValide = True
        Me.Close()
    End Sub

    Private Sub AfficheReste()
        ' Keeps only header row 0, discarding rows from any earlier fill.
        Me.C1FGPieces.Rows.Count = 1
        Dim lRs As System.Data.DataSet
        OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece from lignes_prets,pieces where num_pr=" & FcStr(Me.TxtAdrBS0.Text) & " and etat=1 and lignes_prets.id_piece=pieces.id_piece order by nl_pr", lRs)
        Dim w As Integer
        For w = 0 To lRs.Tables(0).Rows.Count - 1
            ' Tab-separated values fill the columns in query order: nl_pr, id_piece, des_piece.
            Me.C1FGPieces.AddItem(lRs.Tables(0).Rows(w).Item(0) & vbTab & lRs.Tables(0).Rows(w).Item(1) & vbTab & lRs.Tables(0).Rows(w).Item(2))
        Next w
        lRs.Dispose()
        Me.C1FGPieces.AutoSizeCols()
    End Sub

    Private Sub CmdVa1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub FrmResteARentrer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(284)

        Obj_Res_AlreTor.InitBouton(CmdVa0, 2, 0, 0)
        Obj_Res_AlreTor.InitBouton(CmdVa1, 3, 0, 0)


        Me.LblTitre1.Text = LireChaine(278)
        Me.LblTitre2.Text = LireChaine(279)

        Me.C1FGPieces.Cols(0).Caption = LireChaine(30)
        Me.C1FGPieces.Cols(1).Caption = LireChaine(219)
        Me.C1FGPieces.Cols(2).Caption = LireChaine(29)

        Init_C1FG(Me.C1FGPieces, 1)

        lblAdrBS0.Text = LireChaine(40)

        AfficheReste()
    End Sub

    Private Sub C1FGPieces_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPieces.MouseDown
        '----------
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 1)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
