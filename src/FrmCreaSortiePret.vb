Option Strict Off
Option Explicit On
''' <summary>
''' One line of a loan, filled in by the caller: TxtAdrBS0 loan, TxtAdrBS1 borrower, TxtAdrBS2
''' piece, TxtAdrBS3 designation, TxtAdrBS4 line, the requested dates and the departure comment
''' TxtAdrBS7. Tool bar item 0 checks the line out now (loan still planned), item 2 saves its
''' requested dates and comment (loan already out); the caller hides the one that does not apply.
''' RetourValide is True when the line was written.
''' </summary>
Friend Class FrmCreaSortiePret

	Private Sub FrmCreaSortiePret_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Obj_Res_AlreTor.InitToolStrip(TlbFonctions, 2, {0, 2}, {84, 22}, {7001, 17})
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
		Me.Text = LireChaine(213)
		LblAdrBS0.Text = LireChaine(40)
		LblAdrBS1.Text = LireChaine(37)
		LblAdrBS2.Text = LireChaine(219)
		LblAdrBS3.Text = LireChaine(29)
		LblAdrBS4.Text = LireChaine(30)
		LblDateDepDem.Text = LireChaine(127)
		LblDateRetDem.Text = LireChaine(128)
		LblAdrBS7.Text = LireChaine(305)
		RetourValide = False
	End Sub

	''' <summary>Both requested dates must be dates, the return not before the departure.</summary>
	Private Function DatesValides() As Boolean
		' A tool bar click leaves the focus in the field, so what was typed is completed here.
		QuitteChampDate(TxtDateDepDem)
		QuitteChampDate(TxtDateRetDem)
		If Not (IsDate(TxtDateDepDem.Text) AndAlso IsDate(TxtDateRetDem.Text)) OrElse CDate(TxtDateRetDem.Text) < CDate(TxtDateDepDem.Text) Then
			Obj_Res_AlreTor.Message(26, "")
			Return False
		End If
		Return True
	End Function

	''' <summary>
	''' Checks the line out today, when the piece is free until the requested return: the piece, the
	''' movement and the loan through SortirPieceMagAdr, then the line (state 1, real departure,
	''' requested dates, comment), all in one transaction.
	''' </summary>
	Private Sub _TlbFonctions_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button1.Click
		Dim DSLigne As DataSet

		If Not DatesValides() Then Exit Sub
		vgDateDepMvt = Today
		vgDateRetMvt = CDate(TxtDateRetDem.Text)
		Select Case ControleDisponibilite(TxtAdrBS2.Text)
			Case 1
			Case -1
				Beep()
				Obj_Res_AlreTor.Message(197, "")
				Exit Sub
			Case Else
				Beep()
				Obj_Res_AlreTor.Message(340, "")
				Exit Sub
		End Select

		OuvrirDataSet("select id_etat,comret from lignes_prets where num_pr=@p0 and nl_pr=@p1", DSLigne, TxtAdrBS0.Text, CInt(TxtAdrBS4.Text))
		vgTransaction = vgConnexion.BeginTransaction
		Try
			SortirPieceMagAdr(TxtAdrBS2.Text, Today, TxtAdrBS1.Text, AfficheStr(DSLigne.Tables(0).Rows(0).Item(0)), TxtAdrBS7.Text, AfficheStr(DSLigne.Tables(0).Rows(0).Item(1)))
			ExecuteSQL("update lignes_prets set etat=1,dd_pr_reel=@p0,dd_pr_dem=@p1,dr_pr_dem=@p2,comdep=@p3 where num_pr=@p4 and nl_pr=@p5",
					   Today, CDate(TxtDateDepDem.Text), CDate(TxtDateRetDem.Text), Vide(TxtAdrBS7.Text), TxtAdrBS0.Text, CInt(TxtAdrBS4.Text))
			vgTransaction.Commit()
		Catch ex As Exception
			vgTransaction.Rollback()
			Obj_Res_AlreTor.Message(375, ex.Message)
			Exit Sub
		Finally
			DSLigne.Dispose()
		End Try
		RetourValide = True
		Me.Close()
	End Sub

	''' <summary>Saves the line's requested dates and departure comment.</summary>
	Private Sub _TlbFonctions_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button3.Click
		If Not DatesValides() Then Exit Sub
		Try
			ExecuteSQL("update lignes_prets set dd_pr_dem=@p0,dr_pr_dem=@p1,comdep=@p2 where num_pr=@p3 and nl_pr=@p4",
					   CDate(TxtDateDepDem.Text), CDate(TxtDateRetDem.Text), Vide(TxtAdrBS7.Text), TxtAdrBS0.Text, CInt(TxtAdrBS4.Text))
		Catch ex As Exception
			Obj_Res_AlreTor.Message(375, ex.Message)
			Exit Sub
		End Try
		RetourValide = True
		Me.Close()
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		Me.Close()
	End Sub

	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDateDepDem.TextChanged, TxtDateRetDem.TextChanged
		ChangeChampDate(eventSender)
	End Sub

	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDateDepDem.DoubleClick, TxtDateRetDem.DoubleClick
		DoubleClicChampDate(eventSender)
	End Sub

	Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDateDepDem.Leave, TxtDateRetDem.Leave
		QuitteChampDate(eventSender)
	End Sub
End Class
