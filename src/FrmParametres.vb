' Shows a settings window listing five entries with icons and localized text, all loaded from
' resources when the form opens. Double-clicking an entry first sets a module-level value, then
' opens a modal dialog. The value is always assigned before the dialog is created.
Option Strict Off
Option Explicit On

Friend Class FrmParametres
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmParametres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LireChaine(79)
		
		Call Obj_Res_AlreTor.InitToolStrip(TlbParam, 1, New Short() {0S}, New Short() {27S}, New Short() {22S})
		
		' Images are added in order, so their positions 0 to 4 match the image indexes passed when
		' the items are inserted below.
		Me.ImlLstv.Images.Add("0", Obj_Res_AlreTor.LireResIcone(10))
		Me.ImlLstv.Images.Add("1", Obj_Res_AlreTor.LireResIcone(88))
		Me.ImlLstv.Images.Add("2", Obj_Res_AlreTor.LireResIcone(32))
		Me.ImlLstv.Images.Add("3", Obj_Res_AlreTor.LireResIcone(14))
		Me.ImlLstv.Images.Add("4", Obj_Res_AlreTor.LireResIcone(16))
		Me.LstvParam.Items.Insert(0, "P0", LireChaine(315), 0)
		Me.LstvParam.Items.Insert(1, "P1", LireChaine(316), 1)
		Me.LstvParam.Items.Insert(2, "P2", LireChaine(123), 2)
		Me.LstvParam.Items.Insert(3, "P3", LireChaine(84), 3)
		Me.LstvParam.Items.Insert(4, "P4", LireChaine(330), 4)
	End Sub
	
	Private Sub LstvParam_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvParam.DoubleClick
		Dim Index As String = Me.LstvParam.FocusedItem.Name
		
		' Keys do not map to NumDElem in order: P0 gives 2, P1 gives 0, P3 gives 1, P4 gives 3. P2
		' opens a different dialog.
		Select Case Index
			Case "P0"
				NumDElem = 2
				Dim MonForm As New FrmDElem()
				MonForm.ShowDialog()
				' A form shown with ShowDialog is not disposed when it closes, so it is disposed
				' here once it returns.
				MonForm.Dispose()
			Case "P1"
				NumDElem = 0
				Dim MonForm As New FrmDElem()
				MonForm.ShowDialog()
				MonForm.Dispose()
			Case "P2"
				SelectGroupe = True
				Dim MonForm As New FrmDArboElem()
				MonForm.ShowDialog()
				MonForm.Dispose()
			Case "P3"
				NumDElem = 1
				Dim MonForm As New FrmDElem()
				MonForm.ShowDialog()
				MonForm.Dispose()
			Case "P4"
				NumDElem = 3
				Dim MonForm As New FrmDElem()
				MonForm.ShowDialog()
				MonForm.Dispose()
		End Select
	End Sub
	
	''' <summary>
	''' Handles only the first toolbar button.
	''' </summary>
	Private Sub TlbParam_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbParam_Button1.Click
		Call Me.Close()
	End Sub
End Class
