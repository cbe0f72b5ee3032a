Option Strict Off
Option Explicit On
''' <summary>
''' The store and location picker of FrmSortiePiecesPret (vgParamMagAdr = 0): FrmDArboElem in
''' picking mode, handing the choice back in vgIdMagasin and vgIdAdresse, "*" for the whole store.
''' </summary>
Friend Class FrmChoixAdrMag
	Inherits FrmDArboElem

	Protected Overrides ReadOnly Property ModeEdition() As Boolean
		Get
			Return False
		End Get
	End Property

	Protected Overrides Sub RenvoieChoix()
		vgIdMagasin = LblChoix0.Text
		vgIdAdresse = If(LblChoix1.Text = "", "*", LblChoix1.Text)
	End Sub
End Class
