Imports System.Windows.Forms

Public Class FrmUtilisateurs

    ''' <summary>
    ''' Holds the pending edit: -1 when idle, 0 while adding a user and 2 while changing the
    ''' selected one. CmdVA0_Click reads it to choose between an insert and an update.
    ''' </summary>
    Dim NumActionEnCours As Int16
    ''' <summary>
    ''' Holds every row of utilisateurs, loaded by LectureUtil. AfficheDonnee reads the grid's
    ''' selected user back from it by identifier.
    ''' </summary>
    Dim vRecUtil As DataSet
    ''' <summary>
    ''' Holds the identifier captured when editing starts. It is the key in the update's where
    ''' clause, so the identifier column itself can be changed. After a save it holds the new
    ''' identifier so that user is reselected.
    ''' </summary>
    Dim ValCle As String
    ''' <summary>
    ''' Holds the matricule of the chosen team leader, or empty for none. This, not the combo text,
    ''' is what gets written to the matricule column.
    ''' </summary>
    Dim strChef As String

    Private Sub FrmUtilisateurs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = "Gestion des utilisateurs"
        C1FGUtilisateurs.Cols(0).Caption = "Identifiant"
        C1FGUtilisateurs.Cols(1).Caption = "Nom"
        C1FGUtilisateurs.Cols(2).Caption = "Prénom"

        Call Init_C1FG(C1FGUtilisateurs, 2)

        CmdVA0.Image = My.Resources.ico2.ToBitmap
        CmdVA0.Cursor = Cursors.Hand
        CmdVA1.Image = My.Resources.ico3.ToBitmap
        CmdVA1.Cursor = Cursors.Hand
        InitToolStrip(TlbUtil, 4, {0, 2, 4, 6}, {30, 22, 23, 27}, {75, 17, 18, 22})
        ' Starts idle, with no add or edit pending.
        NumActionEnCours = -1
        ' Lists only active team leaders (chefequip=1 and situapers=1), sorted by name.
        RemplirC1Combo(C1Cbo_Em, "Chef d'équipe", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where chefequip=1 and situapers=1", "nom", True, False, True, False)

        strChef = ""
        ' An empty selection makes LectureUtil show whichever user is on the first grid row.
        Call LectureUtil("")
    End Sub

#Region "Deplacement"
    Private Sub C1Cbo_Em_Close(sender As Object, e As EventArgs) Handles C1Cbo_Em.Close
        TxtUtil0.Select()
    End Sub
    Private Sub C1Cbo_Em_LostFocus(sender As Object, e As EventArgs) Handles C1Cbo_Em.LostFocus
        ' Only an index above 1 is a real leader. Index 1 opens FrmIntervenants and then refills
        ' the list so new staff appear. Indexes 0 and 1 both end with no leader.
        If C1Cbo_Em.SelectedIndex > 1 Then
            strChef = C1Cbo_Em.Text
            TxtNomChef.Text = RechercheNomPrenomPersonnel(strChef)
        Else
            If C1Cbo_Em.SelectedIndex = 1 Then
                Dim FrmIntervenant As New FrmIntervenants
                FrmIntervenant.ShowDialog()
                RemplirC1Combo(C1Cbo_Em, "Chef d'équipe", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where chefequip=1 and situapers=1", "nom", True, False, True, False)
            End If
            strChef = ""
            TxtNomChef.Text = ""
        End If
    End Sub
#End Region
    Private Sub LectureUtil(strSelection As String)

        ' Releases the previous dataset before OuvrirDataSet fills the variable again.
        If IsNothing(vRecUtil) = False Then vRecUtil.Dispose()
        OuvrirDataSet("select * from utilisateurs order by iduser", vRecUtil)
        RemplirC1FG_DS(C1FGUtilisateurs, vRecUtil, 1, 0, 3, {0, 2, 3}, {"T"c, "T"c, "T"c}, True)
        ' Data starts at grid row 1, so more than one row means at least one user exists.
        If C1FGUtilisateurs.Rows.Count > 1 Then
            C1FGUtilisateurs.Enabled = True
            C1FGUtilisateurs.Row = 1
            ' Items 2 and 4 are the edit and delete buttons handled in TlbUtil_ButtonClick. They
            ' stay enabled only while there is a user to act on.
            TlbUtil.Items(2).Enabled = True
            TlbUtil.Items(4).Enabled = True
            If strSelection <> "" Then
                Call AfficheElement(strSelection)
            Else
                Call AfficheDonnee()
            End If
        Else
            Call EffaceEcran()
            C1FGUtilisateurs.Enabled = False
            TlbUtil.Items(2).Enabled = False
            TlbUtil.Items(4).Enabled = False
        End If

    End Sub

    Private Sub EffaceEcran()

        TxtUtil0.Text = ""
        TxtUtil1.Text = ""
        TxtUtil2.Text = ""
        TxtUtil3.Text = ""
        TxtUtil4.Text = ""
        TxtUtil5.Text = ""
        ChkDr0.Checked = False
        ' These are the defaults for a new user: the first right is off, and the second and third
        ' are on.
        ChkDr1.Checked = True
        ChkDr2.Checked = True
        TxtNomChef.Text = ""
        C1Cbo_Em.SelectedIndex = 0
        strChef = ""
    End Sub
    Private Sub AfficheDonnee()

        Dim row0 As DataRow
        If C1FGUtilisateurs.Row > 0 Then
            Try
                ' The user is found by the identifier in grid column 0, not by row position, so
                ' the lookup still works after sorting reorders the grid. If the lookup fails, the
                ' first dataset row is shown.
                row0 = vRecUtil.Tables(0).Select("iduser=" & FcStr(C1FGUtilisateurs(C1FGUtilisateurs.Row, 0)))(0)
            Catch ex As Exception
                row0 = vRecUtil.Tables(0).Rows(0)
            End Try
            ' Column positions follow the insert order in CmdVA0_Click: 0 iduser, 1 matricule, 2
            ' nomuser, 3 prenom, 4 mdp, 5 droits, 6 email, 7 repertoire.
            TxtUtil0.Text = row0(0)
            TxtUtil1.Text = AfficheStr(row0(2))
            TxtUtil2.Text = AfficheStr(row0(3))
            TxtUtil3.Text = AfficheStr(row0(4))
            TxtUtil4.Text = AfficheStr(row0(6))
            TxtUtil5.Text = AfficheStr(row0(7))
            ' A null matricule means the user has no team leader.
            If IsDBNull(row0(1)) Then
                C1Cbo_Em.SelectedIndex = 0
                TxtNomChef.Text = ""
                strChef = ""
            Else
                C1Cbo_Em.Text = row0(1)
                TxtNomChef.Text = RechercheNomPrenomPersonnel(C1Cbo_Em.Text)
                strChef = C1Cbo_Em.Text
            End If


            ' droits is a three-character string of 0/1 flags, one per checkbox in order. For
            ' example, "101" checks ChkDr0 and ChkDr2 and clears ChkDr1.
            If CDbl(Mid(row0(5), 1, 1)) = 1 Then
                ChkDr0.Checked = True
            Else
                ChkDr0.Checked = False
            End If

            If CDbl(Mid(row0(5), 2, 1)) = 1 Then
                ChkDr1.Checked = True
            Else
                ChkDr1.Checked = False
            End If
            If CDbl(Mid(row0(5), 3, 1)) = 1 Then
                ChkDr2.Checked = True
            Else
                ChkDr2.Checked = False
            End If

        End If
    End Sub
    Private Sub AfficheElement(ByVal vIdent As String)

        Dim i As Int16

        i = 1
        ' Scans grid rows from 1 to the first row whose identifier column equals vIdent.
        While C1FGUtilisateurs(i, 0) <> vIdent
            i += 1
        End While
        C1FGUtilisateurs.Row = i
        C1FGUtilisateurs.ShowCell(C1FGUtilisateurs.Row, 0)
        Call AfficheDonnee()

    End Sub

    Private Sub TlbUtil_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbInterv_Button1.Click, _TlbInterv_Button3.Click, _TlbInterv_Button5.Click, _TlbInterv_Button7.Click

        ' The buttons handled here sit at positions 0, 2, 4 and 6: add, edit, delete and close.
        Dim Index As Short = TlbUtil.Items.IndexOf(eventSender)
        Select Case Index
            ' Add and edit both lock the toolbar and grid and open the entry frame until FinVA
            ' runs. Add clears the fields first, so ValCle is empty for an add and holds the
            ' current identifier for an edit.
            Case 0, 2
                TlbUtil.Enabled = False
                C1FGUtilisateurs.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraInterv0.Enabled = True
                If Index = 0 Then Call EffaceEcran()
                NumActionEnCours = Index
                ValCle = TxtUtil0.Text
                TxtUtil0.Focus()
            Case 4
                EcranDialogue("Suppression", "Confirmez vous la suppression définitive de cet utilisateur ?")
                ' RetourValide is read after EcranDialogue returns to learn whether the deletion
                ' was confirmed.
                If RetourValide Then
                    Try
                        ExecuteSQL("delete from utilisateurs where iduser=" & FcStr(TxtUtil0.Text))
                        ' After a delete, the grid reloads and shows its first row. Any exception
                        ' from the delete or the reload shows the failure message.
                        Call LectureUtil("")
                    Catch ex As Exception
                        EcranMessage("Impossible de supprimer cet utilisateur !")
                    End Try
                End If
            Case 6
                If IsNothing(vRecUtil) = False Then vRecUtil.Dispose()
                Me.Close()
        End Select

    End Sub
    Private Sub FinVA()
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraInterv0.Enabled = False
        TlbUtil.Enabled = True
        NumActionEnCours = -1
    End Sub
    Private Sub CmdVA0_Click(sender As Object, e As EventArgs) Handles CmdVA0.Click
        Dim strDroits As String
        Try

            ' The identifier is saved trimmed and in upper case, and ValCle later reselects it in
            ' that form.
            TxtUtil0.Text = Trim(UCase(TxtUtil0.Text))
            ' Builds droits from the three checkboxes in order. For example, checked, unchecked,
            ' checked gives "101", the format AfficheDonnee decodes.
            If ChkDr0.Checked Then
                strDroits = "1"
            Else
                strDroits = "0"
            End If
            If ChkDr1.Checked Then
                strDroits += "1"
            Else
                strDroits += "0"
            End If
            If ChkDr2.Checked Then
                strDroits += "1"
            Else
                strDroits += "0"
            End If
            If NumActionEnCours = 0 Then
                ' The insert is positional, so the value order must match the table's column
                ' order. The final 0 fills a ninth column that this form never edits.
                ExecuteSQL("insert into utilisateurs values(" & FcStr(TxtUtil0.Text) & "," & FcStr(strChef) & "," & FcStr(TxtUtil1.Text) & "," & FcStr(TxtUtil2.Text) & "," & FcStr(TxtUtil3.Text) & "," & FcStr(strDroits) & "," & FcStr(TxtUtil4.Text) & "," & FcStr(TxtUtil5.Text) & ",0)")
            Else
                ' The identifier is rewritten too, and the row is found by ValCle, the identifier
                ' it had when editing began.
                ExecuteSQL("update utilisateurs set iduser=" & FcStr(TxtUtil0.Text) & ",matricule=" & FcStr(strChef) & ",nomuser=" & FcStr(TxtUtil1.Text) & ",prenom=" & FcStr(TxtUtil2.Text) & ",mdp=" & FcStr(TxtUtil3.Text) & ",droits=" & FcStr(strDroits) & ",email=" & FcStr(TxtUtil4.Text) & ",repertoire=" & FcStr(TxtUtil5.Text) & " where iduser=" & FcStr(ValCle))
            End If
            ' After saving, reloads the data and reselects the user under the identifier just
            ' saved.
            ValCle = TxtUtil0.Text
            C1FGUtilisateurs.Enabled = True
            LectureUtil(ValCle)
            ' On an exception FinVA is skipped, so the form stays in edit mode and the entry can
            ' be corrected and saved again.
            Call FinVA()
        Catch
            EcranMessage("Saisie incorrecte !")
        End Try
    End Sub

    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        ' Cancel restores the fields from the loaded dataset rather than rereading the database.
        ' With no users, it clears the screen and disables the grid.
        If vRecUtil.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGUtilisateurs.Enabled = True
        Else
            EffaceEcran()
            C1FGUtilisateurs.Enabled = False
        End If
        Call FinVA()
    End Sub

    ''' <summary>
    ''' Sorting can change which user sits at the current row, so the details are refreshed.
    ''' </summary>
    Private Sub C1FGUtilisateurs_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles C1FGUtilisateurs.AfterSort
        If C1FGUtilisateurs.Row > 0 Then
            AfficheDonnee()
        End If
    End Sub

    Private Sub C1FGUtilisateurs_Click(sender As Object, e As EventArgs) Handles C1FGUtilisateurs.Click
        If C1FGUtilisateurs.Row > 0 Then
            AfficheDonnee()
        End If
    End Sub

    Private Sub C1FGUtilisateurs_DoubleClick(sender As Object, e As EventArgs) Handles C1FGUtilisateurs.DoubleClick
        ' A double-click acts as a click on the toolbar's edit button.
        _TlbInterv_Button3.PerformClick()
    End Sub

    Private Sub C1FGUtilisateurs_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGUtilisateurs.KeyUp
        ' Arrow keys move the selection, so the details follow on key release.
        If C1FGUtilisateurs.Row > 0 Then
            AfficheDonnee()
        End If
    End Sub

    Private Sub CmdFI_Click(sender As Object, e As EventArgs) Handles CmdFI.Click
        Try
            Dim DbDialogue As New FolderBrowserDialog
            With DbDialogue
                .Description = "Répertoire de travail"
                ' Browsing starts from the current working folder when one is set.
                If TxtUtil5.Text <> "" Then
                    .SelectedPath = TxtUtil5.Text
                End If
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    TxtUtil5.Text = .SelectedPath
                End If
            End With
        Catch
        End Try

    End Sub
End Class
