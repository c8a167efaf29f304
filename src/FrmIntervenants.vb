' A Windows form that lists staff from the personnel table in a grid, shows the selected person's
' details and their suggestions, and adds, edits, deletes, prints or closes through a toolbar.
' Load sets up the grids and combos, then LectureInterv reloads the dataset and fills the grid.
' Grid clicks, key presses and sorts call AfficheDonnee, which finds the row by matricule, fills
' the fields and then calls AfficheSuggestions. Add and edit switch on an edit mode that locks the
' toolbar and grid until CmdVA0 saves or CmdVA1 cancels, and both end through FinVA. The combo
' choices are kept in strCateg, strChef and strService, which the save writes.
Option Explicit On

Friend Class FrmIntervenants

    ''' <summary>
    ''' Holds every personnel row and is replaced on each LectureInterv; AfficheDonnee looks rows up
    ''' in it and CmdVA1 checks its row count.
    ''' </summary>
    Dim RecInterv As DataSet

    ''' <summary>
    ''' -1 when idle, 0 while adding and 2 while editing (the toolbar index of the button pressed);
    ''' the tab handler and the save both test it.
    ''' </summary>
    Dim NumActionEnCours As Short
    ''' <summary>
    ''' The matricule the edit started from, used in the update's WHERE clause so the matricule
    ''' itself can be changed; after a save it holds the new matricule to reselect.
    ''' </summary>
    Dim ValCle As String

    ''' <summary>
    ''' Values written on save; an empty string means nothing chosen, and they are set by the
    ''' display, clear and LostFocus code.
    ''' </summary>
    Dim strCateg As String
    Dim strChef As String
    Dim strService As String

    Private Sub FrmIntervenants_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = "Gestion des personnels"

        C1FGInterv.Cols(0).Caption = "Nom"
        C1FGInterv.Cols(1).Caption = "Prénom"
        C1FGInterv.Cols(2).Caption = "Matricule"
        Init_C1FG(C1FGInterv, 2S)

        CmdVA0.Image = My.Resources.Resources.ico2.ToBitmap
        CmdVA0.Cursor = Cursors.Hand
        CmdVA1.Image = My.Resources.Resources.ico3.ToBitmap
        CmdVA1.Cursor = Cursors.Hand

        ' Boutons de la barre Outils
        InitToolStrip(TlbInterv, 5, New Short() {0, 2, 4, 6, 8}, New Short() {30, 22, 23, 5, 27}, New Short() {75, 17, 18, 11, 22})

        C1FGSorties.Cols(0).Caption = "N° Suggestion"
        C1FGSorties.Cols(1).Caption = "Date"
        C1FGSorties.Cols(2).Caption = "Titre"
        C1FGSorties.Cols(3).Caption = "Points"
        Init_C1FG(C1FGSorties, 2S)

        ' Catégorie
        RemplirC1Combo(C1Cbo_Categ, "Catégorie Professionnelle", "categpro", 2, "Identifiant;Libellé", "idcategpro,libcategpro", "", "idcategpro", True, False, True, False)
        ' Service
        RemplirC1Combo(C1Cbo_Service, "Service", "services", 2, "Identifiant;Libellé", "idservice,libservice", "", "idservice", True, False, True, False)
        ' Chef d'équipe
        RemplirC1Combo(C1Cbo_Chef, "Chef d'équipe", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where chefequip=1", "nom", True, False, False, False)

        ' -1 means no add or edit is in progress, which lets the second tab be opened.
        NumActionEnCours = -1

        ' Lecture des personnels
        LectureInterv("")

    End Sub

    Private Sub LectureInterv(ByVal strSelection As String)

        If Not IsNothing(RecInterv) Then
            RecInterv.Dispose()
        End If
        ' strSelection plays no part in the query: the whole table is always reloaded, sorted by
        ' nom then prenom, and strSelection is used only to reselect a row afterwards.
        OuvrirDataSet("select * from personnel order by nom,prenom", RecInterv)
        ' Dataset columns 4, 5 and 0 go into grid columns 0, 1 and 2, so grid column 2 holds the
        ' matricule that AfficheDonnee and AfficheElement read.
        RemplirC1FG_DS(C1FGInterv, RecInterv, 1, 0, 3, New Short() {4, 5, 0}, New Char() {"T"c, "T"c, "T"c}, True)

        ' Row 0 is the caption row, so a count above 1 means at least one person was loaded.
        If C1FGInterv.Rows.Count > 1 Then

            C1FGInterv.Enabled = True
            C1FGInterv.Row = 1
            ' Items 2, 4 and 6 are the edit, delete and print buttons in the click handler; they
            ' act on the displayed person, so they are disabled when the list is empty.
            TlbInterv.Items(2).Enabled = True
            TlbInterv.Items(4).Enabled = True
            TlbInterv.Items(6).Enabled = True

            If strSelection <> "" Then
                ' On se repositionne sur l'élément sélectionné dernièrement
                AfficheElement(strSelection)
            Else
                AfficheDonnee()
            End If

        Else

            EffaceEcran()

            C1FGInterv.Enabled = False
            TlbInterv.Items(2).Enabled = False
            TlbInterv.Items(4).Enabled = False
            TlbInterv.Items(6).Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Resets the fields to the defaults of a new record: present checked, male selected, no
    ''' category, leader or service.
    ''' </summary>
    Private Sub EffaceEcran()

        TxtInterv0.Text = ""
        TxtInterv1.Text = ""
        TxtInterv2.Text = ""
        TxtEmail.Text = ""
        ChkPresent.CheckState = CheckState.Checked
        RdbHomme.Checked = True
        chkChef.Checked = False
        chkPilote.Checked = False

        strCateg = ""
        C1Cbo_Categ.Text = strCateg
        strChef = ""
        C1Cbo_Chef.Text = strChef
        TxtNomChef.Text = ""

        strService = ""
        C1Cbo_Service.Text = strService

    End Sub

    Private Sub AfficheDonnee()

        ' Afficher les données du personnel
        Dim rowIntervs As DataRow

        If C1FGInterv.Row > 0 Then

            Try
                ' Finds the dataset row whose matricule matches grid column 2; if none matches,
                ' the empty result makes (0) throw and the first row is shown instead.
                rowIntervs = RecInterv.Tables(0).Select("matricule=" & FcStr(C1FGInterv(C1FGInterv.Row, 2)))(0)
            Catch
                rowIntervs = RecInterv.Tables(0).Rows(0)
            End Try

            ' Column indexes follow the insert order in CmdVA0: 0 matricule, 1 category, 2 team
            ' leader, 3 service, 4 and 5 the name fields, 6 sexe, 7 chefequip, 8 situapers, 9
            ' peutpiloter, 10 email.
            TxtInterv0.Text = CStr(rowIntervs(0))
            TxtInterv1.Text = AfficheStr(rowIntervs(4))
            TxtInterv2.Text = AfficheStr(rowIntervs(5))
            TxtEmail.Text = AfficheStr(rowIntervs(10))

            ' Each flag column counts as set only when it equals 1, matching the 1 or 0 values
            ' CmdVA0 writes; any other sexe value shows as female.
            If rowIntervs(6) = 1 Then
                RdbHomme.Checked = True
            Else
                RdbFemme.Checked = True
            End If
            If rowIntervs(8) = 1 Then
                ChkPresent.Checked = True
            Else
                ChkPresent.Checked = False
            End If
            If rowIntervs(7) = 1 Then
                chkChef.Checked = True
            Else
                chkChef.Checked = False
            End If
            If rowIntervs(9) = 1 Then
                chkPilote.Checked = True
            Else
                chkPilote.Checked = False
            End If

            ' Catégorie
            If IsDBNull(rowIntervs(1)) Then
                strCateg = ""
            Else
                strCateg = CStr(rowIntervs(1))
            End If
            C1Cbo_Categ.Text = strCateg

            ' Chef d'équipe
            If IsDBNull(rowIntervs(2)) Then
                strChef = ""
                TxtNomChef.Text = ""
            Else
                strChef = CStr(rowIntervs(2))
                ' The leader's matricule goes in the combo and the matching name, looked up by
                ' that matricule, goes in TxtNomChef.
                TxtNomChef.Text = RechercheNomPrenomPersonnel(strChef)
            End If
            C1Cbo_Chef.Text = strChef

            ' Service
            If IsDBNull(rowIntervs(3)) Then
                strService = ""
            Else
                strService = CStr(rowIntervs(3))
            End If
            C1Cbo_Service.Text = strService

            ' Must run after TxtInterv0 is filled above, because the suggestion query filters on
            ' its text.
            AfficheSuggestions()

        End If

    End Sub

    Private Sub AfficheSuggestions()

        Dim RecSorties As DataSet = Nothing

        ' Reads only the displayed person's suggestions, oldest date first.
        OuvrirDataSet("select idsuggest,dcr_suggest,titresuggest,points from suggestions " & _
         "where matricule=" & FcStr(TxtInterv0.Text) & " order by dcr_suggest", RecSorties)

        If RecSorties.Tables(0).Rows.Count = 0 Then

            ' Keeping only the caption row empties the grid so the previous person's suggestions
            ' do not stay visible.
            C1FGSorties.Rows.Count = 1

        Else

            RemplirC1FG_DS(C1FGSorties, RecSorties, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"T"c, "D"c, "T"c, "N"c}, True)

        End If

        RecSorties.Dispose()

    End Sub

    Private Sub AfficheElement(ByVal vIdent As String)

        Dim i As Short

        i = 1
        ' Scans from the first data row until grid column 2 equals vIdent; LectureInterv passes
        ' the matricule just saved, which is expected to be in the reloaded grid.
        Do While C1FGInterv(i, 2) <> vIdent
            i = i + 1
        Loop
        C1FGInterv.Row = i
        ' Scrolls the grid so the reselected row is visible.
        C1FGInterv.ShowCell(C1FGInterv.Row, 0)

        AfficheDonnee()

    End Sub

    Private Sub tlbinterv_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbInterv_Button1.Click, _TlbInterv_Button3.Click, _TlbInterv_Button5.Click, _TlbInterv_Button7.Click, _TlbInterv_Button9.Click

        Dim i As Short
        Dim Bouton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The button's position in the toolbar picks the action: 0 add, 2 edit, 4 delete, 6 print,
        ' 8 close.
        i = Bouton.Owner.Items.IndexOf(Bouton)

        Select Case i

            Case 0, 2

                ' Locking the toolbar and grid keeps the selection fixed during the edit; only
                ' CmdVA0 or CmdVA1 leave this mode.
                TlbInterv.Enabled = False
                C1FGInterv.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraInterv0.Enabled = True
                If i = 0 Then
                    ' Initialisation pour nouvel enregistrement
                    EffaceEcran()
                End If
                ' Forces the first tab; while NumActionEnCours is not -1 the tab handler sends any
                ' switch to tab 1 back here.
                TabCInterv.SelectedIndex = 0
                NumActionEnCours = i
                ' For an add this is the cleared empty text; for an edit it is the current
                ' matricule, which the update's WHERE clause needs.
                ValCle = TxtInterv0.Text
                TxtInterv0.Focus()

            Case 4

                EcranDialogue("Suppression", "Confirmez vous la suppression définitive de cette personne ?")
                If RetourValide Then

                    Try
                        ' If the database refuses the delete, a message is shown and the list is
                        ' left as it is.
                        ExecuteSQL("delete from personnel where matricule=" & FcStr(TxtInterv0.Text))
                    Catch
                        EcranMessage("Impossible de supprimer cette personne !")
                        Exit Sub
                    End Try

                    ' Passing an empty selection reloads and shows the first person in the list.
                    LectureInterv("")

                End If

            Case 6

                ObjImpression.IdFonction = 3

                ' Builds a filter on the shown matricule, e.g. AB12 gives ({personnel.matricule} =
                ' "AB12").
                ObjImpression.ParamCourt = "({personnel.matricule} = """ & TxtInterv0.Text & """)"
                ObjImpression.ParamLong = ""

                ObjImpression.Titre = "Impression des personnels"

                ObjImpression.Imprime()

            Case 8

                ' The dataset is released before the form closes.
                If Not IsNothing(RecInterv) Then
                    RecInterv.Dispose()
                End If
                Me.Close()

        End Select

    End Sub

    Private Sub TabCInterv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabCInterv.SelectedIndexChanged

        ' Sends the user back to the first tab whenever the second is chosen during an add or
        ' edit.
        If TabCInterv.SelectedIndex = 1 And NumActionEnCours <> -1 Then TabCInterv.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Leaves edit mode but does not re-enable the grid; each caller does that itself.
    ''' </summary>
    Private Sub FinVA()

        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraInterv0.Enabled = False
        TlbInterv.Enabled = True
        NumActionEnCours = -1

    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click

        Dim vpresent As Short
        Dim vchef As Short
        Dim vpilote As Short
        Dim vsexe As Short

        Try

            ' The matricule is trimmed and upper-cased, and the result is shown back, e.g. " ab12
            ' " becomes "AB12"; the reload then reselects it by this value.
            TxtInterv0.Text = Trim(UCase(TxtInterv0.Text))

            ' Checkboxes and radio buttons become 1 or 0, the values AfficheDonnee tests for.
            If ChkPresent.Checked Then
                vpresent = 1
            Else
                vpresent = 0
            End If
            If chkChef.Checked Then
                vchef = 1
            Else
                vchef = 0
            End If
            If chkPilote.Checked Then
                vpilote = 1
            Else
                vpilote = 0
            End If
            If RdbHomme.Checked Then
                vsexe = 1
            Else
                vsexe = 0
            End If

            ' With no team leader chosen, the person is saved as their own team leader, so
            ' per_matricule is never empty; strChef stays empty if the save is refused.
            Dim strChefSaisi As String = strChef
            If strChefSaisi = "" Then
                strChefSaisi = TxtInterv0.Text
            End If

            If NumActionEnCours = 0 Then

                ' Values follow the table's column order, the same order AfficheDonnee reads by
                ' index.
                ExecuteSQL("insert into personnel values(" & FcStr(TxtInterv0.Text) & _
                    "," & FcStr(strCateg) & "," & FcStr(strChefSaisi) & "," & FcStr(strService) & "," & _
                    FcStr(TxtInterv1.Text) & "," & FcStr(TxtInterv2.Text) & "," & CStr(vsexe) & "," & _
                    CStr(vchef) & "," & CStr(vpresent) & "," & CStr(vpilote) & "," & FcStr(TxtEmail.Text) & ")")

            Else

                ' Filtering on ValCle rather than the typed matricule lets an edit rename the
                ' matricule.
                ExecuteSQL("update personnel set matricule=" & FcStr(TxtInterv0.Text) & _
                    ",nom=" & FcStr(TxtInterv1.Text) & ",prenom=" & FcStr(TxtInterv2.Text) & _
                    ",idcategpro=" & FcStr(strCateg) & ",per_matricule=" & FcStr(strChefSaisi) & ",idservice=" & FcStr(strService) & _
                    ",sexe=" & CStr(vsexe) & ",chefequip=" & CStr(vchef) & ",situapers=" & CStr(vpresent) & ",peutpiloter=" & CStr(vpilote) & _
                    ",email=" & FcStr(TxtEmail.Text) &
                     " where matricule=" & FcStr(ValCle))

            End If

            ' Refilled because the save may have changed who has chefequip=1.
            RemplirC1Combo(C1Cbo_Chef, "Chef d'équipe", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where chefequip=1", "nom", True, False, False, False)

            ValCle = TxtInterv0.Text

            C1FGInterv.Enabled = True
            ' Reloads the list and reselects the saved person by their new matricule.
            LectureInterv(ValCle)

            ' Reached only when the save succeeds; on an exception edit mode stays on so the input
            ' can be corrected.
            FinVA()

        Catch ex As Exception

            EcranMessage("Saisie incorrecte : " & ex.Message)
            Exit Sub

        End Try

    End Sub
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        ' Cancelling redisplays the selected row from the dataset, discarding what was typed; with
        ' no rows the fields are cleared instead.
        If RecInterv.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGInterv.Enabled = True
        Else
            EffaceEcran()
            C1FGInterv.Enabled = False
        End If

        FinVA()

    End Sub

    Private Sub C1FGInterv_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles C1FGInterv.AfterSort
        ' After a sort the current grid row may be a different person, so the details are
        ' refreshed.
        If C1FGInterv.Row > 0 Then AfficheDonnee()
    End Sub

    Private Sub C1FGInterv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGInterv.Click
        If C1FGInterv.Row > 0 Then AfficheDonnee()
    End Sub

    Private Sub C1FGInterv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGInterv.DoubleClick
        ' Double-clicking a row acts like the edit button.
        _TlbInterv_Button3.PerformClick()
    End Sub

    Private Sub C1FGInterv_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGInterv.KeyUp
        If C1FGInterv.Row > 0 Then AfficheDonnee()
    End Sub

    Private Sub C1Cbo_Categ_Close(ByVal sender As Object, ByVal e As EventArgs) Handles C1Cbo_Categ.Close

        ' The Close handlers move focus from category to team leader to service and then to the
        ' save button.
        C1Cbo_Chef.Select()

    End Sub
    Private Sub C1Cbo_Categ_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles C1Cbo_Categ.LostFocus

        ' Index 1 opens FrmDElem to create a new category (NumDelem 0 here, 1 for services); the
        ' combo is then refilled and the choice cleared. Index 0 or no selection also leaves
        ' strCateg empty.
        If C1Cbo_Categ.SelectedIndex = 1 Then
            ' Saisie d'une nouvelle catégorie
            NumDelem = 0
            Dim FrmElem As New FrmDElem
            FrmElem.ShowDialog()
            RemplirC1Combo(C1Cbo_Categ, "Catégorie Professionnelle", "categpro", 2, "Identifiant;Libellé", "idcategpro,libcategpro", "", "idcategpro", True, False, True, False)
            strCateg = ""
        Else
            If C1Cbo_Categ.SelectedIndex > 0 Then
                strCateg = C1Cbo_Categ.Text
            Else
                strCateg = ""
            End If
        End If

    End Sub

    Private Sub C1Cbo_Service_Close(ByVal sender As Object, ByVal e As EventArgs) Handles C1Cbo_Service.Close

        CmdVA0.Select()

    End Sub

    Private Sub C1Cbo_Service_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles C1Cbo_Service.LostFocus

        If C1Cbo_Service.SelectedIndex = 1 Then
            ' Saisie d'un nouveau service
            NumDelem = 1
            Dim FrmElem As New FrmDElem
            FrmElem.ShowDialog()
            RemplirC1Combo(C1Cbo_Service, "Service", "services", 2, "Identifiant;Libellé", "idservice,libservice", "", "idservice", True, False, True, False)
            strService = ""
        Else
            If C1Cbo_Service.SelectedIndex > 0 Then
                strService = C1Cbo_Service.Text
            Else
                strService = ""
            End If
        End If

    End Sub

    Private Sub C1Cbo_Chef_Close(ByVal sender As Object, ByVal e As EventArgs) Handles C1Cbo_Chef.Close

        C1Cbo_Service.Select()

    End Sub

    Private Sub C1Cbo_Chef_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles C1Cbo_Chef.LostFocus

        ' Any selection past index 0 is taken as a leader's matricule; this combo has no index-1
        ' creation entry.
        If C1Cbo_Chef.SelectedIndex > 0 Then
            strChef = C1Cbo_Chef.Text
            TxtNomChef.Text = RechercheNomPrenomPersonnel(strChef)
        Else
            strChef = ""
            TxtNomChef.Text = ""
        End If

    End Sub

End Class
