Option Strict Off
Option Explicit On
''' <summary>
''' Dialog that inserts one borrower row built from its text boxes; on success it sets ValidDialogue
''' to True and vgIdElem to the new identifier.
''' </summary>
Public Class FrmCreerEmprunteur
    Inherits System.Windows.Forms.Form
	
	Private Sub FrmCreerEmprunteur_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Button captions are set by InitBouton, and every other caption comes from LireChaine by
		' numeric id.
		Obj_Res_AlreTor.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AlreTor.InitBouton(CmdVA1, 3, 0, 0)
		Text = LireChaine(75)
		LblO.Text = LireChaine(28)
		Lbl1.Text = LireChaine(29)
		Lbl2.Text = LireChaine(115)
		Lbl3.Text = LireChaine(31)
		Lbl4.Text = LireChaine(38)
		Lbl5.Text = LireChaine(95)
		Lbl6.Text = LireChaine(96)
		Lbl7.Text = LireChaine(97)
		Lbl8.Text = LireChaine(312)
		Lbl9.Text = LireChaine(303)
		ChkUtilisable.Text = LireChaine(77)
		ChkIntExt.Text = LireChaine(130)
		
		' Loads CboService from the services table; index 0 and index 1 get special handling
		' below.
		RemplirCbo("services", "id_service", "", CboService, True, False, True)
		
		TxtEmpr0.Focus()
		
	End Sub
	
	Private Sub CmdVA1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdVA1.Click
		' Cancel leaves ValidDialogue False, so the caller knows no row was created.
		ValidDialogue = False
		Me.Close()
		
	End Sub
	
	Private Sub CmdVA0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdVA0.Click
		
		Dim vService As String
		Dim vUtilisable As Short
		Dim vIntExt As Short
		
		' The identifier is trimmed and upper-cased in the box itself, so the inserted key and
		' vgIdElem hold the same cleaned text.
		TxtEmpr0.Text = Trim(UCase(TxtEmpr0.Text))
		TxtEmpr4.Text = Trim(TxtEmpr4.Text)
		TxtEmpr7.Text = Trim(TxtEmpr7.Text)
		
		Dim vEmprunteur As String = FcStr(TxtEmpr0.Text)
		Try
			
			' Index 0 inserts SQL Null for the service; any other entry is passed through FcStr.
			If CboService.SelectedIndex = 0 Then
				vService = "Null"
			Else
				vService = FcStr(CboService.Text)
			End If
			
			If ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked Then
				vUtilisable = 1
			Else
				vUtilisable = 0
			End If
			
			' This mapping is inverted: checked gives 0 and unchecked gives 1.
			If ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked Then
				vIntExt = 0
			Else
				vIntExt = 1
			End If
			
			' The values list is positional, so these thirteen values must follow the table's
			' column order; the literal 0 fills the eleventh column.
			ExecuteSQL("insert into emprunteurs values(" & vEmprunteur & "," & vService & "," & FcStr(TxtEmpr1.Text) & "," & FcStr(TxtEmpr3.Text) & "," & vUtilisable & "," & FcStr(TxtEmpr4.Text) & "," & FcStr(TxtEmpr9.Text) & "," & FcStr(TxtEmpr5.Text) & "," & FcStr(TxtEmpr6.Text) & "," & FcStr(TxtEmpr7.Text) & ",0," & vIntExt & "," & FcStr(TxtEmpr8.Text) & ")")
			vgIdElem = TxtEmpr0.Text
			
			ValidDialogue = True
			Me.Close()
		Catch 
			Obj_Res_AlreTor.Message(26, "")
		End Try
		
		
	End Sub
	
	Private Sub CboService_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboService.SelectedIndexChanged
		' Index 1 opens FrmDElem with NumDElem set to 1, then reloads the list and selects index
		' 0; that reselection raises this event again but does nothing, since the index is no
		' longer 1.
		If CboService.SelectedIndex = 1 Then
			NumDElem = 1
			Dim frm As New FrmDElem
			frm.ShowDialog()
			frm.Dispose()
			RemplirCbo("services", "id_service", "", CboService, True, False, True)
			CboService.SelectedIndex = 0
		End If
	End Sub
End Class
