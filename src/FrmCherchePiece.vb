Option Strict Off
Option Explicit On

''' <summary>
''' Searches a piece by part of its identifier or designation, as FrmChercheEmprunteur does for a
''' borrower. Hands back vgIdPiece and RetourValide and is hidden, not closed, so a caller can show
''' the same instance again.
''' </summary>
Friend Class FrmCherchePiece
    Inherits System.Windows.Forms.Form

    Private Sub FrmCherchePiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Text = LireChaine(295)

        Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)

        LblFiltre1.Text = LireChaine(296)
        RdbFiltre0.Text = LireChaine(28)
        RdbFiltre1.Text = LireChaine(29)
        RdbSup0.Text = LireChaine(297)
        RdbSup1.Text = LireChaine(298)
        RdbSup2.Text = LireChaine(299)

        C1FGPieces.Cols(0).Caption = LireChaine(28)
        C1FGPieces.Cols(1).Caption = LireChaine(29)
        C1FGPieces.Cols(2).Caption = LireChaine(34)
        C1FGPieces.Cols(3).Caption = LireChaine(33)

        Init_C1FG(C1FGPieces, 1)

        RemplirGrillePieces()
    End Sub

    ''' <summary>
    ''' Lists the pieces whose identifier or designation contains, starts with or ends with the typed
    ''' text; an empty text lists every piece.
    ''' </summary>
    Private Sub RemplirGrillePieces()
        Dim Rst As DataSet = Nothing
        Dim varWhere As String = ""

        If TxtChamp.Text <> "" Then
            varWhere = " where " & If(RdbFiltre0.Checked, "id_piece", "des_piece") & " like @p0"
        End If
        OuvrirDataSet("select id_piece,des_piece,id_fp,id_etat from pieces" & varWhere & " order by id_piece", Rst, If(RdbSup1.Checked, "", "%") & TxtChamp.Text & If(RdbSup2.Checked, "", "%"))

        RemplirC1FG_DS(C1FGPieces, Rst, 1, 0, 4, {0, 1, 2, 3}, {"T"c, "T"c, "T"c, "T"c}, True)
        Rst.Dispose()
    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        If C1FGPieces.Row > 0 Then
            vgIdPiece = C1FGPieces(C1FGPieces.Row, 0)
            RetourValide = True
        Else
            RetourValide = False
        End If
        Rendre()
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Rendre()
    End Sub

    ''' <summary>
    ''' Ends the search, hidden and not closed. The dialog result is what gives back, under Mono, the
    ''' windows that ShowDialog disabled; hiding alone leaves them disabled there.
    ''' </summary>
    Private Sub Rendre()
        DialogResult = If(RetourValide, DialogResult.OK, DialogResult.Cancel)
        Me.Hide()
    End Sub

    Private Sub Rdb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre0.Click, RdbFiltre1.Click, RdbSup0.Click, RdbSup1.Click, RdbSup2.Click
        If eventSender.Checked Then RemplirGrillePieces()
    End Sub

    Private Sub TxtChamp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
        ' Enter moves to the grid, whose focus raises TxtChamp_Leave and so the search.
        If eventArgs.KeyChar = Chr(13) Then
            eventArgs.Handled = True
            C1FGPieces.Select()
        End If
    End Sub

    Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
        RemplirGrillePieces()
    End Sub

    Private Sub C1FGPieces_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPieces.DoubleClick
        CmdVa0_Click(CmdVA0, New System.EventArgs())
    End Sub
End Class
