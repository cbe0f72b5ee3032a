Option Strict Off
Option Explicit On
''' <summary>
''' One reminder of the loan vgNumPret (table relances), in the mode vgActionPret: 0 creates one
''' dated now, from the user to the borrower; 1 shows one; 2 records its answer. For 1 and 2 the
''' caller (FrmRelance) puts the reminder's date, as its tab shows it, in TxtRel6 before the form
''' loads. RetourValide tells the caller whether something was recorded.
''' </summary>
Friend Class FrmCreaRelance
	Inherits System.Windows.Forms.Form

	Private Sub FrmCreaRelance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		RetourValide = False
		Obj_Res_AlreTor.InitBouton(CmdVa0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVa1, 3, 0, 0)
		LblRel6.Text = LireChaine(248)
		LblRel1.Text = LireChaine(361)
		LblRel2.Text = LireChaine(62)
		LblRel3.Text = LireChaine(2)
		FraReponse.Text = LireChaine(362)

		Dim DSRel As DataSet
		If vgActionPret = 0 Then
			Me.Text = LireChaine(111) & " - " & LireChaine(75)
			TxtRel6.Text = AfficheDate(1, Now)
			' The recipient: the borrower's e-mail, else its department's.
			OuvrirDataSet("select coalesce(nullif(emprunteurs.email,''),services.emailserv) from prets join emprunteurs on emprunteurs.id_empr=prets.id_empr left join services on services.id_service=emprunteurs.id_service where num_pr=@p0", DSRel, vgNumPret)
			If DSRel.Tables(0).Rows.Count > 0 Then TxtRel1.Text = AfficheStr(DSRel.Tables(0).Rows(0).Item(0))
			FraReponse.Enabled = False
		Else
			Me.Text = LireChaine(111) & " - " & LireChaine(If(vgActionPret = 1, 338, 8000))
			OuvrirDataSet("select email_dest,objet,texte,reponse from relances where num_pr=@p0 and dateh=@p1", DSRel, vgNumPret, CDate(TxtRel6.Text))
			If DSRel.Tables(0).Rows.Count > 0 Then
				TxtRel1.Text = AfficheStr(DSRel.Tables(0).Rows(0).Item(0))
				TxtRel2.Text = AfficheStr(DSRel.Tables(0).Rows(0).Item(1))
				TxtRel3.Text = AfficheStr(DSRel.Tables(0).Rows(0).Item(2))
				TxtRel5.Text = AfficheStr(DSRel.Tables(0).Rows(0).Item(3))
			End If
			TxtRel1.ReadOnly = True
			TxtRel2.ReadOnly = True
			TxtRel3.ReadOnly = True
			TxtRel5.ReadOnly = (vgActionPret = 1)
		End If
	End Sub

	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
		Try
			Select Case vgActionPret
				Case 0
					ExecuteSQL("insert into relances values(@p0,@p1,0,@p2,@p3,null,@p4,null,@p5,@p6,null)", vgNumPret, CDate(TxtRel6.Text), vgUtilisateur, vgEmailUtil, TxtRel2.Text, TxtRel3.Text, TxtRel1.Text)
					RetourValide = True
				Case 2
					ExecuteSQL("update relances set etatrel=1,login_rep=@p0,date_rep=@p1,reponse=@p2 where num_pr=@p3 and dateh=@p4", vgUtilisateur, Now, TxtRel5.Text, vgNumPret, CDate(TxtRel6.Text))
					RetourValide = True
			End Select
		Catch ex As Exception
			Obj_Res_AlreTor.Message(3, ex.Message)
			Exit Sub
		End Try
		Me.Close()
	End Sub

	Private Sub CmdVa1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa1.Click
		RetourValide = False
		Me.Close()
	End Sub
End Class
