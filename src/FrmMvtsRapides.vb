''' <summary>
''' Across both tabs, pieces.etatsys 0 is the only state accepted for checkout and 1 the only state
''' accepted for return, and a return sets it back to 0. Loans and loan lines count as open with
''' etat 1 and are set to 2 on return.
''' </summary>
Friend Class FrmMvtsRapides

    'Form des mouvements rapides. Il comporte 2 tabs, le premier pour les sorties rapides,
    'le second pour les retours rapides. La sortie rapide permet : de sortir plusieurs
    'pièces à la fois, un peu comme si il s'agissait d'une commande pour un seul emprunteur.
    'La création de prêt ainsi effectuée correspond à autant de lignes de prêts que de pièces,
    'donc chaque pièce peut avoir une date de retour prévue différente et au besoin prolongée
    'individuellement. Le retour rapide propose de créer plusieurs retours en une fois, mais
    'les retours ainsi consignés sont complètement individualisés comme des retours
    'classiques, même si des pièces issues d'un même prêt sont retournées ensemble.
    'Attention, si lors de la saisie de la sortie rapide un emprunteur n'avait pas de
    'télèphone et qu'on lui en met un, il faut qu'il soit mis à jour dans l'enregistrement
    'de l'emprunteur : mettre à jour cette info en sortant du champ "téléphone" lors de la
    'sortie rapide.
    Private Sub MvtsRapides_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '-- Libelles

        Me.Text = LireChaine(321)                 'Mise à jour rapide

        Me.TabPage1.Text = LireChaine(319)        'Sorties rapides
        Me.TabPage2.Text = LireChaine(320)        'Retours rapides


        '-- Boutons VA

        Call Obj_Res_AlreTor.InitBouton(Me.CmdVA0, 2, 0, 0)         'Créer prêt
        Call Obj_Res_AlreTor.InitBouton(Me.CmdVA1, 3, 0, 0)         'Quitter
        Call Obj_Res_AlreTor.InitBouton(Me.CmdVA2, 2, 0, 0)         'Créer retours
        Call Obj_Res_AlreTor.InitBouton(Me.CmdVA3, 3, 0, 0)         'Quitter

        ' The third character of DroitsUtilisateur must be "1" for the create-borrower button to
        ' be shown.
        If Mid(DroitsUtilisateur, 3, 1) = "1" Then
            Call Obj_Res_AlreTor.InitBouton(Me.cmdCreer, 30, 0, 75) 'Créer emprunteur
        Else
            Me.cmdCreer.Visible = False
        End If

        Call Obj_Res_AlreTor.InitBouton(Me.cmdInfoEmpr, 18, 0, 228) 'Informations emprunteur

        '-- Toolbars

        Call Obj_Res_AlreTor.InitToolStrip(Me.TlbMvts, 1, New Short() {0}, New Short() {27}, New Short() {22})

        Call Obj_Res_AlreTor.InitToolStrip(Me.TlbFonctions, 1, New Short() {0}, New Short() {40}, New Short() {214})

        '-- Labels


        'sorties rapides
        Me.lblSortie0.Text = LireChaine(37)     'Emprunteur
        Me.lblSortie1.Text = LireChaine(128)     'Date de retour prévue
        Me.lblSortie2.Text = LireChaine(121)    'Code_barres

        'retours rapides
        Me.LblRetour0.Text = LireChaine(121)    'Code_barres


        ' Column indexes are shared with AjoutNS and CreaPret: 0 barcode, 1 id_piece, 2 title, 3
        ' the id_etat value read from pieces. CreaPret writes column 3 to the loan line and passes
        ' it to SortirPieceMagAdr.
        Me.C1FGSorties.Cols(0).Caption = LireChaine(121)    'Code barres
        Me.C1FGSorties.Cols(1).Caption = LireChaine(28)     'Id_pièce
        Me.C1FGSorties.Cols(2).Caption = LireChaine(29)     'Titre
        Me.C1FGSorties.Cols(3).Caption = LireChaine(33)     'Num_inv
        Call Init_C1FG(Me.C1FGSorties, 2)
        ' CmdVA2 reads columns 1, 3, 4 and 5 of this grid as piece, borrower, loan number and line
        ' number, in the order RetourNS adds them.
        Me.C1FGRetours.Cols(0).Caption = LireChaine(121)    'Code barres
        Me.C1FGRetours.Cols(1).Caption = LireChaine(28)     'Id_pièce
        Me.C1FGRetours.Cols(2).Caption = LireChaine(29)     'Titre
        Me.C1FGRetours.Cols(3).Caption = LireChaine(37)     'Emprunteur
        Me.C1FGRetours.Cols(4).Caption = LireChaine(40)     'Num_pret
        Me.C1FGRetours.Cols(5).Caption = LireChaine(30)     'Ligne
        Call Init_C1FG(Me.C1FGRetours, 2)

        '-- Autres libellés
        Me.chkAjout.Text = LireChaine(374)  'Permanent
        Me.chkAjout2.Text = Me.chkAjout.Text
        Me.chkFermer.Text = LireChaine(383) 'Fermer à la validation

        '-- Textes par défaut
        Me.TxtSortie1.Text = AfficheDate(0, Today)
        Me.LblMess.Text = ""

        '-- Grille de sortie
        Me.CmdVA0.Enabled = False
        Me.TxtSortie0.Select()

    End Sub

    Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click

        ' With chkFermer unchecked, the button clears the item grid and keeps the borrower and
        ' date for another loan.
        If Me.chkFermer.Checked Then
            Me.Close()
            Exit Sub
        End If

        Me.C1FGSorties.Rows.Count = 1
        Me.TxtSortie2.Text = ""
        Me.TxtSortie0.Select()

    End Sub

    ''' <summary>
    ''' CmdVA0 has two roles: with text in the barcode box it only adds that item. The loan is
    ''' created only when the box is empty, the date is valid and the grid has at least one item.
    ''' </summary>
    Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        If Me.TxtSortie2.Text <> "" Then        'Si le id-pièce est non vide
            If Not AjoutNS() Then Exit Sub      'alors on considère que c'est un ajout
            Me.TxtSortie2.Text = ""
        Else                                    'sinon, c'est que l'on veut valider
            If Not IsDate(Me.TxtSortie1.Text) Then
                GoTo Erreur
            End If
            If Me.C1FGSorties.Rows.Count > 1 Then
                ' The first repeated barcode rejects the whole validation.
                If Not TestDoublon() Then Exit Sub
                CreaPret()
                If Me.chkFermer.Checked Then
                    Me.Close()
                Else
                    Me.TxtSortie0.Select()
                End If
            Else
                Beep()
            End If
            Exit Sub
        End If
        Exit Sub

Erreur:
        Obj_Res_AlreTor.Message(26, "")
    End Sub

    ''' <summary>
    ''' Returns False after message 322 as soon as two rows share the barcode in column 0, and True
    ''' only when all pairs differ. n rows make n(n-1)/2 comparisons; 4 rows give 6.
    ''' </summary>
    Private Function TestDoublon() As Boolean

        Dim Ligne1 As Integer
        Dim Ligne2 As Integer

        'La procédure teste si des pièces difféntes portent le même code-barres.
        For Ligne1 = 1 To Me.C1FGSorties.Rows.Count - 1
            For Ligne2 = Ligne1 + 1 To Me.C1FGSorties.Rows.Count - 1
                If Me.C1FGSorties(Ligne1, 0) = Me.C1FGSorties(Ligne2, 0) Then
                    Obj_Res_AlreTor.Message(322, "")
                    Exit Function
                End If
            Next Ligne2
        Next Ligne1

        TestDoublon = True

    End Function

    Private Sub CreaPret()

        '-- On fait entrer toutes les pièces validées dans le contexte
        '   d'une seule création de prêt. Ce procédé nous permet dans une
        '   certaine mesure de traiter les transactions plus rapidement.

        '-- Lancement de la transaction
        vgTransaction = vgConnexion.BeginTransaction()

        ' The loan number is composed inside the Try, so a failure there also rolls back the
        ' transaction.
        Try
            '-- Création du num_prêt
            vgNumPret = ComposeNum()

            '-- Création du prêt
            ExecuteSQL("insert into prets values(" & _
                       FcStr(vgNumPret) & "," & _
                       "null," & _
                       FcStr(Me.TxtSortie0.Text) & "," & _
                       "null," & _
                       "null," & _
                       FcDate(1, Today) & "," & _
                       FcDate(1, Today) & "," & _
                       FcDate(1, Me.TxtSortie1.Text) & "," & _
                       "0,1,0)")

            '-- Création des lignes de prêt
            Dim Ligne As Integer

            For Ligne = 1 To Me.C1FGSorties.Rows.Count - 1

                '-- on crée n lignes de prêt
                ExecuteSQL("insert into lignes_prets values(" & _
                           FcStr(vgNumPret) & "," & _
                           CStr(Ligne) & "," & _
                           FcStr(Me.C1FGSorties(Ligne, 1)) & "," & _
                           FcStr(Me.C1FGSorties(Ligne, 3)) & "," & _
                           "null,1," & _
                           FcDate(1, Today) & "," & _
                           FcDate(1, Today) & "," & _
                           FcDate(1, Me.TxtSortie1.Text) & "," & _
                           "null,null,null)")

                '-- On sort la pièce du magasin
                SortirPieceMagAdr(Me.C1FGSorties(Ligne, 1), _
                                  Today, _
                                  Me.TxtSortie0.Text, _
                                  Me.C1FGSorties(Ligne, 3), _
                                  "", _
                                  "")
            Next Ligne

            '-- Validation de la transaction
            vgTransaction.Commit()

        Catch ex As Exception

            '-- Annulation de la transaction
            vgTransaction.Rollback()

            Obj_Res_AlreTor.Message(375, ex.Message)
            Exit Sub
        End Try

        ' Reached only after commit; on failure the grid is kept so the same items can be
        ' validated again.
        Me.C1FGSorties.Rows.Count = 1

    End Sub 'fin de procédure CreaPret


    ''' <summary>
    ''' The search form is driven by globals: SelGrEquip and vgInutilisableOK are set before it
    ''' opens, and RetourValide and vgIdElem are read after it closes.
    ''' </summary>
    Private Sub CmdEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEquip.Click

        '-- Préparation de la fiche avec ces informations
        SelGrEquip = 0
        vgInutilisableOK = False

        Dim frm As New FrmRechEmpr()
        frm.PreChargement()

        '-- Affichage de la form en mode 'dialog'
        Call frm.ShowDialog()

        '-- On teste si la sortie se réalise dans sa form 'parent' ou dans celle ci.
        If RetourValide Then
            Me.TxtSortie0.Text = vgIdElem
            Call AfficheInfoEmprunteur()
            Me.TxtSortie2.Select()
        End If

    End Sub

    '-- si le champs date est dblclique, déclenche un SelectAll
    Private Sub TxtSortie1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSortie1.DoubleClick
        DoubleClicChampDate(eventSender)
    End Sub

    '-- En sortie du champs date, déclenche un controle de la saisie
    Private Sub TxtSortie1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSortie1.Leave
        QuitteChampDate(eventSender)
    End Sub

    '-- A chaque frappe dans le champs date, controle la saisie
    Private Sub TxtSortie1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSortie1.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    Private Sub cmdAjout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAjout.Click
        If AjoutNS() Then Me.TxtSortie2.Text = ""
        Me.TxtSortie2.Select()
    End Sub


    ''' <summary>
    ''' Returns True when the item was added, and also when its barcode is already in the grid, in
    ''' which case nothing is added; callers clear the box on True. Returns False when no piece or
    ''' several pieces match, or when the piece has a non-zero etatsys.
    ''' </summary>
    Private Function AjoutNS() As Boolean
        Dim Reuss As Boolean = False
        Dim recpiece As DataSet
        Dim Ix As Integer
        Dim Doublon As Boolean = False

        '-- On élimine les caractères superflus pour rendre le select compatible ORACLE ET ACCESS
        Me.TxtSortie2.Text = UCase(Trim(Me.TxtSortie2.Text))
        '--vérifie si code barre existe déjà
        If Me.C1FGSorties.Rows.Count > 1 Then
            For Ix = 1 To Me.C1FGSorties.Rows.Count - 1
                If (C1FGSorties(Ix, 0)).ToString() = Me.TxtSortie2.Text Then
                    Doublon = True
                    Reuss = True
                    ' Moving Ix to the last index ends the For loop after this pass, since the
                    ' bound was fixed at entry.
                    Ix = Me.C1FGSorties.Rows.Count - 1
                End If
            Next
        End If
        If Not Doublon Then
            '--vérifie si code barre existe et si la pièce n'est pas déjà en sortie
            OuvrirDataSet("select id_piece,des_piece,id_etat,etatsys from pieces where cbarres=" & FcStr(Me.TxtSortie2.Text), recpiece)
            If recpiece.Tables(0).Rows.Count = 1 Then
                ' Column 3 of the query is etatsys; only 0 is accepted for checkout.
                If recpiece.Tables(0).Rows(0).Item(3) <> 0 Then
                    Obj_Res_AlreTor.Message(197, "")
                    Reuss = False
                Else
                    ' <VERSION_ENTREPOT start>
                    Me.C1FGSorties.AddItem(Me.TxtSortie2.Text & vbTab & recpiece.Tables(0).Rows(0).Item(0) & vbTab & recpiece.Tables(0).Rows(0).Item(1) & vbTab & AfficheStr(recpiece.Tables(0).Rows(0).Item(2)))
                    ' <VERSION_ENTREPOT end>
                    Reuss = True
                    Me.C1FGSorties.AutoSizeCols()
                End If
            Else
                If recpiece.Tables(0).Rows.Count = 0 Then
                    Obj_Res_AlreTor.Message(106, "")     'pas d'enr
                Else
                    Obj_Res_AlreTor.Message(108, "")     'trop d'enr
                End If
                Reuss = False
            End If
            recpiece.Dispose()
        End If
        Return Reuss
    End Function

    Private Sub cmdEffacer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEffacer.Click
        'effacer le deuxième textBox
        Me.TxtSortie2.Text = ""
        Me.TxtSortie2.Focus()
    End Sub

    'Suppression de code_barres ou changement d'emprunteur
    Private Sub TxtSortie0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtSortie0.KeyPress
        ' Enter moves focus to the barcode box, and the resulting LostFocus runs
        ' AfficheInfoEmprunteur; the key itself is swallowed.
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        If Keyascii = 13 Then
            Keyascii = 0
            '-- liberer le prochain focus à la réception d'un changement
            Me.TxtSortie2.Select()
        End If
        eventArgs.KeyChar = Chr(Keyascii)
        If Keyascii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every exit from the borrower box, so changing the id always rechecks the borrower
    ''' and may disable CmdVA0.
    ''' </summary>
    Private Sub TxtSortie0_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSortie0.LostFocus
        AfficheInfoEmprunteur()
    End Sub

    'affiche les infos prêteur dans le label
    Private Sub AfficheInfoEmprunteur()
        Dim RecEmpr As DataSet
        Dim NbPret As Integer = 0
        Dim NbRetard As Integer = 0
        Dim Ix As Integer
        Me.TxtSortie0.Text = Trim(UCase(Me.TxtSortie0.Text))
        Me.CmdVA0.Enabled = False
        If Me.TxtSortie0.Text <> "" Then
            OuvrirDataSet("select utilisable,f_image from emprunteurs where id_empr=" & FcStr(Me.TxtSortie0.Text), RecEmpr)
            If RecEmpr.Tables(0).Rows.Count = 0 Then
                RecEmpr.Dispose()
                Me.LblMess.Text = LireChaine(26)
                Me.LblMess.ForeColor = Color.Red
                Me.ImgEmpr.Visible = False
            Else
                If RecEmpr.Tables(0).Rows(0).Item(0) = 1 Then
                    'affiche image
                    Try
                        ' A photo that cannot be loaded only hides the picture; it does not block
                        ' the checkout.
                        If Not IsDBNull(RecEmpr.Tables(0).Rows(0).Item(1)) Then
                            Me.ImgEmpr.Load(RecEmpr.Tables(0).Rows(0).Item(1))
                            Me.ImgEmpr.Visible = True
                        Else
                            Me.ImgEmpr.Visible = False
                        End If
                    Catch
                        Me.ImgEmpr.Visible = False
                    End Try
                    RecEmpr.Dispose()
                    'affiche info + image
                    OuvrirDataSet("select drprdem from prets where id_empr=" & FcStr(Me.TxtSortie0.Text) & " and etat=1", RecEmpr)
                    ' Open loans are prets with etat 1, and a loan is late when its drprdem is
                    ' before today. Example: 3 open loans with one due yesterday show "3 … (1 …"
                    ' in red; with no late loan the text is blue.
                    NbPret = RecEmpr.Tables(0).Rows.Count
                    For Ix = 0 To RecEmpr.Tables(0).Rows.Count - 1
                        If RecEmpr.Tables(0).Rows(Ix).Item(0) < Today Then
                            NbRetard = NbRetard + 1
                        End If
                    Next Ix
                    RecEmpr.Dispose()
                    If NbPret > 0 Then
                        Me.LblMess.Text = CStr(NbPret) & " " & LireChaine(323) & " (" & CStr(NbRetard) & " " & LireChaine(324)
                        If NbRetard = 0 Then
                            Me.LblMess.ForeColor = Color.Blue
                        Else
                            Me.LblMess.ForeColor = Color.Red
                        End If
                    Else
                        Me.LblMess.Text = LireChaine(325)
                        Me.LblMess.ForeColor = Color.Black
                    End If
                    Me.CmdVA0.Enabled = True
                Else
                    Me.LblMess.Text = LireChaine(158)
                    Me.LblMess.ForeColor = Color.Red
                    Me.ImgEmpr.Visible = False
                End If
            End If
        Else
            Me.LblMess.Text = ""
            Me.ImgEmpr.Visible = False
        End If

    End Sub

    'bouton fermeture + barre d'outil spécifique à la form
    Private Sub _TlbLignes_Button1_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles _TlbLignes_Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Row 0 is the header and Row is negative with no selection, so only a data row of the visible
    ''' tab's grid is removed.
    ''' </summary>
    Private Sub _TlbFonctions_Button1_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click
        If Me.TabCMvt.SelectedIndex = 0 Then
            If Me.C1FGSorties.Row > 0 Then
                Me.C1FGSorties.RemoveItem(Me.C1FGSorties.Row)
            End If
        Else
            If Me.C1FGRetours.Row > 0 Then
                Me.C1FGRetours.RemoveItem(Me.C1FGRetours.Row)
            End If
        End If
    End Sub

    Private Sub cmdInfoEmpr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInfoEmpr.Click
        ' The id reaches the information form through vgIdElem_Info.
        If Me.TxtSortie0.Text <> "" Then
            vgIdElem_Info = Trim(UCase(Me.TxtSortie0.Text))
            Dim frm As New FrmInformationEmprunteur()
            Call frm.ShowDialog()
        Else
            Beep()
        End If
    End Sub

    'effacer le deuxième textBox
    Private Sub CmdEffacer2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEffacer2.Click
        Me.TxtRetour0.Text = ""
        Me.TxtRetour0.Focus()
    End Sub

    'changement des boutons de la VA suivant le tab
    Private Sub TabCMvt_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabCMvt.SelectedIndexChanged
        ' The two pairs of action buttons sit at the same place; only the pair for the visible tab
        ' is shown.
        If Me.TabCMvt.SelectedIndex = 0 Then
            Me.CmdVA2.Visible = False
            Me.CmdVA3.Visible = False
            Me.CmdVA0.Visible = True
            Me.CmdVA1.Visible = True
            Me.TxtSortie0.Select()
        Else
            Me.CmdVA0.Visible = False
            Me.CmdVA1.Visible = False
            Me.CmdVA2.Visible = True
            Me.CmdVA3.Visible = True
            Me.TxtRetour0.Select()
        End If
    End Sub

    'Ajout d'un retour en non supervisé avec vérification des doublons
    Private Function RetourNS() As Boolean
        Me.TxtRetour0.Text = UCase(Trim(Me.TxtRetour0.Text))
        Dim Reuss As Boolean = False
        Dim recpiece As DataSet
        Dim IdPiece As String
        Dim Titre As String
        Dim Ix As Integer
        Dim Doublon As Boolean = False
        Dim Numpret As String
        Dim NLpret As Integer

        '--vérifie si code barre existe déjà
        If Me.C1FGRetours.Rows.Count > 1 Then
            For Ix = 1 To Me.C1FGRetours.Rows.Count - 1
                If (C1FGRetours(Ix, 0)).ToString() = Me.TxtRetour0.Text Then
                    Doublon = True
                    Reuss = False
                    Ix = Me.C1FGRetours.Rows.Count - 1
                    Me.TxtRetour0.Text = ""
                End If
            Next
        End If

        If Not Doublon Then
            '--vérifie si code barre existe et si la pièce est bien en sortie
            OuvrirDataSet("select etatsys,id_piece,des_piece from pieces where cbarres=" & FcStr(Me.TxtRetour0.Text), recpiece)
            If recpiece.Tables(0).Rows.Count = 1 Then
                If recpiece.Tables(0).Rows(0).Item(0) <> 1 Then
                    Obj_Res_AlreTor.Message(326, "")
                    Reuss = False
                Else
                    IdPiece = recpiece.Tables(0).Rows(0).Item(1)
                    Titre = recpiece.Tables(0).Rows(0).Item(2)
                    recpiece.Dispose()
                    OuvrirDataSet("select num_pr,nl_pr from lignes_prets where id_piece=" & FcStr(IdPiece) & " and etat=1", recpiece)
                    ' No open line, or more than one, for the piece gives message 327 and adds no
                    ' row.
                    If recpiece.Tables(0).Rows.Count = 1 Then
                        Numpret = recpiece.Tables(0).Rows(0).Item(0)
                        NLpret = recpiece.Tables(0).Rows(0).Item(1)
                        recpiece.Dispose()
                        OuvrirDataSet("select id_empr from prets where num_pr=" & FcStr(Numpret), recpiece)
                        Me.C1FGRetours.AddItem(Me.TxtRetour0.Text & vbTab & IdPiece & vbTab & Titre & vbTab & recpiece.Tables(0).Rows(0).Item(0) & vbTab & Numpret & vbTab & NLpret)
                        Reuss = True
                        Me.C1FGRetours.AutoSizeCols()
                    Else
                        Obj_Res_AlreTor.Message(327, "")
                        Reuss = False
                    End If
                End If
            Else
                If recpiece.Tables(0).Rows.Count = 0 Then
                    Obj_Res_AlreTor.Message(106, "")     'pas d'enr
                Else
                    Obj_Res_AlreTor.Message(108, "")     'trop d'enr
                End If
                Reuss = False
            End If
            recpiece.Dispose()
        End If
        Return Reuss
    End Function

    Private Sub CmdPlus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPlus.Click
        If RetourNS() Then Me.TxtRetour0.Text = ""
        Me.TxtRetour0.Select()
    End Sub

    Private Sub CmdVA3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA3.Click
        If Me.chkFermer.Checked Then
            Me.Close()
            Exit Sub
        End If

        Me.C1FGRetours.Rows.Count = 1
        Me.TxtRetour0.Text = ""
        Me.TxtRetour0.Select()
    End Sub

    ''' <summary>
    ''' Returns are committed row by row, each in its own transaction, so a failure on one row
    ''' leaves earlier rows returned and later rows still processed. A non-empty barcode box is
    ''' first added through RetourNS; if that fails, nothing is returned.
    ''' </summary>
    Private Sub CmdVA2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA2.Click
        Dim Ix As Integer
        Dim RsPret As DataSet
        Dim RsSituation As DataSet

        If Me.TxtRetour0.Text <> "" Then
            If Not RetourNS() Then Exit Sub Else Me.TxtRetour0.Text = ""
        End If

        If Me.C1FGRetours.Rows.Count > 1 Then
            Ix = 1
            While Ix < Me.C1FGRetours.Rows.Count
                'boucle sur la grille
                vgIdPiece = Me.C1FGRetours(Ix, 1)
                vgIdElem = Me.C1FGRetours(Ix, 3)
                vgNumPret = Me.C1FGRetours(Ix, 4)
                vgNLPret = Me.C1FGRetours(Ix, 5)
                ' The departure state and both comments of the loan line are read before the
                ' transaction and copied into the movement row.
                OuvrirDataSet("select eta_id_etat,comdep,comret from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CStr(vgNLPret), RsPret)
                Try
                    '-- Lancement de la transaction
                    vgTransaction = vgConnexion.BeginTransaction()
                    ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
                    ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(53)) & "," & FcDate(2, Now) & ",0," & _
                                        FcStr(vgIdElem) & "," & FcStr(vgNumPret) & ",2," & FcStr(RsPret.Tables(0).Rows(0).Item(0)) & "," & _
                                        FcStr(RsPret.Tables(0).Rows(0).Item(1)) & "," & FcStr(RsPret.Tables(0).Rows(0).Item(2)) & ")")
                    ExecuteSQL("update lignes_prets set etat=2,dr_pr_reel=" & _
                               FcDate(1, Today) & _
                               " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CStr(vgNLPret))

                    '-- Validation de la transaction
                    vgTransaction.Commit()

                    ' The loan itself is marked etat 2 only when none of its lines is left with
                    ' etat other than 2. Example: returning the last open line of a 3-line loan
                    ' finds 0 rows and closes the loan; returning 1 of 3 leaves it open.
                    OuvrirDataSet("select nl_pr from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and etat<>2", RsSituation)
                    If RsSituation.Tables(0).Rows.Count = 0 Then
                        ExecuteSQL("update prets set etat=2 where num_pr=" & FcStr(vgNumPret))
                    End If
                    RsSituation.Dispose()
                    ' ----- fin rendre la ligne retour
                    'supprimer l'élément de la grille
                    Me.C1FGRetours.RemoveItem(Ix)
                Catch ex As Exception
                    '-- Annulation de la transaction
                    vgTransaction.Rollback()
                    Obj_Res_AlreTor.Message(328, Me.C1FGRetours(Ix, 1) & " - " & Me.C1FGRetours(Ix, 2))
                    ' A successful row is removed, which shifts the next row into Ix, so Ix only
                    ' advances on failure. Example: rows 1 to 3 with row 2 failing: row 1 is
                    ' returned and removed, old row 2 is now at 1, fails, and Ix becomes 2; old
                    ' row 3 is returned and removed, leaving only the failed row.
                    Ix = Ix + 1
                End Try

                RsPret.Dispose()

            End While
            ' Closing only when the grid is back to its header row keeps failed rows on screen for
            ' another try.
            If Me.chkFermer.Checked And Me.C1FGRetours.Rows.Count = 1 Then
                Me.Close()
            End If
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' With chkAjout2 checked (the default), Enter adds the barcode at once. Otherwise it moves
    ''' focus to CmdPlus, so a second Enter presses it. The box is cleared only on success.
    ''' </summary>
    Private Sub TxtRetour0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtRetour0.KeyPress
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        If Keyascii = 13 Then
            If Me.chkAjout2.Checked Then
                If RetourNS() Then Me.TxtRetour0.Text = ""
                Me.TxtRetour0.Select()
            Else
                Me.CmdPlus.Select()
            End If
            Keyascii = 0
        End If
        eventArgs.KeyChar = Chr(Keyascii)
        If Keyascii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as TxtRetour0_KeyPress, using chkAjout, AjoutNS and cmdAjout.
    ''' </summary>
    Private Sub TxtSortie2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtSortie2.KeyPress
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        If Keyascii = 13 Then
            If Me.chkAjout.Checked Then
                If AjoutNS() Then Me.TxtSortie2.Text = ""
                Me.TxtSortie2.Select()
            Else
                Me.cmdAjout.Select()
            End If
            Keyascii = 0
        End If
        eventArgs.KeyChar = Chr(Keyascii)
        If Keyascii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The + button is needed only when Enter does not add directly.
    ''' </summary>
    Private Sub chkAjout_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAjout.CheckedChanged
        Me.cmdAjout.Visible = Not Me.chkAjout.Checked
    End Sub
    Private Sub chkAjout2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAjout2.CheckedChanged
        Me.CmdPlus.Visible = Not Me.chkAjout2.Checked
    End Sub

    ''' <summary>
    ''' The typed id pre-fills the new-borrower form. On ValidDialogue, the created id comes back in
    ''' vgIdElem and is checked like a typed one.
    ''' </summary>
    Private Sub cmdCreer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCreer.Click
        Dim frmCreerEmprunteur As New FrmCreerEmprunteur()
        frmCreerEmprunteur.TxtEmpr0.Text = Me.TxtSortie0.Text
        Call frmCreerEmprunteur.ShowDialog()
        If ValidDialogue Then
            Me.TxtSortie0.Text = vgIdElem
            Call AfficheInfoEmprunteur()
        End If
    End Sub

End Class
