''' <summary>
''' A modal picker for borrower records. On load it labels its controls, fills the service combo and
''' the grid, and then rebuilds the grid query whenever the service, the filter column, the match
''' mode or the search text changes. Validating a row writes its id to vgIdElem_Info, and also to
''' vgIdElem when ChoixPret is set, and reports the outcome through RetourValide and DialogResult.
''' Moving the grid selection shows that borrower's stored image, if there is one.
''' </summary>
Friend Class FrmChercheEmprunteur
    Inherits System.Windows.Forms.Form

    ''' <summary>Set by FrmRechEmpr.PreChargement: the borrowers not usable are hidden unless vgInutilisableOK, and the choice goes to vgIdElem too.</summary>
    Protected ChoixPret As Boolean

    Private Sub FrmChercheEquip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Text = LireChaine(186)
        LblService.Text = LireChaine(115)

        Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)

        LblFiltre1.Text = LireChaine(296)
        RdbFiltre0.Text = LireChaine(28)
        RdbFiltre1.Text = LireChaine(29)
        RdbSup0.Text = LireChaine(297)
        RdbSup1.Text = LireChaine(298)
        RdbSup2.Text = LireChaine(299)

        ' These four captions match, in order, the four fields selected in RemplirGrilleEmpr.
        C1FGDesti.Cols(0).Caption = LireChaine(28)
        C1FGDesti.Cols(1).Caption = LireChaine(29)
        C1FGDesti.Cols(2).Caption = LireChaine(115)
        C1FGDesti.Cols(3).Caption = LireChaine(312)

        RemplirCbo("services", "id_service", "", CboService, False, True, False)

        Init_C1FG(C1FGDesti, 1)

        RemplirGrilleEmpr()
    End Sub

    ''' <summary>
    ''' Builds the WHERE clause from up to three parts joined with " and ": a service filter, a text
    ''' filter and the usable filter. For example, with a service chosen, text "ab", RdbFiltre1 and
    ''' RdbSup1, the clause is "where id_service=" &amp; FcStr(service) &amp; " and des_elem like "
    ''' &amp; FcStr("ab%").
    ''' </summary>
    Private Sub RemplirGrilleEmpr()
        Dim Rst As DataSet = Nothing
        Dim varWhere As String = ""
        Dim varOptionsSup As String = ""

        ' Index 0 means no service filter.
        If CboService.SelectedIndex > 0 Then
            varWhere = "where id_service=" & FcStr(CboService.Text)
        End If
        ' An empty search text adds no text filter, whatever the radio buttons say.
        If TxtChamp.Text <> "" Then
            If RdbFiltre0.Checked Then
                varOptionsSup = "id_empr"
            Else
                If RdbFiltre1.Checked Then
                    varOptionsSup = "des_elem"
                End If
            End If
            varOptionsSup = varOptionsSup & " like "
            ' RdbSup0 matches anywhere in the value, RdbSup1 matches the start, and the remaining
            ' case matches the end.
            If RdbSup0.Checked Then
                varOptionsSup = varOptionsSup & FcStr("%" & TxtChamp.Text & "%")
            Else
                If RdbSup1.Checked Then
                    varOptionsSup = varOptionsSup & FcStr(TxtChamp.Text & "%")
                Else
                    varOptionsSup = varOptionsSup & FcStr("%" & TxtChamp.Text)
                End If
            End If
        End If
        ' In this single-line If, the Else belongs to the inner test, so the text filter is joined
        ' with " and " only when a service clause already exists.
        If varOptionsSup <> "" Then If varWhere = "" Then varWhere = "where " & varOptionsSup Else varWhere = varWhere & " and " & varOptionsSup
        ' Unusable borrowers are excluded only in loan-choice mode, and only when vgInutilisableOK
        ' is not set.
        If ChoixPret And Not vgInutilisableOK Then varWhere = If(varWhere = "", "where ", varWhere & " and ") & "utilisable=1"

        OuvrirDataSet("select id_empr,des_elem,id_service,nom_resp from emprunteurs " & varWhere & " order by id_empr", Rst)

        ' The grid is filled from the four selected fields, each typed as text.
        RemplirC1FG_DS(C1FGDesti, Rst, 1, 0, 4, {0, 1, 2, 3}, {"T"c, "T"c, "T"c, "T"c}, True)
        Rst.Dispose()
    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' Only rows above 0 are taken as a selection; otherwise the dialog returns as cancelled.
        If C1FGDesti.Row > 0 Then
            vgIdElem_Info = C1FGDesti(C1FGDesti.Row, 0)
            If ChoixPret Then vgIdElem = vgIdElem_Info
            RetourValide = True
        Else
            RetourValide = False
        End If
        ' Hiding ends the modal display without disposing the form, so RetourValide can still be
        ' read. Mono re-enables the caller's windows only when a dialog ends with a result.
        DialogResult = If(RetourValide, DialogResult.OK, DialogResult.Cancel)
        Me.Hide()
    End Sub

    Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre1.Click, RdbFiltre0.Click
        ' A radio button that is being cleared also raises Click, so the grid is refilled only for
        ' the one that became checked.
        If eventSender.Checked Then RemplirGrilleEmpr()
    End Sub

    Private Sub RdbSup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbSup2.Click, RdbSup1.Click, RdbSup0.Click
        If eventSender.Checked Then RemplirGrilleEmpr()
    End Sub

    Private Sub TxtChamp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter moves focus to the grid, and this raises TxtChamp_Leave, which applies the filter.
        ' Zeroing the character and setting Handled stops Enter from reaching the text box.
        If KeyAscii = 13 Then
            KeyAscii = 0
            C1FGDesti.Select()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
        RemplirGrilleEmpr()
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdVA1.Click
        RetourValide = False
        DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub C1FGDesti_DoubleClick(sender As Object, e As EventArgs) Handles C1FGDesti.DoubleClick
        ' A double-click goes through the same validation as the OK button.
        CmdVa0_Click(CmdVA0, New System.EventArgs())
    End Sub

    Private Sub CboService_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboService.SelectedIndexChanged
        RemplirGrilleEmpr()
    End Sub

    Private Sub C1FGDesti_SelChange(sender As Object, e As EventArgs) Handles C1FGDesti.SelChange
        Dim Rst As DataSet
        If C1FGDesti.Row > 0 Then
            Try
                ' The id in column 0 of the selected row is used to fetch f_image, and its value
                ' is passed to PictureBox.Load as the image location.
                OuvrirDataSet("select f_image from emprunteurs where id_empr=" & FcStr(C1FGDesti(C1FGDesti.Row, 0)), Rst)
                If Not IsDBNull(Rst.Tables(0).Rows(0).Item(0)) Then
                    If Not IsDBNull(Rst.Tables(0).Rows(0).Item(0)) Then
                        Me.ImgEmpr.Load(Rst.Tables(0).Rows(0).Item(0))
                        Me.ImgEmpr.Visible = True
                    Else
                        Me.ImgEmpr.Visible = False
                    End If
                Else
                    Me.ImgEmpr.Visible = False
                End If
                Rst.Dispose()

            Catch ex As Exception
                ' Any failure, such as an image that cannot be loaded, hides the picture instead
                ' of raising an error.
                Me.ImgEmpr.Visible = False
            End Try
        End If
    End Sub
End Class
