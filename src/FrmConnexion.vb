Option Strict Off
Option Explicit On
''' <summary>Asks the user name and password of the domain login at the start.</summary>
Friend Class FrmConnexion
	Inherits System.Windows.Forms.Form

	Private Sub FrmConnexion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
		TxtUtil0.Text = Environment.UserName
	End Sub
End Class
