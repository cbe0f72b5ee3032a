' Manages the borrowers table: it lists each borrower in the C1FGDesti grid, shows the selected
' one's fields in the right-hand frame and lists that borrower's loans in C1FGPrets. oDataSetEquip
' caches the whole table; the grid, AfficheSelection and the save path all read from it, and
' Lectureelements replaces it after every change. A toolbar click on add or modify unlocks the
' frame and records the button index in NumActionEnCours. CmdVA0 then saves, choosing update or
' insert from that index, while CmdVA1 cancels. Both end in FinVA, which returns the form to
' browse mode.
Option Strict Off
Option Explicit On
Imports System.IO
Friend Class FrmEmprunteurs
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds every emprunteurs row ordered by id_empr, as loaded by Lectureelements;
	''' AfficheSelection looks rows up here by id.
	''' </summary>
	Dim oDataSetEquip As DataSet
	''' <summary>
	''' Dataset row currently shown in the detail frame.
	''' </summary>
	Dim vRowDataset As DataRow
	''' <summary>
	''' Set True when add or modify starts and False again in FinVA.
	''' </summary>
	Dim ActionEnCours As Boolean
	''' <summary>
	''' Toolbar index of the last handled button; CmdVA0 treats 2 as modification and any other
	''' value as insertion. CmdVA0 is only visible after button 0 or 2.
	''' </summary>
	Dim NumActionEnCours As Short

	''' <summary>
	''' Style applied to grid rows whose column 4 (utilisable) is not 1; it is built once in the
	''' Load handler.
	''' </summary>
	Dim inutileStyle As C1.Win.C1FlexGrid.CellStyle
	
	''' <summary>
	''' Rebuilds the grid from a fresh dataset: grid row NumL always equals dataset index i + 1
	''' because row 0 is the header, so three borrowers give Rows.Count = 4.
	''' </summary>
	Private Sub AfficheEmprunteurs()
		Dim i As Integer
		Dim NumL As Integer
		Dim cr As C1.Win.C1FlexGrid.CellRange


		Cursor = System.Windows.Forms.Cursors.WaitCursor

		Lectureelements()

        ' Keeps only the fixed header row before refilling.
        C1FGDesti.Rows.Count = 1


		NumL = 1

		For i = 0 To oDataSetEquip.Tables(0).Rows.Count - 1
            ' Grid columns are id (dataset column 0), dataset column 2, then dataset column 1 (the
            ' service), the same layout CmdVA0 writes back.
            C1FGDesti.AddItem(oDataSetEquip.Tables(0).Rows.Item(i).Item(0) & vbTab & oDataSetEquip.Tables(0).Rows.Item(i).Item(2) & vbTab &
                              oDataSetEquip.Tables(0).Rows.Item(i).Item(1))
			If oDataSetEquip.Tables(0).Rows.Item(i).Item(4) <> 1 Then
                cr = C1FGDesti.GetCellRange(NumL, 0, NumL, 2)
				cr.Style = inutileStyle
			End If
			NumL = NumL + 1
		Next 
		C1FGDesti.AutoSizeCols()


        ' With no borrowers, toolbar items 2, 4, 6 and 8 and the grid are disabled and the detail
        ' fields are blanked; otherwise they are re-enabled.
        If C1FGDesti.Rows.Count = 1 Then
            For i = 2 To 8 Step 2
                TlbMenuElements.Items(i).Enabled = False
            Next
            C1FGDesti.Enabled = False
            EffacerTout()
        Else
            For i = 2 To 8 Step 2
                TlbMenuElements.Items(i).Enabled = True
            Next
            C1FGDesti.Enabled = True
        End If

        Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Disposes the previous dataset before reopening it, so callers must not keep references to
	''' its rows across this call.
	''' </summary>
	Private Sub Lectureelements()

		If Not IsNothing(oDataSetEquip) Then
			oDataSetEquip.Dispose()
		End If

        OuvrirDataSet("select * from emprunteurs order by id_empr", oDataSetEquip)
        
	End Sub
	
	Private Sub FrmElements_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load 'S'effectue au chargement de la feuille


        Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)


        C1FGDesti.Cols(0).Caption = LireChaine(28)
        C1FGDesti.Cols(1).Caption = LireChaine(29)
        C1FGDesti.Cols(2).Caption = LireChaine(115)
        Init_C1FG(C1FGDesti, 2)

        ' Takes the grid style at enum position 20, renames it and recolours it for unusable
        ' borrowers.
        inutileStyle = C1FGDesti.Styles.Item(CType(20, C1.Win.C1FlexGrid.CellStyleEnum))
        inutileStyle.Name = "inutileStyle"
        inutileStyle.ForeColor = Color.Tomato
        inutileStyle.BackColor = Color.LightYellow
        inutileStyle.Font = New Font(C1FGDesti.Font, FontStyle.Italic)


        LblO.Text = LireChaine(28)
        Lbl1.Text = LireChaine(29)
        Lbl2.Text = LireChaine(115)
        Lbl3.Text = LireChaine(31)
        Lbl4.Text = LireChaine(38)
        Lbl5.Text = LireChaine(95)
        Lbl6.Text = LireChaine(96)
        Lbl7.Text = LireChaine(97)
        Lbl8.Text = LireChaine(312)
        Lbl9.Text = LireChaine(303)


        ChkUtilisable.Text = LireChaine(77)
        ChkIntExt.Text = LireChaine(130)
        LblPrets.Text = LireChaine(206)

        Text = LireChaine(69)

        ' Configures the six toolbar buttons at item indexes 0 to 10 in steps of 2; the click
        ' handler dispatches on these same indexes.
        Obj_Res_AlreTor.InitToolStrip(TlbMenuElements, 6,
                                    New Short() {0, 2, 4, 6, 8, 10},
                                    New Short() {30, 22, 23, 77, 26, 27},
                                    New Short() {75, 17, 18, 347, 21, 22})
        C1FGPrets.Cols(0).Caption = LireChaine(40)
        C1FGPrets.Cols(1).Caption = LireChaine(33)
        C1FGPrets.Cols(2).Caption = LireChaine(291)
        Init_C1FG(C1FGPrets, 1)


        'Services
        RemplirCbo("services", "id_service", "", CboService, True, False, True)

		
		' Fills the grid; if rows exist the first one is selected and displayed, otherwise
		' AfficheEmprunteurs has already cleared the fields.
		AfficheEmprunteurs()


        If oDataSetEquip.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Row = 1
            AfficheSelection()
        End If

		' Spanning the whole screen width raises Resize, which lays out the grid and frame.
		Me.Left = 0
		Me.Width = Screen.PrimaryScreen.Bounds.Width
    End Sub
    ''' <summary>
    ''' Fills the loans grid for the id currently in TxtEmpr0, newest first by dcrea_bs, with
    ''' drawing suspended during the refill.
    ''' </summary>
    Private Sub AffichePrets()
        Dim rsPrets As DataSet
        Dim i As Integer
        Dim Etat As String

        C1FGPrets.Redraw = False
        C1FGPrets.Rows.Count = 1
        OuvrirDataSet("select num_pr,etat,objet from prets where id_empr=" & FcStr(TxtEmpr0.Text) & " order by dcrea_bs desc", rsPrets)

        If rsPrets.Tables(0).Rows.Count > 0 Then
            For i = 0 To rsPrets.Tables(0).Rows.Count - 1
                ' Maps etat 0 to 3 to display strings; any other value leaves Etat as it was for
                ' the previous row.
                Select Case rsPrets.Tables(0).Rows(i).Item(1)
                    Case 0
                        Etat = LireChaine(42)
                    Case 1
                        Etat = LireChaine(159)
                    Case 2
                        Etat = LireChaine(175)
                    Case 3
                        Etat = LireChaine(173)
                End Select
                C1FGPrets.AddItem(rsPrets.Tables(0).Rows(i).Item(0) & vbTab & Etat & vbTab & rsPrets.Tables(0).Rows(i).Item(2))
            Next
            C1FGPrets.AutoSizeCols()
        End If
        rsPrets.Dispose()
        C1FGPrets.Redraw = True
    End Sub

    ''' <summary>
    ''' Resets the frame for a new entry; combo index 0 is the "no service" choice, which CmdVA0
    ''' saves as Null.
    ''' </summary>
    Private Sub EffacerTout()

		TxtEmpr0.Text = ""
		TxtEmpr1.Text = ""
        CboService.SelectedIndex = 0
		TxtEmpr3.Text = ""
		TxtEmpr4.Text = ""
		TxtEmpr5.Text = ""
		TxtEmpr6.Text = ""
		TxtEmpr7.Text = ""
		TxtEmpr8.Text = ""
        TxtEmpr9.Text = ""
		ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
		ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked
	End Sub
	
	''' <summary>
	''' Grid fills the height below its top edge and, when the form is wide enough, all width left
	''' of the frame; example: client width 1200, grid left 0, frame width 400 gives grid width 798,
	''' frame left 800, CmdVA0 at 850 and CmdVA1 at 950.
	''' </summary>
	Private Sub FrmElements_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Any sizing error is skipped so the handler never raises.
		On Error Resume Next
		
		C1FGDesti.Height = ClientSize.Height - C1FGDesti.Top

        If ClientSize.Width < FraElements0.Width Then
            C1FGDesti.Width = 305
        Else
            C1FGDesti.Width = ClientSize.Width - C1FGDesti.Left - FraElements0.Width - 2
        End If


        FraElements0.Left = C1FGDesti.Left + C1FGDesti.Width + 2
		CmdVA0.Left = FraElements0.Left + CShort(FraElements0.Width / 4) - 50
        CmdVA1.Left = CmdVA0.Left + 100
	
	End Sub
	
	Private Sub FrmElements_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		oDataSetEquip.Dispose()
	End Sub
	
	Private Sub TlbMenuelements_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMenuElements_Button1.Click, _TlbMenuElements_Button5.Click, _TlbMenuElements_Button7.Click, _TlbMenuElements_Button13.Click, _TlbMenuElements_Button15.Click, _TlbMenuElements_Button17.Click, _TlbMenuElements_Button2.Click, _TlbMenuElements_Button6.Click, _TlbMenuElements_Button8.Click, _TlbMenuElements_Button14.Click
		' Dispatch uses the item's position in the toolbar, so the names in the Handles list do
		' not matter.
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 10
				Me.Close()
            Case Else

                ' Before any action, reloads the frame if it shows a borrower other than the
                ' selected grid row.
                If C1FGDesti.Row > 0 Then
                    If TxtEmpr0.Text <> C1FGDesti.Item(C1FGDesti.Row, 0) Then AfficheSelection()
                End If

                Select Case Button.Owner.Items.IndexOf(Button)
                    Case 0, 2 'Ajout ou modification

                        ActionEnCours = True
                        ' Add (index 0) starts from blank fields; modify (index 2) keeps the
                        ' current values for editing.
                        If Button.Owner.Items.IndexOf(Button) = 0 Then EffacerTout()
                        TlbMenuElements.Enabled = False
                        C1FGDesti.Enabled = False
                        FraElements0.Enabled = True
                        CmdVA0.Visible = True
                        CmdVA1.Visible = True
                        TxtEmpr0.Focus()

                    Case 4 'Suppression
                        ' On confirmation, deletes the row; if the delete fails, a message is
                        ' shown and NumActionEnCours is left unchanged.
                        If Obj_Res_AlreTor.Dialogue(23, 24, "", "", "", "") Then
                            Try
                                ExecuteSQL("delete from emprunteurs where id_empr=" & FcStr(TxtEmpr0.Text))
                            Catch
                                Obj_Res_AlreTor.Message(25, "")
                                Exit Sub
                            End Try
                            ' Selects the row above the deleted one, or the new first row;
                            ' deleting row 3 of 5 selects row 2. If the grid is empty, a full
                            ' reload disables the toolbar items.
                            Dim i As Short = C1FGDesti.Row
                            C1FGDesti.RemoveItem(i)
                            If C1FGDesti.Rows.Count > 1 Then
                                If i > 1 Then i = i - 1
                                C1FGDesti.Row = i
                                AfficheSelection()
                            Else
                                AfficheEmprunteurs()
                            End If
                        End If

                    Case 6

                        ' The barcode form is shown only if RetourValide is True after
                        ' Prechargement; otherwise it is closed unseen.
                        Dim fr As New FrmCBarres
                        fr.iNatureDesCB = 1
                        fr.Prechargement()

                        If RetourValide Then
                            fr.ShowDialog()
                        Else
                            fr.Close()
                        End If

                    Case 8
                        ObjImpression.IdFonction = 4
                        ' Restricts the printout to the borrower whose id is in TxtEmpr0.
                        ObjImpression.ParamCourt = "({emprunteurs.id_empr}=""" & TxtEmpr0.Text & """)"
                        ObjImpression.ParamLong = ""
                        ObjImpression.Titre = LireChaine(269)
                        ObjImpression.Imprime()
                End Select
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
		End Select
	End Sub
	
	Private Sub C1FGDesti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGDesti.Click

        AfficheSelection()
    End Sub

    Private Sub C1FGDesti_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGDesti.DoubleClick
        If C1FGDesti.Row > 0 Then
            ' Runs the toolbar handler as if _TlbMenuElements_Button5 were clicked.
            _TlbMenuElements_Button5.PerformClick()
        End If
	End Sub

    Private Sub C1FGDesti_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGDesti.KeyUp
        ' Refreshes the frame after keyboard moves in the grid.
        AfficheSelection()
    End Sub

    Private Sub C1FGDesti_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGDesti.MouseDown
        ' Right-click stores the borrower id, the grid and the form title in the globals used by
        ' the shared equipment menu, then attaches that menu to the form.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGDesti.Row > 0 Then
            vgIdElem_Info = C1FGDesti.Item(C1FGDesti.Row, 0)
            vgC1FGPrGrid = C1FGDesti
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuEquipement
        End If
    End Sub

    ''' <summary>
    ''' Looks the selected id up in the cached dataset; when Select finds no match, indexing (0)
    ''' raises and the first dataset row is shown instead.
    ''' </summary>
    Private Sub AfficheSelection()
        If C1FGDesti.Row > 0 Then
            vgIdElem = C1FGDesti.Item(C1FGDesti.Row, 0)
            Try
                vRowDataset = oDataSetEquip.Tables(0).Select("id_empr=" & FcStr(vgIdElem))(0)
            Catch
                vRowDataset = oDataSetEquip.Tables(0).Rows(0)
            End Try
            TxtEmpr0.Text = vRowDataset(0)
            TxtEmpr1.Text = AfficheStr(vRowDataset(2))
            TxtEmpr3.Text = AfficheStr(vRowDataset(3))
            TxtEmpr4.Text = AfficheStr(vRowDataset(5))
            TxtEmpr5.Text = AfficheStr(vRowDataset(7))
            TxtEmpr6.Text = AfficheStr(vRowDataset(8))
            TxtEmpr7.Text = AfficheStr(vRowDataset(9))
            TxtEmpr8.Text = AfficheStr(vRowDataset(12))
            TxtEmpr9.Text = AfficheStr(vRowDataset(6))

            ' A DBNull service falls back to the "no service" entry at index 0.
            If Not IsDBNull(vRowDataset(1)) Then
                CboService.Text = vRowDataset(1)
            Else
                CboService.SelectedIndex = 0
            End If


            If vRowDataset(4) = 1 Then
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' int_ext 0 is shown as checked, matching CmdVA0, which stores 0 when ChkIntExt is
            ' checked.
            If vRowDataset(11) = 0 Then
                ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkIntExt.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            AffichePrets()

        End If
    End Sub
	
	''' <summary>
	''' Returns to browse mode; re-clicking the grid reloads the frame from the dataset, discarding
	''' any unsaved edits when called from cancel.
	''' </summary>
	Private Sub FinVA()
		If oDataSetEquip.Tables(0).Rows.Count <> 0 Then
			C1FGDesti.Enabled = True
			C1FGDesti_Click(C1FGDesti, New System.EventArgs())
		End If
		ActionEnCours = False
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		FraElements0.Enabled = False
		TlbMenuElements.Enabled = True
    End Sub
	
	Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
		FinVA()
	End Sub
	
	''' <summary>
	''' Saves the frame. Errors outside the transaction go to L1, which shows a message and reloads
	''' the dataset but does not call FinVA, so the form stays in edit mode.
	''' </summary>
	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        On Error GoTo L1
        Dim ValeurIdService As String
        Dim iUtilisable As Short
        Dim NumLigne As Short

        ' The dataset is released here and rebuilt by Lectureelements on every exit path.
        oDataSetEquip.Dispose()

		' The id is trimmed and upper-cased before it is used in SQL and in the grid.
		TxtEmpr0.Text = Trim(UCase(TxtEmpr0.Text))
		TxtEmpr4.Text = Trim(TxtEmpr4.Text)
		TxtEmpr7.Text = Trim(TxtEmpr7.Text)

        Dim vIdEmpr As String = FcStr(TxtEmpr0.Text)
        If CboService.SelectedIndex = 0 Then
            ValeurIdService = "Null"
        Else
            ValeurIdService = FcStr(CboService.Text)
        End If

        'Utilisable
		If ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked Then
            iUtilisable = 1
        Else
            iUtilisable = 0
        End If

        'Interne ou externe
        Dim iIntExt As Short
		If ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked Then
            iIntExt = 0
        Else
            iIntExt = 1
        End If

        If NumActionEnCours = 2 Then

            ' The old id comes from the grid row, because the edited TxtEmpr0 may hold a new id.
            Dim idEmpr As String = FcStr(C1FGDesti.Item(C1FGDesti.Row, 0))

            ' Both updates share one transaction; any error between the two On Error statements
            ' jumps to L0 and rolls back, so a renamed borrower and its mvts_pieces rows stay
            ' consistent.
            vgTransaction = vgConnexion.BeginTransaction

            On Error GoTo L0

            ExecuteSQL("update emprunteurs set id_empr=" & vIdEmpr & ",id_service=" & ValeurIdService & ",ref_compta=" & FcStr(TxtEmpr4.Text) & ",des_elem=" & FcStr(TxtEmpr1.Text) & ",comm=" & FcStr(TxtEmpr3.Text) & ",utilisable=" & iUtilisable & ",numtel=" & FcStr(TxtEmpr5.Text) & ",numport=" & FcStr(TxtEmpr6.Text) & ",email=" & FcStr(TxtEmpr7.Text) & ",f_image=" & FcStr(TxtEmpr9.Text) & ",nom_resp=" & FcStr(TxtEmpr8.Text) & ",int_ext=" & iIntExt & " where id_empr=" & idEmpr)

            ' Carries an id change over to mvts_pieces rows that pointed at the old id.
            ExecuteSQL("update mvts_pieces set element=" & vIdEmpr & " where element=" & idEmpr)

            vgTransaction.Commit()

            On Error GoTo L1

            vgIdElem = TxtEmpr0.Text
            C1FGDesti.Item(C1FGDesti.Row, 0) = vgIdElem
            
            C1FGDesti.Item(C1FGDesti.Row, 1) = TxtEmpr1.Text
            

		Else
            ' Values follow the table's column order as read in AfficheSelection: id, service,
            ' description, comment, utilisable, ref_compta, image, phone, mobile, email, column 10
            ' set to 0, int_ext, then nom_resp.
            ExecuteSQL("insert into emprunteurs values(" & vIdEmpr & "," & ValeurIdService & "," & FcStr(TxtEmpr1.Text) & "," & FcStr(TxtEmpr3.Text) & "," & iUtilisable & "," & FcStr(TxtEmpr4.Text) & "," & FcStr(TxtEmpr9.Text) & "," & FcStr(TxtEmpr5.Text) & "," & FcStr(TxtEmpr6.Text) & "," & FcStr(TxtEmpr7.Text) & ",0," & iIntExt & "," & FcStr(TxtEmpr8.Text) & ")")

            ' The first borrower becomes row 1 and re-enables the toolbar items that
            ' AfficheEmprunteurs disabled for an empty list.
            If C1FGDesti.Rows.Count = 1 Then
                C1FGDesti.AddItem(TxtEmpr0.Text & vbTab & TxtEmpr1.Text)
                For NumLigne = 2 To 8 Step 2
                    TlbMenuElements.Items(NumLigne).Enabled = True
                Next
                C1FGDesti.Row = 1
            Else
                ' Other borrowers are inserted at the selected position, and the selection then
                ' moves up one row.
                C1FGDesti.AddItem(TxtEmpr0.Text & vbTab & TxtEmpr1.Text, C1FGDesti.Row)
                C1FGDesti.Row = C1FGDesti.Row - 1
            End If
            vgIdElem = TxtEmpr0.Text
		End If
        ' Grid column 2 shows the service, blank for the "no service" choice.
        If CboService.SelectedIndex = 0 Then
            C1FGDesti.Item(C1FGDesti.Row, 2) = ""
        Else
            C1FGDesti.Item(C1FGDesti.Row, 2) = CboService.Text
        End If

        Lectureelements()

		' Restyles the saved row from the usable flag, since the grid is not rebuilt after saving.
		Dim crgActivite As C1.Win.C1FlexGrid.CellRange = C1FGDesti.GetCellRange(C1FGDesti.Row, 0, C1FGDesti.Row, 2)
		If iUtilisable = 0 Then
			crgActivite.Style = inutileStyle
		Else
			crgActivite.Style = C1FGDesti.Styles.Item(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
        End If
        If oDataSetEquip.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Enabled = True
            C1FGDesti_Click(C1FGDesti, New System.EventArgs())
        End If
        FinVA()

        Exit Sub

L0:
        ' Rolls back both updates before showing the error and reloading.
        vgTransaction.Rollback()
        
        Obj_Res_AlreTor.Message(26, "")
        Lectureelements()
        Exit Sub
L1:
        
        Obj_Res_AlreTor.Message(26, "")
        Lectureelements()
	End Sub
	
	Private Sub C1FGPrets_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPrets.MouseDown
		' Right-click on a loan stores its number, the grid and the title for the shared loan
		' menu.
		If e.Button = Windows.Forms.MouseButtons.Right And C1FGPrets.Row > 0 Then
			vgPret_Info = C1FGPrets.Item(C1FGPrets.Row, 0)
			vgC1FGPrGrid = C1FGPrets
			vgTitrePrGrid = Me.Text
			Me.ContextMenuStrip = vgMenuPret
		End If
	End Sub

    Private Sub CboService_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboService.SelectedIndexChanged

        ' Index 1 opens the services editor; afterwards the combo is refilled and reset to index
        ' 0, which raises this event again harmlessly.
        If CboService.SelectedIndex = 1 Then
            NumDElem = 1
            Dim frmD As New FrmDElem
            frmD.ShowDialog()
            RemplirCbo("services", "id_service", "", CboService, True, False, True)
            CboService.SelectedIndex = 0

        End If
    End Sub

    Private Sub CmdFicEq0_Click(sender As Object, e As EventArgs) Handles CmdFicEq0.Click

        ' The dialog starts from the current image path, and TxtEmpr9 takes the dialog's FileName
        ' whichever button closes it.
        ComDImageOpen.FileName = TxtEmpr9.Text
        ComDImageOpen.Title = LireChaine(58)
        ComDImageOpen.Filter = LireChaine(59)
        ComDImageOpen.FilterIndex = 1

        Try

            ComDImageOpen.ShowDialog()

            TxtEmpr9.Text = ComDImageOpen.FileName

        Catch

        End Try

        ' The file dialog can change the process's current directory, so the application directory
        ' is restored.
        Directory.SetCurrentDirectory(RepertoireApplication)

    End Sub

End Class
