' Shows one piece, chosen by the shared vgIdPiece_Info, along with its loan lines and its
' movements from the last twelve months. On load the form sets its captions from LireChaine and
' then calls LecturePiece. LecturePiece fills the text boxes, the state label and the picture from
' the pieces row, and only when that row exists does it call AfficheGrilles to fill both grids.
' The first toolbar button opens a search dialog, which is created once and reused, and reloads
' the form with the chosen piece; any other button disposes that dialog and closes the form.
Option Strict Off
Option Explicit On

Friend Class FrmInformationPiece
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' True once vFrmCherchePiece has been created, so the search form is built at most once and is
	''' disposed on quit only if it exists.
	''' </summary>
	Dim boolCherche As Boolean
	Dim vFrmCherchePiece As FrmCherchePiece

    Private Sub FrmInformationPiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        
        Obj_Res_AlreTor.InitToolStrip(TlbPieces, 2, New Short() {0, 2}, New Short() {46, 27}, New Short() {295, 22})
        
        LblPieces0.Text = LireChaine(28)
        LblPieces1.Text = LireChaine(29)
        LblPieces2.Text = LireChaine(31)
        LblPieces3.Text = LireChaine(34)
        LblPieces4.Text = LireChaine(100)
        LblPieces5.Text = LireChaine(33)
        LblPieces6.Text = LireChaine(44)
        LblPieces7.Text = LireChaine(121)
        LblPieces8.Text = LireChaine(114)
        LblPieces9.Text = LireChaine(35)

        TabPage1.Text = LireChaine(243)
        TabPage5.Text = LireChaine(206)
        TabPage2.Text = LireChaine(287)

        LblVsF3.Text = LireChaine(206)
        ' Column order here must match the field order of the tab-separated rows that
        ' AfficheGrilles adds; captions are set before Init_C1FG runs on the grid.
        With C1FGPieces2
            .Cols(0).Caption = LireChaine(40)
            .Cols(1).Caption = LireChaine(30)
            .Cols(2).Caption = LireChaine(37)
            .Cols(3).Caption = LireChaine(33)
            .Cols(4).Caption = LireChaine(237)
            .Cols(5).Caption = LireChaine(238)
            .Cols(6).Caption = LireChaine(127)
            .Cols(7).Caption = LireChaine(128)
            .Cols(8).Caption = LireChaine(192)
            .Cols(9).Caption = LireChaine(180)
            .Cols(10).Caption = LireChaine(305)
            .Cols(11).Caption = LireChaine(335)
            Init_C1FG(C1FGPieces2, 1)
        End With

        LblVsF8.Text = LireChaine(300)
        ' Seven columns, matching the seven fields of the movement query and the column list
        ' passed to RemplirC1FG_DS.
        With C1FGPieces6
            .Cols(0).Caption = LireChaine(248)
            .Cols(1).Caption = LireChaine(37)
            .Cols(2).Caption = LireChaine(40)
            .Cols(3).Caption = LireChaine(33)
            .Cols(4).Caption = LireChaine(291)
            .Cols(5).Caption = LireChaine(305)
            .Cols(6).Caption = LireChaine(335)
            Init_C1FG(C1FGPieces6, 1)
        End With

        With LblHisto
            .Text = LireChaine(301)
        End With

        boolCherche = False

        ' Load ends by reading the piece, so the grids are filled only after their captions exist.
        Call LecturePiece()

	End Sub

	Private Sub LecturePiece()
		'-----------------------
		'LECTURE DE LA PIECE
		'-----------------------
		Dim reslocal As DataSet
		
		' The title shows the identifier even when no row is found; in that case the text boxes,
		' label and grids keep whatever they showed before.
		Text = LireChaine(302) & " " & vgIdPiece_Info
		' Fields are read by column position from select *, so the mapping below depends on the
		' column order of the pieces table.
		OuvrirDataSet("select * from pieces where id_piece=" & FcStr(vgIdPiece_Info), reslocal)
		If reslocal.Tables(0).Rows.Count > 0 Then
			' Column 0 goes in unformatted, and AfficheGrilles later reads it back from TxtPieces0
			' as the key for the loan query.
			TxtPieces0.Text = reslocal.Tables(0).Rows(0).Item(0)
            TxtPieces1.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(5))
            TxtPieces2.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(7))
            TxtPieces3.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(4))
            TxtPieces4.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(1))
            TxtPieces5.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(2))
            TxtPieces6.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(3))
            TxtPieces7.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(10))
            TxtPieces8.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(6))
            TxtPieces9.Text = AfficheNum(7, reslocal.Tables(0).Rows(0).Item(9))
            TxtPieces10.Text = AfficheStr(reslocal.Tables(0).Rows(0).Item(8))

			' Column 11 picks the state text; a value other than -1, 0 or 1 leaves LblEtat with
			' its previous text.
			Select Case reslocal.Tables(0).Rows(0).Item(11)
				Case -1
                    LblEtat.Text = LireChaine(101)
				Case 0
                    LblEtat.Text = LireChaine(120)
				Case 1
                    LblEtat.Text = LireChaine(107)
			End Select

            Try
                ' Column 10, also shown in TxtPieces7, is passed to PictureBox.Load as a path or
                ' URL; a null hides the picture, and any load failure is caught and hides it too.
                If Not IsDBNull(reslocal.Tables(0).Rows(0).Item(10)) Then
                    Me.ImgPiece.Load(reslocal.Tables(0).Rows(0).Item(10))
                    Me.ImgPiece.Visible = True
                Else
                    Me.ImgPiece.Visible = False
                End If
            Catch ex As Exception
                Me.ImgPiece.Visible = False
            End Try

            reslocal.Dispose()
				
            Call AfficheGrilles()

        Else
            reslocal.Dispose()
        End If

    End Sub
	
	Private Sub AfficheGrilles()
		
		Dim res As DataSet
		Dim i As Integer
		Dim Etat As String

        ' Any error here ends the method with its message, so a grid can be left partly filled.
        Try
            OuvrirDataSet("select prets.num_pr,nl_pr,id_empr,lignes_prets.etat,id_etat,eta_id_etat,dd_pr_dem,dr_pr_dem," & "dd_pr_reel,dr_pr_reel,comdep,comret from lignes_prets,prets " & "where prets.num_pr=lignes_prets.num_pr and id_piece=" & FcStr(TxtPieces0.Text) & " order by dr_pr_dem desc,prets.num_pr,nl_pr", res)
            ' Setting the count to 1 keeps only the header row, so rows from a previously shown
            ' piece are dropped before new ones are added.
            C1FGPieces2.Rows.Count = 1
            If res.Tables(0).Rows.Count > 0 Then
                For i = 0 To res.Tables(0).Rows.Count - 1
                    ' Column 3 is turned into state text; a value outside 0 to 3 leaves Etat as it
                    ' was set for the previous row.
                    Select Case res.Tables(0).Rows(i).Item(3)
                        Case 0
                            Etat = LireChaine(42)
                        Case 1
                            Etat = LireChaine(159)
                        Case 2
                            Etat = LireChaine(175)
                        Case 3
                            Etat = LireChaine(173)
                    End Select
                    ' Each grid row is one tab-separated string of twelve fields in select order,
                    ' with the four date columns passed through AfficheDate.
                    C1FGPieces2.AddItem(res.Tables(0).Rows(i).Item(0) & vbTab & res.Tables(0).Rows(i).Item(1) & vbTab & res.Tables(0).Rows(i).Item(2) & vbTab & Etat & vbTab & res.Tables(0).Rows(i).Item(4) & vbTab & res.Tables(0).Rows(i).Item(5) & vbTab & AfficheDate(0, res.Tables(0).Rows(i).Item(6)) & vbTab & AfficheDate(0, res.Tables(0).Rows(i).Item(7)) & vbTab & AfficheDate(0, res.Tables(0).Rows(i).Item(8)) & vbTab & AfficheDate(0, res.Tables(0).Rows(i).Item(9)) & vbTab & res.Tables(0).Rows(i).Item(10) & vbTab & res.Tables(0).Rows(i).Item(11))
                Next i
                C1FGPieces2.AutoSizeCols()
            End If
            res.Dispose()

            ' Keeps only movements from the last twelve months, newest first: for example, on 15
            ' March the cutoff is 15 March of the previous year, and any date_ev on or after it is
            ' kept.
            OuvrirDataSet("select date_ev,element,numpr,idetat,objet,remavant,remapres from mvts_pieces where id_piece=" & FcStr(vgIdPiece_Info) & " and date_ev>=" & FcDate(1, DateAdd(DateInterval.Month, -12, Today)) & " order by date_ev desc", res)
            If res.Tables(0).Rows.Count > 0 Then
                ' The letters give one type per listed column: D for date_ev and T for the other
                ' six.
                RemplirC1FG_DS(C1FGPieces6, res, 1, 0, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Char() {"D"c, "T"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)
            Else
                C1FGPieces6.Rows.Count = 1
            End If
            res.Dispose()
        Catch ex As Exception
            Obj_Res_AlreTor.Message(3, ex.Message)
        End Try

    End Sub
	
    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button3.Click, _TlbPieces_Button2.Click, _TlbPieces_Button1.Click
        Dim iButton As Integer
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender

		' The clicked item's position in its toolbar picks the action: index 0 searches and any
		' other index closes the form.
		iButton = Button.Owner.Items.IndexOf(Button)

		Select Case iButton
            Case 0 '-- Chercher
                If Not boolCherche Then
                    vFrmCherchePiece = New FrmCherchePiece
                    boolCherche = True
                End If
                ' ShowDialog blocks until the search form closes; RetourValide is then checked and
                ' vgIdPiece is copied so LecturePiece reads the chosen piece.
                vFrmCherchePiece.ShowDialog()
                If RetourValide Then
                    vgIdPiece_Info = vgIdPiece
                    Call LecturePiece()
                End If
            Case Else '-- Quitter
                If boolCherche Then
                    vFrmCherchePiece.Dispose()
                End If
                Me.Close()
		End Select
	End Sub

End Class
