' Shows the details of one loan, the one identified by vgPret_Info, on a read-only form. On load
' it sets up the toolbar and fills every label, caption and grid header from numbered strings via
' LireChaine. It then runs three queries in turn, all through the same rs variable: the loan
' header goes into text boxes, its lines joined with their pieces go into C1FGLignes, and its
' movement history goes into C1FGHisto. Each DataSet is disposed before the next query fills rs
' again. The only toolbar button closes the form.
Option Strict Off
Option Explicit On


Partial Friend Class FrmInfoPret
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmInfoBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        
        Dim rs As DataSet
		Dim i As Integer
		Dim strEtat As String
		
		
		With Declarations.Obj_Res_AlreTor
            Call .InitToolStrip(TlbBS, 2, New Short(0) {}, New Short(0) {27}, New Short(0) {22})
		End With
		
		Me.Text = Declarations.LireChaine(40)
		
		' String 28 labels both the loan number field and the first column of each grid, so both
		' always show the same text.
		lblmodop0.Text = Declarations.LireChaine(28)
		lblmodop1.Text = Declarations.LireChaine(37)
		lblmodop3.Text = Declarations.LireChaine(291)
		lblmodop4.Text = Declarations.LireChaine(329)
		lblmodop5.Text = Declarations.LireChaine(31)
		lblmodop6.Text = Declarations.LireChaine(183)
		lblmodop7.Text = Declarations.LireChaine(41)
		lblmodop8.Text = Declarations.LireChaine(127)
		lblmodop9.Text = Declarations.LireChaine(128)
		lblmodop10.Text = Declarations.LireChaine(33)

        C1FGLignes.Cols(0).Caption = Declarations.LireChaine(205)
        C1FGLignes.Cols(1).Caption = Declarations.LireChaine(28)
        C1FGLignes.Cols(2).Caption = Declarations.LireChaine(29)
        C1FGLignes.Cols(3).Caption = Declarations.LireChaine(33)
        C1FGLignes.Cols(4).Caption = Declarations.LireChaine(237)
        C1FGLignes.Cols(5).Caption = Declarations.LireChaine(238)
        C1FGLignes.Cols(6).Caption = Declarations.LireChaine(335)
        Init_C1FG(C1FGLignes, 1)

        C1FGHisto.Cols(0).Caption = Declarations.LireChaine(248)
        C1FGHisto.Cols(1).Caption = Declarations.LireChaine(28)
        C1FGHisto.Cols(2).Caption = Declarations.LireChaine(291)
        Init_C1FG(C1FGHisto, 1)

        ' The query uses select *, so the Item indexes below follow the column order of the prets
        ' table, not the order of the fields on screen.
        OuvrirDataSet("select * from prets where num_pr=" & FcStr(vgPret_Info), rs)
		TxtMoDop0.Text = vgPret_Info
        TxtMoDop1.Text = AfficheStr(rs.Tables(0).Rows(0).Item(2))
        TxtMoDop3.Text = AfficheStr(rs.Tables(0).Rows(0).Item(3))
        TxtMoDop4.Text = AfficheStr(rs.Tables(0).Rows(0).Item(1))
        TxtMoDop5.Text = AfficheStr(rs.Tables(0).Rows(0).Item(4))
        TxtMoDop6.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(8))
        TxtMoDop7.Text = AfficheDate(0, rs.Tables(0).Rows(0).Item(5))
        TxtMoDop8.Text = AfficheDate(0, rs.Tables(0).Rows(0).Item(6))
        TxtMoDop9.Text = AfficheDate(0, rs.Tables(0).Rows(0).Item(7))
		
		' State codes 0 to 3 map to the same four strings used for the line grid. Any other value
		' leaves TxtMoDop10 empty.
		If rs.Tables(0).Rows(0).Item(9) = 0 Then
			TxtMoDop10.Text = Declarations.LireChaine(42)
		ElseIf rs.Tables(0).Rows(0).Item(9) = 1 Then 
			TxtMoDop10.Text = Declarations.LireChaine(159)
		ElseIf rs.Tables(0).Rows(0).Item(9) = 2 Then 
			TxtMoDop10.Text = Declarations.LireChaine(175)
		ElseIf rs.Tables(0).Rows(0).Item(9) = 3 Then 
			TxtMoDop10.Text = Declarations.LireChaine(173)
		End If
		rs.Dispose()
		
        ' The join keeps only lines whose piece exists in pieces. Item indexes 0 to 6 follow the
        ' select list in order.
        OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,lignes_prets.id_etat,eta_id_etat,comret from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and num_pr=" & Declarations.FcStr(vgPret_Info) & " order by nl_pr", rs)
		For i = 0 To rs.Tables(0).Rows.Count - 1
			' strEtat is not cleared between rows, so a state outside 0 to 3 shows the text of the
			' previous row.
			If rs.Tables(0).Rows(i).Item(3) = 0 Then 
				strEtat = Declarations.LireChaine(42)
			ElseIf rs.Tables(0).Rows(i).Item(3) = 1 Then 
				strEtat = Declarations.LireChaine(159)
			ElseIf rs.Tables(0).Rows(i).Item(3) = 2 Then 
				strEtat = Declarations.LireChaine(175)
			ElseIf rs.Tables(0).Rows(i).Item(3) = 3 Then 
				strEtat = Declarations.LireChaine(173)
			End If
			' Each tab-separated field fills the next column. The raw state code in Item(3) is
			' replaced by its translated text, so the seven values match the seven captions set
			' above.
			C1FGLignes.AddItem(rs.Tables(0).Rows(i).Item(0) & vbTab & _
															AfficheStr(rs.Tables(0).Rows(i).Item(1)) & vbTab & _
															AfficheStr(rs.Tables(0).Rows(i).Item(2)) & vbTab & strEtat & vbTab & _
															AfficheStr(rs.Tables(0).Rows(i).Item(4)) & vbTab & _
															AfficheStr(rs.Tables(0).Rows(i).Item(5)) & vbTab & _
															AfficheStr(rs.Tables(0).Rows(i).Item(6)))
		Next 
        rs.Dispose()
        ' Columns are sized only after every row is added, so their widths fit all the rows.
        C1FGLignes.AutoSizeCols()
		
        OuvrirDataSet("select date_ev,id_piece,objet from mvts_pieces where numpr=" & Declarations.FcStr(vgPret_Info) & " order by date_ev desc", rs)
        ' RemplirC1FG_DS is called only when history exists, and it fills the grid from result
        ' columns 0, 1 and 2.
        If rs.Tables(0).Rows.Count > 0 Then
            Call RemplirC1FG_DS(C1FGHisto, rs, 1, 0, 3, New Short(2) {0, 1, 2}, New Char(2) {"D", "T", "T"}, True)
        End If
        rs.Dispose()
	End Sub
	
	Private Sub TlbBS_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbBS_Button1.Click
		Me.Close()
	End Sub
End Class
