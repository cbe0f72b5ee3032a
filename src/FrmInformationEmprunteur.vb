Option Strict Off
Option Explicit On

''' <summary>
''' Shows the borrower whose id is in vgIdElem_Info, with its loans, and can switch to another
''' borrower through the borrower search, as FrmInformationPiece does for a piece.
''' </summary>
Friend Class FrmInformationEmprunteur
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load captions the labels, tabs and loans grid, then LectureEmprunteur fills them from the
    ''' shared vgIdElem_Info. The search button shows one FrmChercheEmprunteur, kept in this field
    ''' between searches, and reads the borrower again when RetourValide comes back True. Quit
    ''' disposes that search before closing the form.
    ''' </summary>
    Dim vFrmChercheEmprunteur As FrmChercheEmprunteur

    Private Sub FrmInformationEmprunteur_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Obj_Res_AlreTor.InitToolStrip(TlbEmpr, 2, New Short() {0, 2}, New Short() {46, 27}, New Short() {186, 22})

        LblEmpr0.Text = LireChaine(28)
        LblEmpr1.Text = LireChaine(29)
        LblEmpr2.Text = LireChaine(115)
        LblEmpr3.Text = LireChaine(31)
        LblEmpr4.Text = LireChaine(38)
        LblEmpr5.Text = LireChaine(95)
        LblEmpr6.Text = LireChaine(96)
        LblEmpr7.Text = LireChaine(97)
        LblEmpr8.Text = LireChaine(312)
        LblEmpr9.Text = LireChaine(303)
        ChkUtilisable.Text = LireChaine(77)
        ChkIntExt.Text = LireChaine(130)

        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(206)

        With C1FGPrets
            .Cols(0).Caption = LireChaine(40)
            .Cols(1).Caption = LireChaine(33)
            .Cols(2).Caption = LireChaine(291)
            .Cols(3).Caption = LireChaine(329)
            .Cols(4).Caption = LireChaine(127)
            .Cols(5).Caption = LireChaine(128)
        End With
        Init_C1FG(C1FGPrets, 1)

        LectureEmprunteur()
    End Sub

    ''' <summary>
    ''' Fills the fields and the loans of vgIdElem_Info; an unknown id changes only the title.
    ''' </summary>
    Private Sub LectureEmprunteur()
        Dim Rst As DataSet = Nothing

        Text = LireChaine(269) & " " & vgIdElem_Info
        OuvrirDataSet("select id_empr,des_elem,id_service,comm,ref_compta,numtel,numport,email,nom_resp,f_image,utilisable,int_ext from emprunteurs where id_empr=@p0", Rst, vgIdElem_Info)
        If Rst.Tables(0).Rows.Count > 0 Then
            With Rst.Tables(0).Rows(0)
                ' Columns 0 to 9 of the query go by name into TxtEmpr0 to TxtEmpr9 of Frame0, so
                ' reordering the select changes which box shows what; column 9 is f_image, the
                ' path loaded below.
                For i As Integer = 0 To 9
                    Frame0.Controls("TxtEmpr" & i).Text = AfficheStr(.Item(i))
                Next
                ' Only a utilisable value of 1 ticks the box.
                ChkUtilisable.Checked = (.Item(10) = 1)
                ' int_ext 0 is an internal borrower, as FrmEmprunteurs shows it.
                ChkIntExt.Checked = (.Item(11) = 0)
                Try
                    ' Any failure to load the picture, such as a missing file or an empty path,
                    ' only hides it and does not stop the reading.
                    ImgEmpr.Load(.Item(9))
                    ImgEmpr.Visible = True
                Catch ex As Exception
                    ImgEmpr.Visible = False
                End Try
            End With
            ' Rst is reused for the loans, so the borrower set is released here; with no borrower
            ' row the loans query is skipped and the final Dispose releases the borrower set
            ' instead.
            Rst.Dispose()

            ' The case turns etat 0 to 3 into the texts passed as @p1 to @p4, so any other state
            ' shows empty; the newest loans by dcrea_bs come first.
            OuvrirDataSet("select num_pr,case etat when 0 then @p1 when 1 then @p2 when 2 then @p3 when 3 then @p4 end,objet,id_projet,ddprdem,drprdem from prets where id_empr=@p0 order by dcrea_bs desc,num_pr", Rst, vgIdElem_Info, LireChaine(42), LireChaine(159), LireChaine(175), LireChaine(173))
            RemplirC1FG_DS(C1FGPrets, Rst, 1, 0, 6, {0, 1, 2, 3, 4, 5}, {"T"c, "T"c, "T"c, "T"c, "D"c, "D"c}, True)
        End If
        Rst.Dispose()
    End Sub

    Private Sub TlbEmpr_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbEmpr_Button1.Click, _TlbEmpr_Button3.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender

        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0 '-- Chercher
                ' The search is made once and hidden after each use; it hands back vgIdElem_Info.
                If vFrmChercheEmprunteur Is Nothing Then vFrmChercheEmprunteur = New FrmChercheEmprunteur
                vFrmChercheEmprunteur.ShowDialog()
                ' RetourValide is shared, so it is read right after ShowDialog, before anything
                ' else can change it.
                If RetourValide Then LectureEmprunteur()
            Case Else '-- Quitter
                ' The search is only hidden between uses, so it is disposed here.
                If vFrmChercheEmprunteur IsNot Nothing Then vFrmChercheEmprunteur.Dispose()
                Me.Close()
        End Select
    End Sub
End Class
