' Lists suggestions in a grid, filtered by a date range and by team-leader and emitter combos, and
' shows the selected one's description and proposal in two text boxes. AfficheSuggestions rebuilds
' the whole grid from the database, while AfficheUneSuggest refreshes only the current row after
' an edit. Toolbar buttons open modal forms and exchange data with them through globals:
' vgTypeAction and vgIdSuggest go out, and RetourValide is read after each dialog closes. Rows
' whose state is 1 get FiniStyle, so that style must exist before any reload; Load creates it
' before its first AfficheSuggestions call.
Option Strict Off
Option Explicit On

Friend Class FrmSuggestions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold both date boxes' contents as they were when either box gained focus, so an invalid
    ''' entry can be put back on Leave.
    ''' </summary>
    Dim vDateMin, vDateMax As Date

    ''' <summary>
    ''' Red-on-light-yellow style for closed suggestions (state 1). It is built in Load and reused
    ''' for every such row.
    ''' </summary>
    Private FiniStyle As C1.Win.C1FlexGrid.CellStyle
    ''' <summary>
    ''' Scratch range reused each time a row's columns 1 to 7 are restyled.
    ''' </summary>
    Dim rg As C1.Win.C1FlexGrid.CellRange

    '31.10.2014 affiche 2 zones de textes 
    Private Sub AfficheTextes()
        Dim TblValues As DataSet
        ' Row 0 is the fixed header, so only data rows have an id in column 0 to query with.
        If C1FGSuggest.Row > 0 Then
            ' Reads the two long texts from the database by id, because the grid holds only the
            ' short columns.
            Call OuvrirDataSet("select description,proposition from suggestions where idsuggest =" & FcStr(C1FGSuggest.Item(C1FGSuggest.Row, 0)), TblValues)
            TxtDescription.Text = AfficheStr(TblValues.Tables(0).Rows.Item(0).Item(0))
            TxtProposition.Text = AfficheStr(TblValues.Tables(0).Rows.Item(0).Item(1))
            TblValues.Dispose()
        Else
            TxtDescription.Text = ""
            TxtProposition.Text = ""
        End If
    End Sub


    'renvoie numéro d'Etat de la suggestion
    Private Function EtatSuggest(ByVal strSuggest As String) As Short
        ' Reads the state straight from the database rather than from the grid, so a change made
        ' since the last reload is still seen. The value is taken from the first returned row.
        Dim TbDtEtat As DataSet
        Call OuvrirDataSet("select etat from suggestions where idsuggest=" & FcStr(strSuggest), TbDtEtat)
        EtatSuggest = TbDtEtat.Tables(0).Rows.Item(0).Item(0)
        TbDtEtat.Dispose()
    End Function

    '31.10.2014 
    Private Sub FrmSuggestions_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim TblDateMin As DataSet
        Dim vDateDeb As Date
        Me.Text = "Gestion des Suggestions"

        'va rechercher la + ancienne date valide 0:suggestion créée
        Call OuvrirDataSet("select dcr_suggest from suggestions where etat=0 order by dcr_suggest asc", TblDateMin)
        If TblDateMin.Tables(0).Rows.Count > 0 Then
            vDateDeb = TblDateMin.Tables(0).Rows.Item(0).Item(0)
        Else
            vDateDeb = DateAdd(DateInterval.Month, -3, Today)
        End If
        TblDateMin.Dispose()

        TxtDate0.Text = AfficheDate(0, vDateDeb)
        TxtDate1.Text = AfficheDate(0, Today)

        '''''' C1FG propriétés ----------------------
        Call InitToolStrip(TlbCdes, 7, New Short() {0, 2, 4, 6, 8, 10, 12}, New Short() {30, 22, 23, 4, 1, 5, 27}, New Short() {75, 17, 18, 12, 10, 11, 22})
        With C1FGSuggest
            ' Column layout used throughout: 0 id, 1 emitter number, 2 emitter name, 3 team-leader
            ' number, 4 team-leader name, 5 date, 6 title, 7 points.
            .Cols(0).Caption = "N° suggestion" '0
            .Cols(1).Caption = "Matricule Emetteur" '1
            .Cols(2).Caption = "Nom - prénom émetteur" '2
            .Cols(3).Caption = "Chef d'équipe" '3
            .Cols(4).Caption = "Nom - prénom chef d'équipe" '4
            .Cols(5).Caption = "Date" '5
            .Cols(6).Caption = "Titre" '6
            .Cols(7).Caption = "Points" '7

            'Creation du style terminé (définition)
            FiniStyle = .Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
            FiniStyle.Name = "FiniStyle"
            FiniStyle.ForeColor = Color.Red
            FiniStyle.BackColor = Color.LightYellow
        End With
        Call Init_C1FG(C1FGSuggest, 3)
        ' Set after Init_C1FG so this value is the one that stays in force.
        C1FGSuggest.ExtendLastCol = False

        ' Without parameter rights the user sees only their own team: the team-leader combo is
        ' hidden, the emitter combo takes its place, and emitters are limited to staff whose
        ' per_matricule is the current user.
        If Not vgBoolDroitParam Then
            C1Cbo_Emetteurs.Left = C1Cbo_Chef.Left
            C1Cbo_Chef.Visible = False
            Call RemplirC1Combo(C1Cbo_Emetteurs, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where per_matricule=" & FcStr(vgIdPersUtil), "nom", False, True, False, False)
        Else
            Call RemplirC1Combo(C1Cbo_Chef, "Chef d'équipe", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where chefequip=1", "nom", False, True, False, False)
            Call RemplirC1Combo(C1Cbo_Emetteurs, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "", "nom", False, True, False, False)
        End If

        ' Item 6 is the manage button, whose project branch opens a project form. Item 7 is hidden
        ' along with it.
        If Not vgBoolDroitProjet Then
            TlbCdes.Items(6).Visible = False
            TlbCdes.Items(7).Visible = False
        End If

        Call AfficheSuggestions()

    End Sub


    '28.10.2014 Vérif date début
    Private Sub TxtDate0_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDate0.Leave
        ' Every Leave reloads the list, whether the date was valid or restored.
        If Not IsDate(TxtDate0.Text) Then
            Beep()
            ' Puts back the value captured on Enter, so the box never keeps text that cannot be
            ' turned into a date for the query.
            TxtDate0.Text = vDateMin
        End If
        Call AfficheSuggestions()
    End Sub
    '28.10.2014 vérif date fin
    Private Sub TxtDate1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDate1.Leave
        If Not IsDate(TxtDate1.Text) Then
            Beep()
            TxtDate1.Text = vDateMax
        End If
        Call AfficheSuggestions()
    End Sub
    '23.09.2013' gestion des contrôles de date 
    Private Sub TxtDate_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
        Call ChangeChampDate(eventSender)
    End Sub
    '23.09.2013 
    Private Sub TxtDate_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
        ' Focus then moves to whichever combo is visible; leaving that combo later triggers its
        ' LostFocus reload.
        Call DoubleClicPlageDate(TxtDate0, TxtDate1)
        If C1Cbo_Chef.Visible Then
            C1Cbo_Chef.Select()
        Else
            C1Cbo_Emetteurs.Select()
        End If
    End Sub
    '23.09.2013 mémorise les dates saisies
    Private Sub TxtDate_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtDate0.Enter, TxtDate1.Enter
        ' Both dates are captured whichever box was entered, so each Leave handler can restore its
        ' own box.
        vDateMin = TxtDate0.Text
        vDateMax = TxtDate1.Text
    End Sub

    '29.10.2014
    Private Sub FrmSuggestions_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Resize
        ' Any sizing error is skipped and the remaining lines still run.
        On Error Resume Next
        ' Keeps the grid's right margin equal to its left margin.
        C1FGSuggest.Width = ClientSize.Width - C1FGSuggest.Left * 2
        ' While the form is taller than 420 the grid fills the height left above the bottom frame;
        ' otherwise the grid gets a fixed height of 300.
        If Me.Height - 420 > 0 Then
            C1FGSuggest.Height = ClientSize.Height - C1FGSuggest.Top - FraLignes.Height - 4
        Else
            C1FGSuggest.Height = 300
        End If
        ' Keeps the text frame 2 pixels below the grid, whichever height the grid got.
        FraLignes.Top = C1FGSuggest.Top + C1FGSuggest.Height + 2
    End Sub

    '31.10.2014 retrouve et positionne la grille sur une suggestion
    Private Sub RetrouveSuggest(ByVal SuggestARetrouver As String)
        Dim Ligne As Short
        ' Searches column 0 (the id) from the first data row. A result of zero or below means no
        ' row matched, for example when the new suggestion falls outside the current filters.
        Ligne = C1FGSuggest.FindRow(SuggestARetrouver, 1, 0, True)
        If Ligne > 0 Then
            C1FGSuggest.Row = Ligne
            C1FGSuggest.ShowCell(Ligne, 1)
            Call AfficheTextes()
        Else
            TxtDescription.Text = ""
            TxtProposition.Text = ""
        End If
    End Sub

    '12.11.2014 Charge visualise une suggest à partir de son id
    Private Sub AfficheUneSuggest(ByVal SuggARetrouver As String)
        Dim TblSuggest As DataSet

        ' The where-clause join means a suggestion whose emitter has no personnel row returns
        ' nothing; in that case both text boxes are cleared and the grid row is left untouched.
        Call OuvrirDataSet("select suggestions.matricule,nom,prenom,personnel.per_matricule,dcr_suggest,titresuggest,points,description,proposition,etat from suggestions,personnel " &
            "where suggestions.matricule = personnel.matricule and idsuggest = " & FcStr(SuggARetrouver), TblSuggest)

        If TblSuggest.Tables(0).Rows.Count > 0 Then
            ' Overwrites the current row in place instead of reloading, so the selection and
            ' scroll position are kept. The filters are not rechecked and the row's style is not
            ' changed.
            C1FGSuggest.Item(C1FGSuggest.Row, 0) = SuggARetrouver
            C1FGSuggest.Item(C1FGSuggest.Row, 1) = TblSuggest.Tables(0).Rows(0).Item(0)
            C1FGSuggest.Item(C1FGSuggest.Row, 2) = AfficheStr(TblSuggest.Tables(0).Rows.Item(0).Item(1) & " " & TblSuggest.Tables(0).Rows.Item(0).Item(2))
            C1FGSuggest.Item(C1FGSuggest.Row, 3) = AfficheStr(TblSuggest.Tables(0).Rows.Item(0).Item(3))
            ' A suggestion with no team leader gets an empty name, so the lookup is called only
            ' for a real number.
            If Not IsDBNull(TblSuggest.Tables(0).Rows.Item(0).Item(3)) Then
                C1FGSuggest.Item(C1FGSuggest.Row, 4) = RechercheNomPrenomPersonnel(TblSuggest.Tables(0).Rows.Item(0).Item(3))
            Else
                C1FGSuggest.Item(C1FGSuggest.Row, 4) = ""
            End If
            C1FGSuggest.Item(C1FGSuggest.Row, 5) = AfficheDate(0, TblSuggest.Tables(0).Rows.Item(0).Item(4))
            C1FGSuggest.Item(C1FGSuggest.Row, 6) = AfficheStr(TblSuggest.Tables(0).Rows.Item(0).Item(5))
            ' The points go in column 7, which the toolbar checks against 2 to allow modify,
            ' delete and manage.
            C1FGSuggest.Item(C1FGSuggest.Row, 7) = AfficheNum(4, TblSuggest.Tables(0).Rows.Item(0).Item(6))
            C1FGSuggest.ShowCell(C1FGSuggest.Row, 1)
            Me.TxtDescription.Text = AfficheStr(TblSuggest.Tables(0).Rows.Item(0).Item(7))
            Me.TxtProposition.Text = AfficheStr(TblSuggest.Tables(0).Rows.Item(0).Item(8))
        Else
            TxtDescription.Text = ""
            TxtProposition.Text = ""
        End If

        TblSuggest.Dispose()

    End Sub

    '31.10.2014
    Private Sub TlbCdes_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbCdes_Button1.Click, _TlbCdes_Button15.Click, _TlbCdes_Button11.Click, _TlbCdes_Button9.Click, _TlbCdes_Button5.Click, _TlbCdes_Button13.Click, _TlbCdes_Button3.Click
        ' Several buttons share this handler, so the clicked one is identified by its position in
        ' the toolbar's item list. That position matches the even numbers given to InitToolStrip.
        Dim Index As Integer = TlbCdes.Items.IndexOf(eventSender)

        Select Case Index
            Case 0 'Créer une suggestion
                ' Creating a suggestion needs a current user number, since the new suggestion is
                ' tied to that user.
                If vgIdPersUtil <> "" Then
                    vgTypeAction = 0
                    Dim NewsSuggestion As New FrmEnteteSuggest
                    NewsSuggestion.ShowDialog()
                    ' After a new suggestion is saved, the list is reloaded and then the new id
                    ' left in vgIdSuggest is searched for and selected.
                    If RetourValide Then
                        Call AfficheSuggestions()
                        Call RetrouveSuggest(vgIdSuggest)
                    End If
                Else
                    EcranMessage("Action interdite : vous n'êtes chef d'équipe.")
                End If
            Case 2 'Modifier une suggestion

                If C1FGSuggest.Row > 0 Then
                    ' Users with parameter rights can modify any row. Others need the row to be at
                    ' 2 points and need to be its team leader (column 3).
                    If C1FGSuggest.Item(C1FGSuggest.Row, 7) = 2 Or vgBoolDroitParam Then
                        If vgIdPersUtil = C1FGSuggest.Item(C1FGSuggest.Row, 3) Or vgBoolDroitParam Then


                            vgTypeAction = 1

                            ' The editing form finds the suggestion to load through this global,
                            ' together with vgTypeAction set to 1.
                            vgIdSuggest = C1FGSuggest.Item(C1FGSuggest.Row, 0)

                            Dim ModifSuggestion As New FrmEnteteSuggest
                            ModifSuggestion.ShowDialog()

                            If RetourValide Then
                                Call AfficheUneSuggest(vgIdSuggest)
                            End If

                        Else
                            EcranMessage("Modification interdite : vous n'êtes pas le chef d'équipe de cette suggestion.")
                        End If
                    Else
                        EcranMessage("Modification impossible : cette suggestion a plus de 2 points.")
                    End If
                Else
                    Beep()
                End If

            Case 4 'Supprimer une suggestion
                If C1FGSuggest.Row > 0 Then
                    ' Deletion has no parameter-rights override: the row must be at 2 points and
                    ' the user must be its team leader.
                    If C1FGSuggest.Item(C1FGSuggest.Row, 7) = 2 Then
                        If vgIdPersUtil = C1FGSuggest.Item(C1FGSuggest.Row, 3) Then

                            Call EcranDialogue("Suppression", "Confirmez vous la suppression de cette suggestion ?")

                            If RetourValide Then
                                ' The database row is deleted before the grid row, and only after
                                ' confirmation.
                                Call ExecuteSQL("delete from suggestions where idsuggest=" & FcStr(C1FGSuggest.Item(C1FGSuggest.Row, 0)))
                                C1FGSuggest.RemoveItem(C1FGSuggest.Row)
                            End If

                        Else
                            EcranMessage("Suppression interdite : vous n'êtes pas le chef d'équipe de cette suggestion.")
                        End If
                        ' After a removal the grid moves its selection to another row, and that
                        ' row's texts are reloaded from the database. With no row left, the texts
                        ' are cleared.
                        If C1FGSuggest.Row >= 1 And C1FGSuggest.Row <= C1FGSuggest.Rows.Count Then
                            Call AfficheUneSuggest(C1FGSuggest.Item(C1FGSuggest.Row, 0))
                        Else
                            TxtDescription.Text = ""
                            TxtProposition.Text = ""
                        End If
                    Else
                        EcranMessage("Suppression impossible : cette suggestion a plus de 2 points.")
                    End If
                Else
                    Beep()
                End If
            Case 6 'Gérer une suggestion

                If C1FGSuggest.Row > 0 Then
                    If C1FGSuggest.Item(C1FGSuggest.Row, 7) = 2 Then
                        ' Only suggestions still at state 0 can be managed. For example, a row at
                        ' 2 points that is already closed in the database (state 1) is refused
                        ' here, even if the grid has not been reloaded since.
                        If EtatSuggest(C1FGSuggest.Item(C1FGSuggest.Row, 0)) = 0 Then 'verif que l'état de la suggest permet de la traiter
                            Dim ChoixGestionSuggest As New FrmGererSuggestion
                            ChoixGestionSuggest.ShowDialog()

                            If RetourValide Then

                                ' The choice made in the management dialog is read from a global
                                ' set by that form.
                                Select Case vgShChoixGestionSuggest
                                    ' Closes the suggestion at 2 points. The grid's points are
                                    ' already 2, so no cell needs changing.
                                    Case 1 'Solder une suggestion à 2 points
                                        Call EcranDialogue("Solder à 2 points", "Confirmez vous le solde à 2 points de cette suggestion ?")
                                        If RetourValide Then
                                            'va fermer automatiquement la suggestion
                                            Call ExecuteSQL("update suggestions set points=2,etat=1 where idsuggest=" & FcStr(C1FGSuggest.Item(C1FGSuggest.Row, 0)))
                                        End If
                                    ' Also writes 10 into column 7, so the modify, delete and
                                    ' manage checks on that row refuse it right away without a
                                    ' reload.
                                    Case 2 'Valider la suggestion à 10 points
                                        Call EcranDialogue("Validation 10 points", "Confirmez vous les 10 points de cette suggestion ?")
                                        If RetourValide Then
                                            'va fermer automatiquement la suggestion
                                            Call ExecuteSQL("update suggestions set points=10,etat=1 where idsuggest=" & FcStr(C1FGSuggest.Item(C1FGSuggest.Row, 0)))
                                            C1FGSuggest.Item(C1FGSuggest.Row, 7) = 10
                                        End If
                                    Case 3 'Ouvrir une fiche projet
                                        vgTypeAction = 0 'création d'un projet
                                        Dim FenProjet As New FrmEnteteProjet

                                        ' Prechargement runs before the initiator is filled in,
                                        ' and ChoixServiceInitiateur runs after it; the service
                                        ' choice is made from the initiator set just before.
                                        FenProjet.Prechargement()

                                        'pré chargement de l'initiateur
                                        FenProjet.strInitiateur = C1FGSuggest.Item(C1FGSuggest.Row, 1)

                                        FenProjet.C1Cbo_Em.Text = C1FGSuggest.Item(C1FGSuggest.Row, 1)
                                        FenProjet.TxtInitiateur.Text = RechercheNomPrenomPersonnel(C1FGSuggest.Item(C1FGSuggest.Row, 1))

                                        FenProjet.ChoixServiceInitiateur()

                                        'charge données concernant la suggestion à partir de laquelle on va créer un projet
                                        FenProjet.C1Cbo_Suggestion.Visible = True
                                        ' Marks the project's source as a suggestion and links it
                                        ' to this suggestion's id, with the title as the
                                        ' identified problem and the proposal text as the third
                                        ' field.
                                        FenProjet.C1Cbo_Source.Text = vgIdSourceSuggestion
                                        FenProjet.C1Cbo_Suggestion.Text = C1FGSuggest.Item(C1FGSuggest.Row, 0)

                                        FenProjet.TxtProj2.Text = C1FGSuggest.Item(C1FGSuggest.Row, 6) 'problème identifié dans suggestion
                                        FenProjet.TxtProj3.Text = TxtProposition.Text

                                        FenProjet.ShowDialog()

                                        If RetourValide Then
                                            Call AfficheUneSuggest(C1FGSuggest.Item(C1FGSuggest.Row, 0))
                                        End If

                                End Select

                                ' RetourValide now holds the result of whichever dialog closed
                                ' last in the branch taken. When that result is true, the row is
                                ' shown in the closed style at once, without a reload.
                                If RetourValide Then
                                    'affichage différent
                                    rg = C1FGSuggest.GetCellRange(C1FGSuggest.Row, 1, C1FGSuggest.Row, 7)
                                    rg.Style = FiniStyle
                                End If

                            End If
                        Else
                            EcranMessage("Action impossible : cette suggestion a déjà été traitée.")
                        End If
                    Else
                        EcranMessage("Action impossible : cette suggestion a plus de 2 points.")
                    End If
                Else
                    Beep()
                End If

            Case 8 'Export Excel 
                If C1FGSuggest.Row > 0 Then
                    Dim FenetreLienFichier As New FrmLienFichier

                    ' Origin 0 tells the file dialog that the request comes from suggestions.
                    FenetreLienFichier.shOrigineDemande = 0 'suggestions

                    FenetreLienFichier.ShowDialog()

                    If RetourValide Then
                        Try
                            ' IncludeFixedCells writes the header row too, so the column captions
                            ' appear in the sheet. The target path is read from the dialog's text
                            ' box.
                            C1FGSuggest.SaveExcel(FenetreLienFichier.TxtFI1.Text, "Suggestions", C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)

                        Catch
                            ' Any export failure is reported with the error's description instead
                            ' of ending the handler.
                            EcranMessage("Erreur au cours de l'export : " & Err.Description)

                        End Try
                    End If
                    ' The dialog is closed whether or not the export ran.
                    FenetreLienFichier.Close()

                Else
                    Beep()
                End If
            Case 10 'Impression 


                If C1FGSuggest.Row > 0 Then
                    ObjImpression.IdFonction = 1 'suggestion
                    ' The short filter selects only the highlighted suggestion by id, while the
                    ' long filter rebuilds the list's filters in the printer's own field syntax.
                    ObjImpression.ParamCourt = "({suggestions.idsuggest} = """ & C1FGSuggest.Item(C1FGSuggest.Row, 0) & """)"
                    ' Dates are written as year,month,day with zero-padded month and day, as the
                    ' date() form inside this filter expects.
                    ObjImpression.ParamLong = "({suggestions.dcr_suggest} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"

                    ' This mirrors the grid query: a user without parameter rights is always
                    ' limited to their own number as team leader, and others only when a team
                    ' leader is chosen.
                    If C1Cbo_Chef.Visible = True Then
                        If C1Cbo_Chef.SelectedIndex > 0 Then ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({suggestions.per_matricule} = """ & C1Cbo_Chef.Text & """)"
                    Else
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({suggestions.per_matricule} = """ & vgIdPersUtil & """)"
                    End If

                    If C1Cbo_Emetteurs.SelectedIndex > 0 Then ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({suggestions.matricule} = """ & C1Cbo_Emetteurs.Text & """)"
                    ObjImpression.Titre = "Impression des suggestions"
                    ObjImpression.Imprime()
                Else
                    Beep()
                End If

            Case 12 'Boutton sortie / close()
                Call Me.Close()
        End Select

    End Sub

    '31.10.2014
    Private Sub AfficheSuggestions()
        Dim NbEnr As Integer
        Dim TblSuggest As DataSet
        Dim StrReq As String
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        C1FGSuggest.Redraw = False
        ' Leaves only the fixed header row, so every data row comes from this query.
        C1FGSuggest.Rows.Count = 1

        ' Both ends of the range are inclusive.
        StrReq = "where suggestions.matricule=personnel.matricule and dcr_suggest>=" & FcDate(1, TxtDate0.Text) & " and dcr_suggest<=" & FcDate(1, TxtDate1.Text)

        If Not vgBoolDroitParam Then
            ' A user without parameter rights always sees only suggestions whose team leader is
            ' themselves, whatever the combos hold.
            StrReq = StrReq & " and personnel.per_matricule=" & FcStr(vgIdPersUtil)
        Else
            ' A filter is added only when the selected index is above 0, so the first entry of
            ' each combo adds no condition.
            If C1Cbo_Chef.SelectedIndex > 0 Then StrReq = StrReq & " and personnel.per_matricule=" & FcStr(C1Cbo_Chef.Text)
        End If

        If C1Cbo_Emetteurs.SelectedIndex > 0 Then StrReq = StrReq & " and suggestions.matricule=" & FcStr(C1Cbo_Emetteurs.Text)

        ' Newest suggestions come first, so the selection set below lands on the most recent one.
        Call OuvrirDataSet("select idsuggest,suggestions.matricule,nom,prenom,personnel.per_matricule,dcr_suggest,titresuggest,points,etat from suggestions,personnel " & StrReq & "  order by dcr_suggest desc", TblSuggest)
        For NbEnr = 0 To TblSuggest.Tables(0).Rows.Count - 1
            ' The tab-separated string fills columns 0 to 7. The double tab leaves column 4 empty,
            ' and it is filled just below from the team-leader number.
            C1FGSuggest.AddItem(TblSuggest.Tables(0).Rows(NbEnr).Item(0) & vbTab & TblSuggest.Tables(0).Rows(NbEnr).Item(1) & vbTab & AfficheStr(TblSuggest.Tables(0).Rows(NbEnr).Item(2) & " " & TblSuggest.Tables(0).Rows(NbEnr).Item(3)) & vbTab &
                                AfficheStr(TblSuggest.Tables(0).Rows(NbEnr).Item(4)) & vbTab & vbTab & AfficheDate(0, TblSuggest.Tables(0).Rows(NbEnr).Item(5)) & vbTab &
                                 TblSuggest.Tables(0).Rows(NbEnr).Item(6) & vbTab & TblSuggest.Tables(0).Rows(NbEnr).Item(7))
            If Not IsDBNull(TblSuggest.Tables(0).Rows(NbEnr).Item(4)) Then
                C1FGSuggest.Item(C1FGSuggest.Rows.Count - 1, 4) = RechercheNomPrenomPersonnel(TblSuggest.Tables(0).Rows(NbEnr).Item(4))
            Else
                C1FGSuggest.Item(C1FGSuggest.Rows.Count - 1, 4) = ""
            End If

            ' State 1 gets the closed style and any other state gets Normal, always over columns 1
            ' to 7, so the id column keeps its default look.
            If TblSuggest.Tables(0).Rows(NbEnr).Item(8) = 1 Then
                rg = C1FGSuggest.GetCellRange(C1FGSuggest.Rows.Count - 1, 1, C1FGSuggest.Rows.Count - 1, 7)
                rg.Style = FiniStyle
            Else
                rg = C1FGSuggest.GetCellRange(C1FGSuggest.Rows.Count - 1, 1, C1FGSuggest.Rows.Count - 1, 7)
                rg.Style = C1FGSuggest.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
            End If
        Next

        TblSuggest.Dispose()
        ' With at least one row, the first data row is selected and its texts are shown. With
        ' none, the texts are cleared so no stale suggestion remains on screen.
        If C1FGSuggest.Rows.Count > 1 Then
            C1FGSuggest.AutoSizeCols()
            C1FGSuggest.Row = 1
            AfficheTextes()
        Else
            TxtDescription.Text = ""
            TxtProposition.Text = ""
        End If

        C1FGSuggest.Redraw = True
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Moving focus to the toolbar makes the combo lose focus, and that LostFocus handler reloads
    ''' the list. Picking an entry therefore refreshes the grid without leaving the combo by hand.
    ''' The toolbar is made the active control directly: Mono's ToolStrip.Select does not take focus.
    ''' </summary>
    Private Sub C1Cbo_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Cbo_Chef.Close, C1Cbo_Emetteurs.Close
        ActiveControl = TlbCdes
    End Sub

    Private Sub C1Cbo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Cbo_Chef.LostFocus, C1Cbo_Emetteurs.LostFocus
        ' Reloads the list each time a filter combo loses focus, including when C1Cbo_Close moves
        ' focus away after a pick.
        Call AfficheSuggestions()
    End Sub

    Private Sub ChkEtat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call AfficheSuggestions()
    End Sub

    Private Sub C1FGSuggest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGSuggest.Click
        ' Texts are reloaded only for data rows, so clicking the header keeps the current texts.
        If C1FGSuggest.Row > 0 Then
            Call AfficheTextes()
        End If
    End Sub

    Private Sub C1FGSuggest_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGSuggest.DoubleClick
        ' A double-click runs the same handler as a click on that toolbar button.
        Me._TlbCdes_Button3.PerformClick()
    End Sub

    ''' <summary>
    ''' KeyUp keeps the texts in step when the selection is moved with the keyboard, as the click
    ''' handler does for the mouse.
    ''' </summary>
    Private Sub C1FGSuggest_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGSuggest.KeyUp
        If Me.C1FGSuggest.Row > 0 Then
            Call AfficheTextes()
        End If
    End Sub
End Class
