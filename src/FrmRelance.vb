''' <summary>
''' Shows one loan, read from the prets row whose num_pr is vgNumPret, together with its reminders
''' from the relances table. Each reminder gets its own tab, labelled with its date and listed
''' newest first. Selecting a tab loads that reminder's details. The toolbar opens FrmCreaRelance to
''' create, view or answer a reminder. The mode is passed in the shared vgActionPret, and the list
''' is rebuilt only when RetourValide is still True after the dialog closes.
''' </summary>
Public Class FrmRelance
    Private Sub FrmRelance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(111)
        Call Obj_Res_AlreTor.InitToolStrip(TlbRelances, 7, {0, 2, 4, 6}, {30, 33, 25, 27}, {75, 338, 8000, 22})
        LblPret0.Text = LireChaine(40)
        LblPret1.Text = LireChaine(329)
        LblPret2.Text = LireChaine(37)
        LblPret3.Text = LireChaine(183)
        LblPret4.Text = LireChaine(291)
        LblPret5.Text = LireChaine(31)
        LblPret6.Text = LireChaine(41)
        LblPret7.Text = LireChaine(127)
        LblPret8.Text = LireChaine(128)
        lblRel1.Text = LireChaine(361)
        lblRel2.Text = LireChaine(62)
        lblRel3.Text = LireChaine(2)
        lblRel5.Text = LireChaine(362)
        TxtPret0.Text = vgNumPret
        TxtPret2.Text = vgIdElem
        Dim rsPret As DataSet
        ' Rows(0) expects the loan to exist, so an empty result throws here. Fields are read by
        ' column position, so the column order of prets matters.
        OuvrirDataSet("select * from prets where num_pr=" & FcStr(vgNumPret), rsPret)
        TxtPret1.Text = AfficheStr(rsPret.Tables(0).Rows(0)(1))
        TxtPret3.Text = AfficheNum(4, rsPret.Tables(0).Rows(0)(8))
        TxtPret4.Text = AfficheStr(rsPret.Tables(0).Rows(0)(3))
        TxtPret5.Text = AfficheStr(rsPret.Tables(0).Rows(0)(4))
        TxtPret6.Text = AfficheDate(0, rsPret.Tables(0).Rows(0)(5))
        TxtPret7.Text = AfficheDate(0, rsPret.Tables(0).Rows(0)(6))
        TxtPret8.Text = AfficheDate(0, rsPret.Tables(0).Rows(0)(7))
        rsPret.Dispose()
        Call AfficheRelances()
    End Sub

    Private Sub AfficheRelances()
        Dim rsRelances As DataSet
        ' Sorting by date descending puts the most recent reminder on tab 0.
        OuvrirDataSet("select dateh from relances where num_pr=" & FcStr(vgNumPret) & " order by dateh desc", rsRelances)
        If rsRelances.Tables(0).Rows.Count > 0 Then
            ' Clearing first stops tabs from being duplicated when the list is rebuilt after a
            ' dialog returns.
            TabRelances.TabPages.Clear()
            TabRelances.Visible = True
            FraRelance.Visible = True
            Dim i As Integer
            For i = 0 To rsRelances.Tables(0).Rows.Count - 1
                ' The tab text is the formatted date and also serves as the key: FcDate(2, ...)
                ' turns it back into a date to find the matching relances row.
                TabRelances.TabPages.Add(AfficheDate(1, rsRelances.Tables(0).Rows(i)(0)))
            Next
            TabRelances.SelectedIndex = 0
            ' Called explicitly so the fields load even when setting the index raises no change
            ' event.
            Call AfficheRelanceTab()
        Else
            ' With no reminders, both the tab strip and the detail frame are hidden.
            TabRelances.Visible = False
            FraRelance.Visible = False
        End If
        rsRelances.Dispose()
    End Sub

    Private Sub TlbRelances_Click(sender As Object, e As EventArgs) Handles _TlbRelances_Button1.Click, _TlbRelances_Button3.Click, _TlbRelances_Button5.Click, _TlbRelances_Button7.Click
        Dim BtnClick As ToolStripItem = CType(sender, ToolStripItem)
        ' The cases use item positions 0, 2, 4 and 6, the same positions given to InitToolStrip.
        Select Case BtnClick.Owner.Items.IndexOf(BtnClick)
            Case 0  'creer une relance
                ' Creating and answering a reminder both need a user email address. Without one,
                ' only a message is shown.
                If vgEmailUtil <> "" Then
                    ' vgActionPret selects the dialog mode: 0 to create, 1 to view, 2 to answer.
                    vgActionPret = 0
                    ' Set to True beforehand, so the list is refreshed unless the dialog clears
                    ' the flag.
                    RetourValide = True
                    Dim Insertion As New FrmCreaRelance
                    Insertion.ShowDialog()
                    If RetourValide Then AfficheRelances()
                Else
                    Call Obj_Res_AlreTor.Message(367)
                End If
            Case 2  'Consulter la relance
                If TabRelances.TabCount > 0 Then
                    ' This branch does not reset RetourValide, so the refresh below depends on
                    ' whatever value the flag already holds or the dialog sets.
                    vgActionPret = 1
                    Dim Consultation As New FrmCreaRelance
                    Dim rsRelance As DataSet
                    OuvrirDataSet("select etatrel from relances where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, TabRelances.SelectedTab.Text), rsRelance)
                    ' When etatrel is 1, a message is shown and the dialog's answer frame and
                    ' CmdVa0 are disabled before it opens.
                    If rsRelance.Tables(0).Rows(0)(0) = 1 Then
                        Call Obj_Res_AlreTor.Message(365)
                        Consultation.FraReponse.Enabled = False
                        Consultation.CmdVa0.Enabled = False
                    End If
                    rsRelance.Dispose()
                    ' The selected reminder's date reaches the dialog through TxtRel6.
                    Consultation.TxtRel6.Text = TabRelances.SelectedTab.Text
                    Consultation.ShowDialog()
                    If RetourValide Then AfficheRelances()
                Else
                    Beep()
                End If
            Case 4  'répondre à une relance
                If vgEmailUtil <> "" Then
                    If TabRelances.TabCount > 0 Then
                        vgActionPret = 2
                        Dim Reponse As New FrmCreaRelance
                        Reponse.TxtRel6.Text = TabRelances.SelectedTab.Text
                        Reponse.ShowDialog()
                        If RetourValide Then AfficheRelances()
                    Else
                        Beep()
                    End If
                Else
                    Call Obj_Res_AlreTor.Message(367)
                End If
            Case 6
                Me.Close()
        End Select
    End Sub

    Private Sub AfficheRelanceTab()
        ' Any error, for example no row matching the tab's date, jumps to L0 and leaves the fields
        ' as they were.
        On Error GoTo L0
        Dim rsRelance As DataSet
        OuvrirDataSet("select * from relances where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, TabRelances.SelectedTab.Text), rsRelance)
        ' Like prets, relances is read by column position.
        TxtRel1.Text = AfficheStr(rsRelance.Tables(0).Rows(0)(9))
        TxtRel2.Text = AfficheStr(rsRelance.Tables(0).Rows(0)(6))
        TxtRel3.Text = AfficheStr(rsRelance.Tables(0).Rows(0)(8))
        TxtRel5.Text = AfficheStr(rsRelance.Tables(0).Rows(0)(10))
        rsRelance.Dispose()
        Exit Sub
L0:
    End Sub

    Private Sub TabRelances_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabRelances.SelectedIndexChanged
        Call AfficheRelanceTab()
    End Sub
End Class
