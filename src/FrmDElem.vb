' Edits one of four lookup tables (etats, services, fpieces or projets), chosen by NumDElem, which
' is read here but never set. Load sets the captions and shows the matching frame, then LectureDE
' fills oDataSetDElem and lists each row's key in LstDElem. Picking a list item finds its row in
' iLigneEnCours, and AfficheDonnee copies that row into the frame. Toolbar add or edit locks the
' list and toolbar and shows CmdVA0 and CmdVA1. CmdVA0 saves through ExecuteSQL and reloads, while
' CmdVA1 cancels by redisplaying the current row.
Option Strict Off
Option Explicit On
Friend Class FrmDElem

	''' <summary>
	''' Holds the rows from the last LectureDE call and is replaced on each reload.
	''' </summary>
	Dim oDataSetDElem As DataSet
	''' <summary>
	''' Index of the displayed row in oDataSetDElem.Tables(0).
	''' </summary>
	Dim iLigneEnCours As Integer
	''' <summary>
	''' Toolbar index of the pending action: 0 means insert, 2 means update.
	''' </summary>
	Dim NumActionEnCours As Short
	''' <summary>
	''' Key of the row as it was before editing, used in the update's where clause; after a save it
	''' holds the new key so the list can reselect it.
	''' </summary>
	Dim ValCle As String

	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		' Any failure jumps to erreur, which only shows message 26; the unlocking steps after the
		' Select are skipped, so the form stays in edit mode.
		On Error GoTo erreur
		
		Select Case NumDElem
				
			Case 0
				' The key is trimmed and uppercased in the box itself before saving, so " ab " is
				' stored as "AB" and ValCle later matches the stored value.
				TxtDElem48.Text = UCase(Trim(TxtDElem48.Text))
				Dim utiliser As Short
				
				' Only Checked stores 1; Unchecked and Indeterminate both store 0.
				If chkUtilisable.CheckState = CheckState.Checked Then
					utiliser = 1
				Else
					utiliser = 0
				End If
				
				' Any value other than 0 updates the row found by the old key, so the key itself
				' can be renamed.
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into etats values(" & FcStr(TxtDElem48.Text) & "," & FcStr(TxtDElem47.Text) & "," & utiliser & _
						")")
				Else
					ExecuteSQL("update etats set id_etat=" & FcStr(TxtDElem48.Text) & ",des_etat=" & FcStr(TxtDElem47.Text) & ",pretable=" & utiliser & " where id_etat=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem48.Text
				
			Case 1
				TxtDElem49.Text = UCase(Trim(TxtDElem49.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into services values(" & FcStr(TxtDElem49.Text) & "," & FcStr(TxtDElem50.Text) & "," & FcStr(TxtDElem51.Text) & _
						")")
				Else
					ExecuteSQL("update services set id_service=" & FcStr(TxtDElem49.Text) & ",lib_service=" & FcStr(TxtDElem50.Text) & ",emailserv=" & FcStr(TxtDElem51.Text) & " where id_service=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem49.Text
				
			Case 2
				TxtDElem3.Text = UCase(Trim(TxtDElem3.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into fpieces values(" & FcStr(TxtDElem3.Text) & "," & FcStr(TxtDElem4.Text) & ")")
				Else
					ExecuteSQL("update fpieces set id_fp=" & FcStr(TxtDElem3.Text) & ",lib_fp=" & FcStr(TxtDElem4.Text) & " where id_fp=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem3.Text
				
			Case 3
				TxtDElem5.Text = UCase(Trim(TxtDElem5.Text))
				' estactif follows the same rule as pretable above.
				Dim utiliser As Short
				If ChkActif.CheckState = CheckState.Checked Then
					utiliser = 1
				Else
					utiliser = 0
				End If
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into projets values(" & FcStr(TxtDElem5.Text) & "," & FcStr(TxtDElem6.Text) & "," & utiliser & ")")
				Else
					ExecuteSQL("update projets set id_projet=" & FcStr(TxtDElem5.Text) & ",lib_projet=" & FcStr(TxtDElem6.Text) & ",estactif=" & utiliser & " where id_projet=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem5.Text
		End Select
		' The list is enabled before reloading; LectureDE disables it again if the table comes
		' back empty.
		LstDElem.Enabled = True
		LectureDE()
		' Reselecting the saved key raises SelectedIndexChanged, which displays the saved row
		' instead of the first one.
		LstDElem.SelectedItem = ValCle
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		
		Select Case NumDElem
			Case 0 : FraDelem0.Enabled = False
			Case 1 : FraDelem1.Enabled = False
			Case 2 : FraDelem2.Enabled = False
			Case 3 : FraDelem3.Enabled = False
		End Select
		TlbDElem.Enabled = True
		Exit Sub
erreur: 
		Obj_Res_AlreTor.Message(26, "")
	End Sub


	Private Sub FrmDElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'=== Initialise les bitmaps des boutons ===
		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
		
		'=== Remplit la barre d'outils ===
		Obj_Res_AlreTor.InitToolStrip(TlbDElem, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})
		
		' Only the frame for NumDElem becomes visible; every caption comes from LireChaine by
		' number.
		Select Case NumDElem
			Case 0 'Etats
				Me.Text = LireChaine(316)
				FraDelem0.Visible = True
				LblDElem50.Text = LireChaine(28)
				LblDElem49.Text = LireChaine(29)
				chkUtilisable.Text = LireChaine(146)
			Case 1 'Service
				Me.Text = LireChaine(84)
				FraDelem1.Visible = True
				LblDElem51.Text = LireChaine(28)
				LblDElem52.Text = LireChaine(29)
				LblDElem53.Text = LireChaine(97)
			Case 2 'Fournitures ou pièces
				Me.Text = LireChaine(315)
				FraDelem2.Visible = True
				LblDElem3.Text = LireChaine(28)
				LblDElem4.Text = LireChaine(29)
			Case 3 'Projets
				
				Me.Text = LireChaine(330)
				FraDelem3.Visible = True
				LblDElem5.Text = LireChaine(28)
				LblDElem6.Text = LireChaine(29)
				ChkActif.Text = LireChaine(334)
		End Select
		
		LectureDE()
	End Sub

	Private Sub LectureDE()
		Dim SQLD As String
		Select Case NumDElem
			Case 0
				SQLD = "select * from etats order by id_etat"
			Case 1
				SQLD = "select * from services order by id_service"
			Case 2
				SQLD = "select * from fpieces order by id_fp"
			Case 3
				SQLD = "select * from projets order by id_projet"
		End Select
		
		' The previous dataset is disposed before OuvrirDataSet is given the variable to fill.
		If Not IsNothing(oDataSetDElem) Then
			oDataSetDElem.Dispose()
		End If
		
		LstDElem.Items.Clear()
		OuvrirDataSet(SQLD, oDataSetDElem)
		
		Dim i As Integer
		
		' Only column 0, the key, goes into the list; the query's order by makes the list sorted
		' by key.
		For i = 0 To oDataSetDElem.Tables(0).Rows.Count - 1
			LstDElem.Items.Add(oDataSetDElem.Tables(0).Rows(i).Item(0))
		Next 
		
		' Selecting index 0 raises SelectedIndexChanged, so the first row is shown. Edit (2) and
		' delete (4) are enabled only when rows exist.
		If LstDElem.Items.Count > 0 Then
			LstDElem.SelectedIndex = 0
			TlbDElem.Items(2).Enabled = True
			TlbDElem.Items(4).Enabled = True
		Else
			' With no rows, the fields are cleared and the list is disabled so no selection can be
			' made.
			EffaceEcran()
			LstDElem.Enabled = False
			TlbDElem.Items(2).Enabled = False
			TlbDElem.Items(4).Enabled = False
		End If
	End Sub

	Private Sub EffaceEcran()
		
		Select Case NumDElem
			Case 0
				TxtDElem48.Text = ""
				TxtDElem47.Text = ""
				' A new etats row defaults to usable. ChkActif is not reset here, so a new projet
				' keeps the last displayed state.
				chkUtilisable.CheckState = CheckState.Checked
			Case 1
				TxtDElem49.Text = ""
				TxtDElem50.Text = ""
				TxtDElem51.Text = ""
			Case 2
				TxtDElem3.Text = ""
				TxtDElem4.Text = ""
			Case 3
				TxtDElem5.Text = ""
				TxtDElem6.Text = ""
		End Select
	End Sub

	Private Sub AfficheDonnee()
		Select Case NumDElem
			Case 0
				' The key is assigned directly, while the other text columns pass through
				' AfficheStr.
				TxtDElem48.Text = oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
				TxtDElem47.Text = AfficheStr(oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
				' Any nonzero stored value shows as checked.
				If oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(2) = 0 Then
					chkUtilisable.CheckState = CheckState.Unchecked
				Else
					chkUtilisable.CheckState = CheckState.Checked
				End If
			Case 1
				TxtDElem49.Text = oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
				TxtDElem50.Text = AfficheStr(oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
				TxtDElem51.Text = AfficheStr(oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(2))
				
			Case 2
				TxtDElem3.Text = oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
				TxtDElem4.Text = AfficheStr(oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
				
			Case 3
				TxtDElem5.Text = oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
				TxtDElem6.Text = AfficheStr(oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
				If oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(2) = 0 Then
					ChkActif.CheckState = CheckState.Unchecked
				Else
					ChkActif.CheckState = CheckState.Checked
				End If
		End Select
	End Sub

	Private Sub LstDElem_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstDElem.SelectedIndexChanged
		
		Dim Trouve As Boolean
		Trouve = False
		
		Try
			iLigneEnCours = 0
			' A linear search compares column 0 with the selected item. If nothing matches, for
			' example 3 rows and no hit, the index ends at 3, Rows(3) throws, and message 375 is
			' shown.
			While (iLigneEnCours <> oDataSetDElem.Tables(0).Rows.Count) And Not Trouve
				If oDataSetDElem.Tables(0).Rows(iLigneEnCours).Item(0) = LstDElem.SelectedItem Then
					Trouve = True
				Else
					iLigneEnCours = iLigneEnCours + 1
				End If
			End While
			AfficheDonnee()
		Catch excep As Exception
			Obj_Res_AlreTor.Message(375, excep.Message)
		End Try
	End Sub

	Private Sub TlbDElem_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDElem_Button1.Click, _TlbDElem_Button3.Click, _TlbDElem_Button5.Click, _TlbDElem_Button9.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		' The clicked item's position in its toolbar chooses the action.
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 2 'Ajout, modification après validation par vA1
				TlbDElem.Enabled = False
				LstDElem.Enabled = False
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				' Only add clears the fields; edit starts from the displayed row's values.
				If Button.Owner.Items.IndexOf(Button) = 0 Then
					EffaceEcran()
				End If
				NumActionEnCours = Button.Owner.Items.IndexOf(Button)
				Select Case NumDElem
					Case 0
						FraDelem0.Enabled = True
						TxtDElem48.Focus()
						' The key is captured before any typing. For an add it is the cleared
						' text, which the insert does not read.
						ValCle = TxtDElem48.Text
					Case 1
						FraDelem1.Enabled = True
						TxtDElem49.Focus()
						ValCle = TxtDElem49.Text
					Case 2
						FraDelem2.Enabled = True
						TxtDElem3.Focus()
						ValCle = TxtDElem3.Text
					Case 3
						FraDelem3.Enabled = True
						TxtDElem5.Focus()
						ValCle = TxtDElem5.Text
				End Select
			Case 4 'Supprime la ligne
				' After confirmation, the row deleted is the one whose key is in the key box,
				' which is the displayed row. On failure message 73 is shown and the list is not
				' reloaded.
				If Obj_Res_AlreTor.Dialogue(23, 46, "", "", "", "") Then
					Try
						Select Case NumDElem
							Case 0
								ExecuteSQL("delete from etats where id_etat=" & FcStr(TxtDElem48.Text))
							Case 1
								ExecuteSQL("delete from services where id_service=" & FcStr(TxtDElem49.Text))
							Case 2
								ExecuteSQL("delete from fpieces where id_fp=" & FcStr(TxtDElem3.Text))
							Case 3
								ExecuteSQL("delete from projets where id_projet=" & FcStr(TxtDElem5.Text))
						End Select
						LectureDE()
					Catch
						Obj_Res_AlreTor.Message(73, "")
					End Try
				End If
			Case 6 'Quitte
				' The dataset is released before the form closes.
				oDataSetDElem.Dispose()
				Me.Close()
				
		End Select
	End Sub

	''' <summary>
	''' Cancel reloads the displayed row from the unchanged dataset, discarding anything typed; an
	''' empty table just clears the fields.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
		If oDataSetDElem.Tables(0).Rows.Count <> 0 Then
			AfficheDonnee()
			LstDElem.Enabled = True
		Else
			EffaceEcran()
			LstDElem.Enabled = False
		End If
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		
		Select Case NumDElem
			Case 0 : FraDelem0.Enabled = False
			Case 1 : FraDelem1.Enabled = False
			Case 2 : FraDelem2.Enabled = False
			Case 3 : FraDelem3.Enabled = False
		End Select
		TlbDElem.Enabled = True
	End Sub
End Class
