''' <summary>
''' Creates or edits one row of the prets table, chosen by the shared flag vgActionPret: 0 inserts a
''' new row numbered by ComposeNum, and any other value loads and updates the row whose num_pr is
''' vgNumPret. The Load handler fills the labels, the project combo and the emprunteurs drop list;
''' CmdVa0_Click then checks the fields and builds the SQL from the text boxes. The chosen borrower
''' travels through the shared vgIdElem, which the drop list's Validated handler and the search and
''' create dialogs all set. RetourValide tells the caller whether the form saved (True) or was
''' closed by CmdVa1 (False).
''' </summary>
Friend Class FrmCreaPret
	Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Filter passed to RemplirObjTextDropList. Load sets it to "where utilisable=1" on create and to
  ''' empty on edit, and cmdCreer_Click reuses it, so the refilled list keeps the same filter after
  ''' a new entry is added.
  ''' </summary>
  Dim strClauseWhere As String

  Private Sub CboProjet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboProjet.SelectedIndexChanged

		' Index 1 acts as a command entry, not a project: it opens FrmDElem with NumDElem = 3,
		' refills the combo from active projets and resets the selection to 0, so the command
		' entry is never kept as a value.
		If CboProjet.SelectedIndex = 1 Then
			NumDElem = 3
			Dim FrmDElem As FrmDElem = New FrmDElem	
			FrmDElem.ShowDialog()
			
			RemplirCbo("projets", "id_projet", "where estactif=1", CboProjet, True, False, True)
			
			CboProjet.SelectedIndex = 0
			
		End If
		
	End Sub
	
  Private Sub CmdEmpr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEmpr.Click

    ' Resets the shared search settings before FrmRechEmpr opens. The returned vgIdElem is copied
    ' into the drop list only when the dialog sets RetourValide.
    SelGrEquip = 0
    vgInutilisableOK = False
    Dim FrmRechEmpr As New FrmRechEmpr
    FrmRechEmpr.PreChargement()
    FrmRechEmpr.ShowDialog()

    If RetourValide Then
      TextDropList_Empr.Text = vgIdElem
    End If

  End Sub

  Private Sub cmdCreer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreer.Click

    Dim FrmCreerEmprunteur As New FrmCreerEmprunteur

    FrmCreerEmprunteur.ShowDialog()
    ' After a successful creation the list is rebuilt first, so the new id exists in it before
    ' vgIdElem is selected. MaxDropDownLstVItems is set again after the refill.
    If ValidDialogue Then

      RemplirObjTextDropList(TextDropList_Empr, LireChaine(317), "emprunteurs", 3, _
                             LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(115), _
                             New Integer() {80, 180, 80}, _
                             "id_empr,des_elem,id_service", strClauseWhere, "id_empr", True, False, False, False)

      TextDropList_Empr.MaxDropDownLstVItems = 12

      TextDropList_Empr.Text = vgIdElem

    End If

  End Sub

  Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
    Dim IdProjet As String

    ' All three dates must parse and a borrower must be chosen. vgIdElem is the value kept by
    ' TextDropList_Empr_Validated, not the raw text of the drop list.
    If IsDate(TxtDate1.Text) = False Or IsDate(TxtDate2.Text) = False Or IsDate(TxtDate3.Text) = False Or vgIdElem = "" Then
      Obj_Res_AlreTor.Message(26, "")
      Exit Sub
    End If

    ' The third date may equal the second but not precede it. For example, a second date of the
    ' 10th and a third of the 9th gets the same message as missing input.
    If CDate(TxtDate3.Text) < CDate(TxtDate2.Text) Then
      Obj_Res_AlreTor.Message(26, "")
      Exit Sub
    End If

    Try

      ' A non-numeric value in TxtMoDop4 is saved as 0 rather than rejected.
      If TesterNumerique_TxtBox(TxtMoDop4) = False Then
        TxtMoDop4.Text = "0"
      End If


      ' Index 0 means no project, so the SQL gets the unquoted literal Null; any other choice is
      ' quoted by FcStr.
      If CboProjet.SelectedIndex = 0 Then
        IdProjet = "Null"
      Else
        IdProjet = FcStr(CboProjet.Text)
      End If

      If vgActionPret = 0 Then

        vgNumPret = TxtMoDop0.Text


        ' The insert follows the column order of prets: number, project, borrower, two text
        ' fields, three dates, the numeric value, then two zeros. Load reads the same positions
        ' (1, 3, 4, 5 to 7, 8) when editing.
        ExecuteSQL("insert into prets values(" & FcStr(vgNumPret) & "," & IdProjet & "," & FcStr(vgIdElem) & "," & _
        FcStr(TxtMoDop3.Text) & "," & FcStr(TxtMoDop5.Text) & "," & _
        FcDate(1, TxtDate1.Text) & "," & FcDate(1, TxtDate2.Text) & "," & FcDate(1, TxtDate3.Text) & "," & _
        FcNum(TxtMoDop4.Text) & ",0,0)")

      Else
        ' num_pr itself is never changed on edit; vgNumPret identifies the row.
        ExecuteSQL("update prets set id_empr=" & FcStr(vgIdElem) & ",id_projet=" & IdProjet & ",objet=" & FcStr(TxtMoDop3.Text) & ",comm=" & FcStr(TxtMoDop5.Text) & _
                   ",dcrea_bs=" & FcDate(1, TxtDate1.Text) & ",ddprdem=" & FcDate(1, TxtDate2.Text) & _
                   ",drprdem=" & FcDate(1, TxtDate3.Text) & ",priorite=" & FcNum(TxtMoDop4.Text) & " where num_pr=" & FcStr(vgNumPret))

        ' The two requested dates are also copied to every lignes_prets row of this num_pr, so
        ' those rows follow the header's dates.
        ExecuteSQL("update lignes_prets set dd_pr_dem=" & FcDate(1, TxtDate2.Text) & ",dr_pr_dem=" & FcDate(1, TxtDate3.Text) & _
                   " where num_pr=" & FcStr(vgNumPret))

      End If

      ' RetourValide is set only after the SQL ran without raising. An exception from any
      ' statement lands in the Catch, and the form stays open.
      RetourValide = True
      Me.Close()

    Catch
      Obj_Res_AlreTor.Message(26, "")
    End Try

  End Sub

  Private Sub FrmCreaBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    Dim DSPret As DataSet


    Obj_Res_AlreTor.InitBouton(CmdVa0, 2, 0, 0)

    Obj_Res_AlreTor.InitBouton(CmdVa1, 3, 0, 0)

    ' The third character of DroitsUtilisateur grants the right to create borrowers; without it
    ' cmdCreer is hidden.
    If Mid(DroitsUtilisateur, 3, 1) = "1" Then
      Obj_Res_AlreTor.InitBouton(cmdCreer, 30, 0, 75)
    Else
      cmdCreer.Visible = False
    End If


    If vgActionPret = 0 Then
      Me.Text = LireChaine(222)
    Else
      Me.Text = LireChaine(223)
    End If

    Me.Text = Me.Text & LireChaine(40) 'applis préti

    lblmodop0.Text = LireChaine(28)
    lblProjet.Text = LireChaine(329)
    lblmodop2.Text = LireChaine(37)
    lblmodop3.Text = LireChaine(291)
    lblmodop4.Text = LireChaine(183)
    lblmodop5.Text = LireChaine(31)
    lblmodop6.Text = LireChaine(41)
    lblmodop7.Text = LireChaine(127)
    lblmodop8.Text = LireChaine(128)


    RemplirCbo("projets", "id_projet", "where estactif=1", CboProjet, True, False, True)

    If vgActionPret = 0 Then

      ' On create, the number comes from ComposeNum, the first two dates default to today, the
      ' value to 0, and only usable borrowers are listed.
      TxtMoDop0.Text = ComposeNum
      TxtDate1.Text = AfficheDate(0, Today)
      TxtDate2.Text = TxtDate1.Text

      TxtMoDop4.Text = "0"

      strClauseWhere = "where utilisable=1"

      RemplirObjTextDropList(TextDropList_Empr, LireChaine(317), "emprunteurs", 3, _
                             LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(115), _
                             New Integer() {80, 180, 80}, _
                             "id_empr,des_elem,id_service", strClauseWhere, "id_empr", True, False, False, False)


    Else

      TxtMoDop0.Text = vgNumPret

      ' Columns are read by position, matching the insert order in CmdVa0_Click. A DBNull project
      ' maps back to index 0, the no-project entry.
      OuvrirDataSet("select * from prets where num_pr=" & FcStr(vgNumPret), DSPret)

      If IsDBNull(DSPret.Tables(0).Rows(0).Item(1)) Then
        CboProjet.SelectedIndex = 0
      Else
        CboProjet.Text = DSPret.Tables(0).Rows(0).Item(1)
      End If

      TxtMoDop3.Text = AfficheStr(DSPret.Tables(0).Rows(0).Item(3))

      TxtMoDop4.Text = AfficheNum(4, DSPret.Tables(0).Rows(0).Item(8))

      TxtMoDop5.Text = AfficheStr(DSPret.Tables(0).Rows(0).Item(4))

      TxtDate1.Text = AfficheDate(0, DSPret.Tables(0).Rows(0).Item(5))
      TxtDate2.Text = AfficheDate(0, DSPret.Tables(0).Rows(0).Item(6))
      TxtDate3.Text = AfficheDate(0, DSPret.Tables(0).Rows(0).Item(7))

      DSPret.Dispose()

      ' With no filter on edit, the current borrower can be shown even if its utilisable flag is
      ' not 1.
      strClauseWhere = ""

      RemplirObjTextDropList(TextDropList_Empr, LireChaine(317), "emprunteurs", 3, _
                             LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(115), _
                             New Integer() {80, 180, 80}, _
                             "id_empr,des_elem,id_service", strClauseWhere, "id_empr", True, False, False, False)

      ' The borrower can be changed only while BSSansSortie finds no positive etat sum. The search
      ' and create buttons follow the same state.
      TextDropList_Empr.Enabled = BSSansSortie()

      CmdEmpr.Visible = TextDropList_Empr.Enabled

      cmdCreer.Visible = CmdEmpr.Visible

    End If

    TextDropList_Empr.MaxDropDownLstVItems = 12

    ' A preset vgIdElem from the shared state preselects the borrower.
    If vgIdElem <> "" Then
      TextDropList_Empr.Text = vgIdElem
    End If

  End Sub

  ''' <summary>
  ''' Returns True unless the sum of etat over this num_pr's lignes_prets is positive. No lines
  ''' gives a NULL sum and so True. For example, etat values 0, 0, 1 sum to 1 and return False.
  ''' </summary>
  Private Function BSSansSortie() As Boolean

    Dim DSLignes As DataSet

    BSSansSortie = True

    OuvrirDataSet("select sum(etat) from lignes_prets where num_pr=" & FcStr(vgNumPret), DSLignes)

    If DSLignes.Tables(0).Rows.Count > 0 Then
      If Not IsDBNull(DSLignes.Tables(0).Rows(0).Item(0)) Then
        If DSLignes.Tables(0).Rows(0).Item(0) > 0 Then
          BSSansSortie = False
        End If
      End If
    End If

    DSLignes.Dispose()

  End Function

  ''' <summary>
  ''' All three date boxes share these handlers. The shared helpers receive the sender so they know
  ''' which box fired.
  ''' </summary>
  Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate3.TextChanged, _
                                                                                                                  TxtDate2.TextChanged, _
                                                                                                                  TxtDate1.TextChanged

    ChangeChampDate(eventSender)

  End Sub

  Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate3.DoubleClick, _
                                                                                                                   TxtDate2.DoubleClick, _
                                                                                                                   TxtDate1.DoubleClick


    DoubleClicChampDate(eventSender)

  End Sub

  Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate3.Leave, _
                                                                                                              TxtDate2.Leave, _
                                                                                                              TxtDate1.Leave

    QuitteChampDate(eventSender)


  End Sub

  Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click

    ' Cancel: a False RetourValide tells the caller nothing was saved.
    RetourValide = False

    Me.Close()

  End Sub

  Private Sub TextDropList_Empr_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TextDropList_Empr.Validated
    ' SelectedIndex 0 is treated as no choice, so vgIdElem is cleared and CmdVa0_Click will refuse
    ' to save.
    If TextDropList_Empr.SelectedIndex > 0 Then
      vgIdElem = TextDropList_Empr.Text
    Else
      vgIdElem = ""
    End If

  End Sub

  Private Sub TextDropList_Empr_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextDropList_Empr.TextChanged
    Dim ds_temp As DataSet
    ' f_image is passed to PictureBox.Load as a path or URL. A null value, or any failure in the
    ' query or the load, hides the picture instead of raising.
    If TextDropList_Empr.SelectedIndex > 0 Then
      Try
        OuvrirDataSet("select f_image from emprunteurs where id_empr=" & FcStr(TextDropList_Empr.Text), ds_temp)
        If Not IsDBNull(ds_temp.Tables(0).Rows(0).Item(0)) Then
          ImgEmpr.Load(ds_temp.Tables(0).Rows(0).Item(0))
          ImgEmpr.Visible = True
        Else
          ImgEmpr.Visible = False
        End If
      Catch
        ImgEmpr.Visible = False
      End Try
      ds_temp.Dispose()
    Else
      ImgEmpr.Visible = False
    End If

  End Sub
End Class
