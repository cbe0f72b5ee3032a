Option Strict Off

Public Class TestsDemarrage
	Inherits Essai

	<Fact>
	Public Sub LaConnexionLitLaConfigurationEtLUtilisateur()
		' vgGestCB is zeroed first, so the check after OuvrirConnexion shows that opening the
		' connection set it to 1 from the configuration, and not an earlier test.
		vgGestCB = 0
		OuvrirConnexion()
		Assert.Equal(1S, vgGestCB)

		ExecuteSQL("delete from utilisateurs where login='tdemarrage'")
		ExecuteSQL("insert into utilisateurs values(@p0,@p1,@p2)", "tdemarrage", "001", "t@exemple.org")
		' The login is stored in lower case but looked up as "TDemarrage", so the test expects the
		' lookup to ignore case.
		LectureUtilisateur("TDemarrage")
		Assert.Equal("001", DroitsUtilisateur)
		Assert.Equal("t@exemple.org", vgEmailUtil)

		' An unknown login leaves both the rights and the email as empty strings.
		LectureUtilisateur("inconnu")
		Assert.Equal("", DroitsUtilisateur)
		Assert.Equal("", vgEmailUtil)
	End Sub

	<Fact>
	Public Sub UnDomaineQuiNeRepondPasRefuseLaConnexion()
		Assert.False(ValidateActiveDirectoryLogin("domaine.invalid", "utilisateur", "secret"))
	End Sub

	<Fact>
	Public Sub LesLitterauxSuiventLeSQLDonne()
		Assert.Equal("'l''outil'", FcStr("l'outil"))
		Assert.Equal("null", FcStr(DBNull.Value))
		' FcDate kind 1 turns day/month/year text into an ISO date literal. Kind 2 adds the time,
		' taken here from AfficheDate's display text.
		Assert.Equal("'2026-03-12'", FcDate(1, "12/03/2026"))
		Assert.Equal("'2026-03-12 14:05:09'", FcDate(2, AfficheDate(1, New Date(2026, 3, 12, 14, 5, 9))))
		Assert.Equal("12.5", FcNum("12,5"))
		Assert.Equal("", AfficheStr(DBNull.Value))
	End Sub

	<Fact>
	Public Sub LeCompteurDeCodesBarresDonneLeSuivant()
		ExecuteSQL("delete from pieces where id_piece='TCB1'")
		ExecuteSQL("update configuration set incb=41")
		Assert.Equal("42", ProchainCBPiece())
		Assert.False(CBExisteDeja(FcStr("42")))
		ExecuteSQL("insert into pieces values('TCB1',null,null,null,null,'Piece',  '42',null,null,0,null,0)")
		Assert.True(CBExisteDeja(FcStr("42")))
		' With a piece id first, CBExisteDeja leaves out that piece's own row: TCB1 holding "42"
		' is no clash, but any other id is.
		Assert.False(CBExisteDeja(FcStr("TCB1"), FcStr("42")))
		Assert.True(CBExisteDeja(FcStr("AUTRE"), FcStr("42")))
	End Sub
End Class
