Option Strict Off

''' <summary>The reminders of a loan: FrmRelance lists them, FrmCreaRelance creates, shows and answers one.</summary>
Public Class TestsRelances
	Inherits Essai

	''' <summary>
	''' Fixed timestamp shared by Relance, which stores it in the inserted row, and Dialogue, which
	''' writes it as the tab text, so consult and answer open the same reminder FrmRelance would
	''' show.
	''' </summary>
	Private Shared ReadOnly DateRel As New Date(2026, 3, 12, 14, 5, 9)

	''' <summary>A loan of its own borrower (of a department with an e-mail), with no reminder yet.</summary>
	Private Sub Pret(ByVal Num As String, ByVal EmailEmpr As String)
		' The loan and its borrower are deleted first so a test can run again on the same number;
		' the service insert ignores a conflict because every test shares TRELSERV.
		ExecuteSQL("delete from prets where num_pr=@p0", Num)
		ExecuteSQL("delete from emprunteurs where id_empr=@p0", "E" & Num)
		ExecuteSQL("insert into services values(@p0,@p1,@p2) on conflict do nothing", "TRELSERV", "Service", "service@exemple.org")
		ExecuteSQL("insert into emprunteurs (id_empr,id_service,des_elem,email) values(@p0,@p1,@p2,@p3)", "E" & Num, "TRELSERV", "Emprunteur", EmailEmpr)
		' @p3 is bound once and reused, so creation, planned start and planned return all fall on
		' today.
		ExecuteSQL("insert into prets (num_pr,id_empr,objet,dcrea_bs,ddprdem,drprdem) values(@p0,@p1,@p2,@p3,@p3,@p3)", Num, "E" & Num, "Objet du prêt", Today)
		' These globals act as the open loan and the current user; the first test expects
		' login_rel and email_exp to be copied from vgUtilisateur and vgEmailUtil.
		vgNumPret = Num
		vgIdElem = "E" & Num
		vgUtilisateur = "testeur"
		vgEmailUtil = "testeur@exemple.org"
	End Sub

	Private Sub Relance(ByVal Num As String)
		' Stored with state 0 and another author, so the consult test can check the row stayed
		' untouched and the answer test can see state 1 and the answering user.
		ExecuteSQL("insert into relances (num_pr,dateh,etatrel,login_rel,email_exp,objet,texte,email_dest) values(@p0,@p1,0,@p2,@p3,@p4,@p5,@p6)", Num, DateRel, "autre", "autre@exemple.org", "Retard", "Merci de rendre le matériel.", "empr@exemple.org")
	End Sub

	''' <summary>The dialog as FrmRelance opens it in a mode; for consult and answer, on the reminder's tab text.</summary>
	Private Function Dialogue(ByVal Mode As Short) As FrmCreaRelance
		' The tests use mode 0 to create, 1 to consult and 2 to answer.
		vgActionPret = Mode
		Dim F As New FrmCreaRelance
		' For creation the dialog fills TxtRel6 on its own; the first test reads that value back
		' as the tab title FrmRelance must show.
		If Mode <> 0 Then F.TxtRel6.Text = AfficheDate(1, DateRel)
		F.Show()
		Return F
	End Function

	<Fact>
	Public Sub UneRelanceCreeeEstListeeParFrmRelance()
		Pret("TREL1", "empr@exemple.org")
		Dim F As FrmCreaRelance = Dialogue(0)
		Assert.Equal("empr@exemple.org", F.TxtRel1.Text)
		F.TxtRel2.Text = "Retard"
		F.TxtRel3.Text = "Merci de rendre le matériel."
		' Read before validating, then compared with the title of FrmRelance's only tab.
		Dim DateTab As String = F.TxtRel6.Text
		F.CmdVa0.PerformClick()
		Assert.True(RetourValide)
		' etatrel comes back as a Short, hence the 0S literal.
		Assert.Equal(0S, Valeur("select etatrel from relances where num_pr='TREL1'"))
		Assert.Equal("testeur", Valeur("select login_rel from relances where num_pr='TREL1'"))
		Assert.Equal("testeur@exemple.org", Valeur("select email_exp from relances where num_pr='TREL1'"))

		Dim R As New FrmRelance
		R.Show()
		Assert.Equal(1, R.TabRelances.TabCount)
		Assert.Equal(DateTab, R.TabRelances.TabPages(0).Text)
		Assert.Equal("empr@exemple.org", R.TxtRel1.Text)
		Assert.Equal("Retard", R.TxtRel2.Text)
		Assert.Equal("Merci de rendre le matériel.", R.TxtRel3.Text)
		R.Close()
	End Sub

	<Fact>
	Public Sub SansEmailDeLEmprunteurLeDestinataireEstSonService()
		' With no borrower e-mail, the recipient falls back to the address of the service inserted
		' by Pret.
		Pret("TREL2", Nothing)
		Dim F As FrmCreaRelance = Dialogue(0)
		Assert.Equal("service@exemple.org", F.TxtRel1.Text)
		F.Close()
	End Sub

	<Fact>
	Public Sub LaConsultationMontreLaRelanceSansRienEnregistrer()
		Pret("TREL3", "empr@exemple.org")
		Relance("TREL3")
		Dim F As FrmCreaRelance = Dialogue(1)
		Assert.Equal("empr@exemple.org", F.TxtRel1.Text)
		Assert.Equal("Retard", F.TxtRel2.Text)
		Assert.Equal("Merci de rendre le matériel.", F.TxtRel3.Text)
		Assert.True(F.TxtRel3.ReadOnly)
		Assert.True(F.TxtRel5.ReadOnly)
		' In consult mode validating returns with RetourValide false and leaves etatrel at 0.
		F.CmdVa0.PerformClick()
		Assert.False(RetourValide)
		Assert.Equal(0S, Valeur("select etatrel from relances where num_pr='TREL3'"))
	End Sub

	<Fact>
	Public Sub LaReponseEstEnregistreeEtMontreeParFrmRelance()
		Pret("TREL4", "empr@exemple.org")
		Relance("TREL4")
		Dim F As FrmCreaRelance = Dialogue(2)
		Assert.True(F.TxtRel3.ReadOnly)
		F.TxtRel5.Text = "Rendu demain."
		F.CmdVa0.PerformClick()
		Assert.True(RetourValide)
		Assert.Equal(1S, Valeur("select etatrel from relances where num_pr='TREL4'"))
		Assert.Equal("testeur", Valeur("select login_rep from relances where num_pr='TREL4'"))
		' The is-not-null filter makes this assertion pass only if a row with a filled date_rep
		' exists.
		Assert.NotNull(Valeur("select date_rep from relances where num_pr='TREL4' and date_rep is not null"))

		Dim R As New FrmRelance
		R.Show()
		Assert.Equal("Rendu demain.", R.TxtRel5.Text)
		R.Close()
	End Sub

	<Fact>
	Public Sub SansEmailDeLUtilisateurCreerEtRepondreSontRefuses()
		Pret("TREL5", "empr@exemple.org")
		Relance("TREL5")
		' With an empty user e-mail, both toolbar buttons raise message 367 each, and the count of
		' 1 shows only Relance's row exists.
		vgEmailUtil = ""
		Dim R As New FrmRelance
		R.Show()
		R._TlbRelances_Button1.PerformClick()
		R._TlbRelances_Button5.PerformClick()
		R.Close()
		Assert.Equal(New Short() {367, 367}, Res.Messages.ToArray())
		Assert.Equal(1L, Valeur("select count(*) from relances where num_pr='TREL5'"))
	End Sub
End Class
