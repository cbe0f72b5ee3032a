Option Strict Off
Option Explicit On
''' <summary>
''' The borrower picker of FrmCreaPret and FrmMvtsRapides: the borrower search FrmChercheEmprunteur,
''' readied by PreChargement to list only usable borrowers unless vgInutilisableOK and to hand the
''' chosen one back in vgIdElem (with RetourValide).
''' </summary>
Friend Class FrmRechEmpr
    Inherits FrmChercheEmprunteur

    Public Sub PreChargement()
        ChoixPret = True
    End Sub
End Class
