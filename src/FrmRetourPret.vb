Imports C1.Win.C1FlexGrid

Friend Class FrmRetourPret

	Private Sub FrmRetourPret_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Obj_Res_AlreTor.InitToolStrip(TlbLignes, 1, {0}, {27}, {22})
		Obj_Res_AlreTor.InitToolStrip(TlbFonctions, 3, {0, 2, 4}, {83, 85, 39}, {333, 310, 213})
		Me.Text = LireChaine(39)
		C1FGLignes.Cols(1).Caption = LireChaine(30)
		C1FGLignes.Cols(2).Caption = LireChaine(33)
		C1FGLignes.Cols(3).Caption = LireChaine(28)
		C1FGLignes.Cols(4).Caption = LireChaine(29)
		C1FGLignes.Cols(5).Caption = LireChaine(128)
		C1FGLignes.Cols(6).Caption = LireChaine(192)
		C1FGLignes.Cols(7).Caption = LireChaine(180)
		C1FGLignes.Cols(8).Caption = LireChaine(237)
		C1FGLignes.Cols(9).Caption = LireChaine(238)
		C1FGLignes.Cols(10).Caption = LireChaine(335)
		Init_C1FG(C1FGLignes, 1)
		RemplirLignesPret()

	End Sub


	Private Sub RemplirLignesPret()
		'UPGRADE_WARNING: L'indice inférieur de la grille 1FG a changé de 1 à 0. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ois18"'
		C1FGLignes.Rows.Count = 1
		Dim lignespret As DataSet
		OuvrirDataSet("select nl_pr,etat,lignes_prets.id_piece,des_piece,dr_pr_dem,dd_pr_reel,dr_pr_reel,lignes_prets.id_etat,eta_id_etat,comret " &
				  "from lignes_prets,pieces " &
				  "where num_pr=" & FcStr(vgNumPret) & " and lignes_prets.id_piece=pieces.id_piece order by nl_pr", lignespret)
		For i As Integer = 0 To lignespret.Tables(0).Rows.Count - 1
			Dim Etat As String = ""
			Select Case lignespret.Tables(0).Rows(i).Item(1)
				'UPGRADE_WARNING: Le couplage de 'Variant' à 'Integer' a été détecté. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				Case 0
					Etat = LireChaine(42)
					'UPGRADE_WARNING: Le couplage de 'Variant' à 'Integer' a été détecté. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				Case 1
					Etat = LireChaine(159)
					'UPGRADE_WARNING: Le couplage de 'Variant' à 'Integer' a été détecté. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				Case 2
					Etat = LireChaine(175)
			End Select
			'UPGRADE_WARNING: L'indice inférieur de la grille 1FG a changé de 1 à 0. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ois18"'
			C1FGLignes.AddItem("0" & vbTab & lignespret.Tables(0).Rows(i).Item(0) & vbTab & Etat & vbTab & lignespret.Tables(0).Rows(i).Item(2) & vbTab & lignespret.Tables(0).Rows(i).Item(3) & vbTab & AfficheDate(0, lignespret.Tables(0).Rows(i).Item(4)) & vbTab & AfficheDate(0, lignespret.Tables(0).Rows(i).Item(5)) & vbTab & AfficheDate(0, lignespret.Tables(0).Rows(i).Item(6)) & vbTab & AfficheStr(lignespret.Tables(0).Rows(i).Item(7)) & vbTab & AfficheStr(lignespret.Tables(0).Rows(i).Item(8)) & vbTab & AfficheStr(lignespret.Tables(0).Rows(i).Item(9)))
		Next i
		C1FGLignes.AutoSizeCols()
		lignespret.Dispose()
	End Sub


	Private Sub _TlbFonctions_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button1.Click

		If Obj_Res_AlreTor.Dialogue(342,
							  343,
							   "", "", "", "") = True Then
			ToutRentrer()
		End If

	End Sub

	''' <summary>
	''' Returns every line still open (etat=1) on the current loan, each in its own transaction. A
	''' failed line is rolled back and the loop goes on with the next one, so a partial return is
	''' possible. The loan itself is set to etat=2 only if no line failed and none is left with
	''' etat<>2, so lines still in state 0 keep it open, as the close button does.
	''' </summary>
	Private Sub ToutRentrer()
		Dim OK As Boolean = True
		Dim LignesPret As DataSet
		OuvrirDataSet("select nl_pr,id_piece,eta_id_etat,comdep,comret from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and etat=1", LignesPret)
		For i As Integer = 0 To LignesPret.Tables(0).Rows.Count - 1
			vgNLPret = LignesPret.Tables(0).Rows(i).Item(0)
			vgIdPiece = LignesPret.Tables(0).Rows(i).Item(1)
			'UPGRADE_NOTE: La valeur de l'objet LignesPret ne peut pas être vérifiée. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="CA1EAF16-5BF7-479B-8E13-6B3EB48060A6"'
			Try
				vgTransaction = vgConnexion.BeginTransaction()
				' All three statements belong to one transaction: the piece is freed, a movement
				' row is written, and the line is marked returned with today's date.
				ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
				' The movement values are positional, so their order must match the column order
				' of mvts_pieces. The after-return condition, the departure comment and the return
				' comment are copied from the loan line.
				ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," &
					FcStr(LireChaine(53)) & "," &
					FcDate(2, Now) & "," &
					"0," &
					FcStr(vgIdElem) & "," &
					FcStr(vgNumPret) & "," &
					"2," &
					FcStr(LignesPret.Tables(0).Rows(i).Item(2)) & "," &
					FcStr(LignesPret.Tables(0).Rows(i).Item(3)) & "," &
					FcStr(LignesPret.Tables(0).Rows(i).Item(4)) & ")")
				ExecuteSQL("update lignes_prets set etat=2" & ",dr_pr_reel=" & FcDate(1, Today) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CLng(vgNLPret))
				vgTransaction.Commit()
			Catch ex As Exception
				vgTransaction.Rollback()
				OK = False
			End Try
		Next i
		LignesPret.Dispose()
		If OK = False Then
			Obj_Res_AlreTor.Message(344, "")
		Else
			OuvrirDataSet("select nl_pr from lignes_prets where num_pr=@p0 and etat<>2", LignesPret, vgNumPret)
			If LignesPret.Tables(0).Rows.Count = 0 Then ExecuteSQL("update prets set etat=2 where num_pr=" & FcStr(vgNumPret))
			LignesPret.Dispose()
		End If
		RemplirLignesPret()
	End Sub

	Private Sub _TlbFonctions_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button2.Click
		If Obj_Res_AlreTor.Dialogue(342,
				   368,
	 "", "", "", "") = True Then
			' Row 0 is the header, so the data rows start at 1.
			For i As Integer = 1 To C1FGLignes.Rows.Count - 1
				If C1FGLignes(i, 0) = True Then
					vgNLPret = C1FGLignes(i, 1)
					Dim LignePret As DataSet
					OuvrirDataSet("select id_piece,eta_id_etat,comdep,comret,etat from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CLng(vgNLPret), LignePret)
					'UPGRADE_WARNING: Le couplage de 'Variant' à 'Integer' a été détecté. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					If LignePret.Tables(0).Rows(0).Item(4) = 1 Then
						vgIdPiece = LignePret.Tables(0).Rows(0).Item(0)
						Try
							vgTransaction = vgConnexion.BeginTransaction()
							ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
							ExecuteSQL("insert into mvts_pieces values(" &
								FcStr(vgIdPiece) & "," &
								FcStr(LireChaine(53)) & "," &
								FcDate(2, Now) & "," &
								"0," &
								FcStr(vgIdElem) & "," &
								FcStr(vgNumPret) & "," &
								"2," &
								FcStr(LignePret.Tables(0).Rows(0).Item(1)) & "," &
								FcStr(LignePret.Tables(0).Rows(0).Item(2)) & "," &
								FcStr(LignePret.Tables(0).Rows(0).Item(3)) & ")")
							ExecuteSQL("update lignes_prets set etat=2" & ",dr_pr_reel=" & FcDate(1, Today) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CLng(vgNLPret))
							' Unlike ToutRentrer, a failure here gives no message, and the loan
							' row is never closed. Closing is left to the button that closes the
							' form.
							vgTransaction.Commit()
						Catch ex As Exception
							vgTransaction.Rollback()
						End Try
					End If
					LignePret.Dispose()
				End If
			Next i
		End If
		RemplirLignesPret()
	End Sub

	Private Sub TlbFonctions3_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button3.Click
		If C1FGLignes.Row > 0 Then
			' The row index is kept because RemplirLignesPret rebuilds the grid. The rows come
			' back in nl_pr order, so the same index points to the same line again.
			Dim i As Short = C1FGLignes.Row
			' The state is recognised by the label that RemplirLignesPret wrote into column 2.
			' Only open lines (159) and already returned lines (175) can be edited.
			If C1FGLignes(C1FGLignes.Row, 2) = LireChaine(159) Or C1FGLignes(C1FGLignes.Row, 2) = LireChaine(175) Then
				Dim EtatAvant As Short
				' EtatAvant=0 means the line is still open, so saving performs the full return.
				' EtatAvant=1 means the line was already returned, so saving only corrects the
				' line's data.
				If C1FGLignes(C1FGLignes.Row, 2) = LireChaine(159) Then
					EtatAvant = 0
				Else
					EtatAvant = 1
				End If
				vgIdPiece = C1FGLignes(C1FGLignes.Row, 3)
				Dim FrmRetourLignePret As New FrmRetourLignePret
				FrmRetourLignePret.Prechargement()
				FrmRetourLignePret.TxtPieces0.Text = vgIdPiece
				FrmRetourLignePret.TxtPieces1.Text = C1FGLignes(C1FGLignes.Row, 4)
				If C1FGLignes(C1FGLignes.Row, 8) <> "" Then
					FrmRetourLignePret.CboEtatAvant.Text = C1FGLignes(C1FGLignes.Row, 8)
				End If
				If EtatAvant = 1 Then
					If C1FGLignes(C1FGLignes.Row, 9) <> "" Then
						FrmRetourLignePret.CboEtatApres.Text = C1FGLignes(C1FGLignes.Row, 9)
					End If
					FrmRetourLignePret.TxtPieces6.Text = C1FGLignes(C1FGLignes.Row, 7)
					FrmRetourLignePret.TxtPieces7.Text = C1FGLignes(C1FGLignes.Row, 10)
				Else
					' For an open line, the condition after return defaults to the condition
					' before it.
					FrmRetourLignePret.CboEtatApres.SelectedIndex = FrmRetourLignePret.CboEtatAvant.SelectedIndex
				End If
				FrmRetourLignePret.ShowDialog()
				If RetourValide Then
					Dim E As String
					' The first combo entry stands for "no condition" and is stored as SQL null.
					If FrmRetourLignePret.CboEtatAvant.SelectedIndex = 0 Then
						E = "null"
					Else
						E = FcStr(FrmRetourLignePret.CboEtatAvant.Text)
					End If
					Dim A As String
					If FrmRetourLignePret.CboEtatApres.SelectedIndex = 0 Then
						A = "null"
					Else
						A = FcStr(FrmRetourLignePret.CboEtatApres.Text)
					End If
					If EtatAvant = 1 Then
						' An already returned line gets no new movement and no piece update, only
						' new conditions, a new return date and a new comment.
						ExecuteSQL("update lignes_prets set id_etat=" & E & ",eta_id_etat=" & A & ",dr_pr_reel=" & FcDate(1, FrmRetourLignePret.TxtPieces6.Text) & ",comret=" & FcStr(FrmRetourLignePret.TxtPieces7.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CLng(C1FGLignes(C1FGLignes.Row, 1)))
					Else
						vgTransaction = vgConnexion.BeginTransaction()
						Try
							' Unlike the bulk returns, this path also writes the after-return
							' condition onto the piece itself.
							ExecuteSQL("update pieces set etatsys=0,id_etat=" & A & " where id_piece=" & FcStr(vgIdPiece))
							ExecuteSQL("insert into mvts_pieces values(" &
									FcStr(vgIdPiece) & "," &
									FcStr(LireChaine(53)) & "," &
									FcDate(2, Now) & "," &
									"0," &
									FcStr(vgIdElem) & "," &
									FcStr(vgNumPret) & "," &
									"2," &
									A & "," &
									"''," &
									FcStr(FrmRetourLignePret.TxtPieces7.Text) & ")")
							ExecuteSQL("update lignes_prets set etat=2,id_etat=" & E & ",eta_id_etat=" & A & ",dr_pr_reel=" & FcDate(1, FrmRetourLignePret.TxtPieces6.Text) & ",comret=" & FcStr(FrmRetourLignePret.TxtPieces7.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CLng(C1FGLignes(C1FGLignes.Row, 1)))
							vgTransaction.Commit()
						Catch ex As Exception
							vgTransaction.Rollback()
							Beep()
							Obj_Res_AlreTor.Message(309, "")
							' On failure, the grid is not refreshed and keeps its previous
							' content.
							FrmRetourLignePret.Dispose()
							Exit Sub
						End Try
					End If
					RemplirLignesPret()
					C1FGLignes.Row = i
					C1FGLignes.ShowCell(i, 0)
				End If
				FrmRetourLignePret.Dispose()
			Else
				Obj_Res_AlreTor.Message(336, "")
			End If
		Else
			Beep()
			Obj_Res_AlreTor.Message(282, "")
		End If
	End Sub

	Private Sub TlbLignes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbLignes_Button1.Click
		Dim LignesEnCours As DataSet
		OuvrirDataSet("select nl_pr from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and etat<>2", LignesEnCours)
		' The loan is closed only when no line has etat<>2, so lines in state 0 also keep it open.
		If LignesEnCours.Tables(0).Rows.Count = 0 Then
			ExecuteSQL("update prets set etat=2 where num_pr=" & FcStr(vgNumPret))
		End If
		LignesEnCours.Dispose()
		Me.Close()
	End Sub


	Private Sub C1FGLignes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGLignes.DoubleClick
		If C1FGLignes.MouseCol = 0 Then
			' A double-click on the header of the tick column inverts the tick on every row.
			If C1FGLignes.MouseRow = 0 Then
				Dim i As Short
				'UPGRADE_WARNING: L'indice inférieur de la grille 1FG a changé de 1 à 0. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ois18"'
				For i = 1 To C1FGLignes.Rows.Count - 1
					'UPGRADE_WARNING: La propriété par défaut du contrôle 1FG a été explicitement ajoutée. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="DDC2CE5B-BB8E-4193-AC79-E381C5CA5C65"'
					'UPGRADE_WARNING: L'indice inférieur de la grille C1FGLignes a changé de 1 à 0. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C6D05C97-C8C1-4B8C-B6A6-365531F860FB"'
					C1FGLignes(i, 0) = Not (C1FGLignes(i, 0))
				Next i
			Else
				C1FGLignes(C1FGLignes.Row, 0) = Not (C1FGLignes(C1FGLignes.Row, 0))
			End If
		Else
			' A double-click on any other cell of a data row opens the edit of that line.
			If C1FGLignes.Row > 0 Then
				_TlbFonctions_Button3.PerformClick()
			End If
		End If
	End Sub

	Private Sub C1FGLignes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
		If C1FGLignes.Row > 0 Then
			If C1FGLignes.Col = 0 Then
				'UPGRADE_WARNING: La propriété par défaut du contrôle 1FG a été explicitement ajoutée. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="DDC2CE5B-BB8E-4193-AC79-E381C5CA5C65"'
				'UPGRADE_WARNING: L'indice inférieur de la grille C1FGLignes a changé de 1 à 0. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C6D05C97-C8C1-4B8C-B6A6-365531F860FB"'
				C1FGLignes(C1FGLignes.Row, 0) = Not (C1FGLignes(C1FGLignes.Row, 0))
			Else
				' A right click outside the tick column sets the piece for the shared piece
				' context menu.
				If e.Button = System.Windows.Forms.MouseButtons.Right Then
					vgIdPiece_Info = C1FGLignes(C1FGLignes.Row, 3)
					vgC1FGPrGrid = C1FGLignes
					vgTitrePrGrid = Me.Text
					Me.ContextMenuStrip = vgMenuPiece
				End If
			End If
		End If
	End Sub

End Class
