Option Strict Off

''' <summary>Loans, lines, pieces and a borrower written for a test, and their removal.</summary>
Friend Module DonneesPrets
	''' <summary>Removes a test borrower with its loans, their lines and movements, and the test pieces.</summary>
	Sub Effacer(ByVal Pieces() As String, ByVal Emprunteur As String)
		' Lines and movements that name a test piece are removed first, including any on another
		' borrower's loan, so that the pieces can be deleted at the end without rows still naming
		' them.
		For Each Id As String In Pieces
			ExecuteSQL("delete from mvts_pieces where id_piece=@p0", Id)
			ExecuteSQL("delete from lignes_prets where id_piece=@p0", Id)
		Next
		' Movements and lines of the borrower's loans go before the loans, and the loans before
		' the borrower, so that no remaining row names a loan or borrower already deleted.
		ExecuteSQL("delete from mvts_pieces where numpr in (select num_pr from prets where id_empr=@p0)", Emprunteur)
		ExecuteSQL("delete from lignes_prets where num_pr in (select num_pr from prets where id_empr=@p0)", Emprunteur)
		ExecuteSQL("delete from prets where id_empr=@p0", Emprunteur)
		For Each Id As String In Pieces
			ExecuteSQL("delete from pieces where id_piece=@p0", Id)
		Next
		ExecuteSQL("delete from emprunteurs where id_empr=@p0", Emprunteur)
	End Sub

	Sub AjouterEmprunteur(ByVal Id As String)
		ExecuteSQL("insert into emprunteurs (id_empr, des_elem) values (@p0, @p1)", Id, "Emprunteur " & Id)
	End Sub

	''' <summary>
	''' Every test piece is written in state 'BON'; the tests pass etatsys 0 for a piece in store
	''' and set it to 1 themselves for a piece already out.
	''' </summary>
	Sub AjouterPiece(ByVal Id As String, ByVal EtatSys As Short)
		ExecuteSQL("insert into pieces (id_piece, id_etat, des_piece, etatsys) values (@p0, 'BON', @p1, @p2)", Id, "Pièce " & Id, EtatSys)
	End Sub

	Sub AjouterPret(ByVal Num As String, ByVal Emprunteur As String, ByVal Projet As String, ByVal Etat As Short, ByVal Creation As Date, ByVal Depart As Date, ByVal Retour As Date)
		ExecuteSQL("insert into prets (num_pr, id_projet, id_empr, objet, dcrea_bs, ddprdem, drprdem, etat) values (@p0, @p1, @p2, 'Essai', @p3, @p4, @p5, @p6)",
				   Num, Projet, Emprunteur, Creation, Depart, Retour, Etat)
	End Sub

	''' <summary>
	''' The actual start dd_pr_reel is written only for a line whose Etat is above 0: Etat 1 stores
	''' Depart, while Etat 0 stores null for a line that is only planned.
	''' </summary>
	Sub AjouterLigne(ByVal Num As String, ByVal NumLigne As Integer, ByVal Piece As String, ByVal Etat As Short, ByVal Depart As Date, ByVal Retour As Date)
		ExecuteSQL("insert into lignes_prets (num_pr, nl_pr, id_piece, id_etat, etat, dd_pr_dem, dd_pr_reel, dr_pr_dem, comdep) values (@p0, @p1, @p2, 'BON', @p3, @p4, @p5, @p6, 'départ')",
				   Num, NumLigne, Piece, Etat, Depart, If(Etat > 0, CObj(Depart), Nothing), Retour)
	End Sub
End Module
