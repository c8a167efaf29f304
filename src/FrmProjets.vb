' Lists improvement projects in a filtered grid and shows the selected project's details, tools
' and team below it. The date range, the PDCA state checkboxes and the type, pillar and pilot
' combos all feed AfficheProjets, which rebuilds the whole list and then loads the first row's
' details through RemplirDetailsProjet. The toolbar creates, edits, deletes, exports and prints
' projects, passing data to the edit form through shared global variables and the form's controls.
' After an edit only the edited row is refreshed, by AfficheUnProjet, rather than the whole list.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid

Friend Class FrmProjets
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Date box values captured when either date box gains focus, so a date box can fall back to
    ''' them when it is left holding text that is not a date.
    ''' </summary>
    Dim vDateMin As Date, vDateMax As Date
    ''' <summary>
    ''' Display labels for PDCA codes 1 to 4. The same strings are compared again when editing and
    ''' deleting, so changing one label changes those checks too.
    ''' </summary>
    Dim strPlan As String = "Plan", strDo As String = "Do", strCheck As String = "Check", strAct As String = "Act"
    ''' <summary>
    ''' Style for rows whose PDCA code is 4. It is created in Load and applied to grid columns 1 to
    ''' 8.
    ''' </summary>
    Dim FiniStyle As CellStyle
    ''' <summary>
    ''' Shared scratch range used when a style is applied to part of a row.
    ''' </summary>
    Dim rg As CellRange
    ''' <summary>
    ''' Loads the details of the project in the current grid row using three queries keyed on the id
    ''' in column 0. Row 0 is the header, so with no data row selected the panes are cleared
    ''' instead.
    ''' </summary>
    Private Sub RemplirDetailsProjet()
        Dim DsObj As DataSet
        Dim I As Integer

        If C1FGProjets.Row > 0 Then
            ' Reads only the first returned row. The id comes from the grid, so the project is
            ' expected to still exist.
            OuvrirDataSet("select description,ddebut,dferm,couts,benefices from projets where idproj =" & FcStr(C1FGProjets(C1FGProjets.Row, 0)), DsObj)

            With DsObj
                TxtDescription.Text = AfficheStr(.Tables(0).Rows(0)(0))
                TxtDateDeb.Text = AfficheDate(0, .Tables(0).Rows(0)(1))
                TxtDateFerm.Text = AfficheDate(0, .Tables(0).Rows(0)(2))
                TxtCouts.Text = AfficheNum(5, .Tables(0).Rows(0)(3))
                TxtBenefices.Text = AfficheNum(5, .Tables(0).Rows(0)(4))
                .Dispose()
            End With

            ' Benefit/cost ratio, worked from the formatted text boxes. For example, costs 200 and
            ' benefits 500 give 2.5. When costs are 0 the benefits value is shown as it is.
            If CSng(TxtCouts.Text) <> 0 Then
                TxtBdivC.Text = AfficheNum(5, CSng(TxtBenefices.Text) / CSng(TxtCouts.Text))
            Else
                TxtBdivC.Text = TxtBenefices.Text
            End If

            OuvrirDataSet("select rang,outilproj.idoutil,liboutil from outils,outilproj where outils.idoutil=outilproj.idoutil and idproj=" & FcStr(C1FGProjets(C1FGProjets.Row, 0)) & " order by rang", DsObj)
            ' Tools come back ordered by rank, and the grid is filled by the shared helper.
            RemplirC1FG_DS(Me.C1FGOutils, DsObj, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"N"c, "T"c, "T"c}, True)
            DsObj.Dispose()

            ' Keeps only the header row, so the team rows from the previous project are dropped
            ' before the new ones are added.
            C1FGEquipes.Rows.Count = 1
            OuvrirDataSet("select rang,equipproj.matricule,nom,prenom from equipproj,personnel where equipproj.matricule=personnel.matricule and idproj=" & FcStr(C1FGProjets(C1FGProjets.Row, 0)) & " order by rang", DsObj)
            With DsObj
                For I = 0 To .Tables(0).Rows.Count - 1
                    ' AddItem splits the text on tabs into rank, personnel number, and last name
                    ' plus first name in one cell.
                    C1FGEquipes.AddItem(.Tables(0).Rows(I)(0) & vbTab & .Tables(0).Rows(I)(1) & vbTab & AfficheStr(.Tables(0).Rows(I)(2)) & " " & AfficheStr(.Tables(0).Rows(I)(3)))
                Next I
                DsObj.Dispose()
            End With
            C1FGEquipes.AutoSizeCols()

        Else
            EffaceDetail()
        End If

    End Sub
    ''' <summary>
    ''' Empties every detail box and keeps only the header row of both detail grids. It is used
    ''' whenever no project row is selected.
    ''' </summary>
    Private Sub EffaceDetail()
        TxtDescription.Text = ""
        TxtDateDeb.Text = ""
        TxtDateFerm.Text = ""
        TxtCouts.Text = ""
        TxtBenefices.Text = ""
        TxtBdivC.Text = ""
        C1FGOutils.Rows.Count = 1
        C1FGEquipes.Rows.Count = 1
    End Sub

    Private Sub FrmProjets_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Me.Text = "Gestion des Projets"

        ' Default range runs from two years before today up to today.
        TxtDate0.Text = AfficheDate(0, DateAdd(DateInterval.Year, -2, Today()))
        TxtDate1.Text = AfficheDate(0, Today)

        ' ------- Construction de la barre d'outils
        InitToolStrip(Me.TlbCdes, 7, (New Short() {0, 2, 4, 6, 8, 10, 12}), (New Short() {30, 22, 23, 1, 6, 5, 27}), (New Short() {75, 17, 18, 10, 13, 11, 22}))

        ' ------- Remplissage et présentation de la grille principale
        C1FGProjets.Cols(0).Caption = "N° projet"
        C1FGProjets.Cols(1).Caption = "Date"
        C1FGProjets.Cols(2).Caption = "Titre"
        C1FGProjets.Cols(3).Caption = "PDCA"
        C1FGProjets.Cols(4).Caption = "Type"
        C1FGProjets.Cols(5).Caption = "Initiateur"
        C1FGProjets.Cols(6).Caption = "N° Suggestion"
        C1FGProjets.Cols(7).Caption = "Pilote"
        C1FGProjets.Cols(8).Caption = "Pilier"
        C1FGProjets.Cols(9).Caption = "Service"
        C1FGProjets.Cols(10).Caption = "Source"
        C1FGProjets.Cols(11).Caption = "Perte"
        C1FGProjets.Cols(12).Caption = "Secteur"
        C1FGProjets.Cols(13).Caption = "Poste"
        Init_C1FG(C1FGProjets, 2)

        C1FGOutils.Cols(0).Caption = "Rang"
        C1FGOutils.Cols(1).Caption = "Identifiant"
        C1FGOutils.Cols(2).Caption = "Libellé"
        Init_C1FG(C1FGOutils, 1)

        C1FGEquipes.Cols(0).Caption = "Rang"
        C1FGEquipes.Cols(1).Caption = "Matricule"
        C1FGEquipes.Cols(2).Caption = "Nom prénom"
        Init_C1FG(C1FGEquipes, 1)

        ' ------- Remplissage des C1Combo
        RemplirC1Combo(C1Cbo_Type, "Type de projet", "typeproj", 1, "Id Type", "idtype", "", "idtype", False, True, False, False)
        RemplirC1Combo(C1Cbo_Pilier, "Pilier", "piliers", 2, "Identifiant;Libellé", "idpilier,libpilier", "", "idpilier", False, True, False, False)
        RemplirC1Combo(Me.C1Cbo_Pilote, "Pilote", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where peutpiloter=1", "nom", False, True, False, False)

        ' Style pour les projets Terminés
        FiniStyle = C1FGProjets.Styles(CellStyleEnum.FirstCustomStyle)
        FiniStyle.Name = "FiniStyle"
        FiniStyle.ForeColor = Color.Red
        FiniStyle.BackColor = Color.LightYellow

        ' The first load happens here, once the grids, combos and style are ready.
        AfficheProjets()
    End Sub

    ''' <summary>
    ''' An invalid start date beeps and falls back to the value captured on Enter. The list is
    ''' reloaded either way.
    ''' </summary>
    Private Sub TxtDate0_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDate0.Leave
        If Not IsDate(TxtDate0.Text) Then
            Beep()
            TxtDate0.Text = vDateMin
        End If
        AfficheProjets()
    End Sub
    ''' <summary>
    ''' The same fallback for the end date, using the value captured on Enter.
    ''' </summary>
    Private Sub TxtDate1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDate1.Leave
        If Not IsDate(TxtDate1.Text) Then
            Beep()
            TxtDate1.Text = vDateMax
        End If
        AfficheProjets()
    End Sub
    Private Sub TxtDate_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
        ChangeChampDate(eventSender)
    End Sub
    Private Sub TxtDate_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
        ' After the range is changed by double-click, focus moves to the type combo. The date
        ' box's Leave handler then reloads the list.
        DoubleClicPlageDate(TxtDate0, TxtDate1)
        C1Cbo_Type.Select()
    End Sub
    ''' <summary>
    ''' Both dates are captured together, whichever box gains focus, so either Leave handler can
    ''' restore its own value.
    ''' </summary>
    Private Sub TxtDate_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtDate0.Enter, TxtDate1.Enter
        ' mémorise la date avant modification
        vDateMin = CDate(TxtDate0.Text)
        vDateMax = CDate(TxtDate1.Text)
    End Sub

    Private Sub FrmProjets_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Resize
        ' Any error while laying out the controls is ignored, so the resize carries on.
        On Error Resume Next

        ' The grid stretches to the client width, keeping the same margin on both sides.
        C1FGProjets.Width = Me.ClientSize.Width - (C1FGProjets.Left * 2)

        FraLignes.Width = C1FGProjets.Width

        ' Above 420 pixels of form height, the grid fills the space left above the FraLignes
        ' panel, minus 4. For example, a client height of 600, a grid top of 100 and a panel
        ' height of 150 give 346. Otherwise the grid is fixed at 300.
        If Me.Height - 420 > 0 Then
            C1FGProjets.Height = Me.ClientSize.Height - C1FGProjets.Top - FraLignes.Height - 4
        Else
            C1FGProjets.Height = 300
        End If

        ' The detail panel is kept 2 pixels under the grid.
        FraLignes.Top = C1FGProjets.Top + C1FGProjets.Height + 2

    End Sub
    ''' <summary>
    ''' Selects the grid row whose column 0 matches the id, searching from row 1, scrolls it into
    ''' view and loads its details. A project outside the current filters is not found, and the
    ''' details are then cleared.
    ''' </summary>
    Private Sub RetrouveProjet(ByVal ProjetARetrouver As String)
        Dim Ligne As Short

        Ligne = C1FGProjets.FindRow(ProjetARetrouver, 1, 0, True)
        If Ligne > 0 Then
            C1FGProjets.Row = Ligne
            C1FGProjets.ShowCell(Ligne, 1)
            RemplirDetailsProjet()
        Else
            EffaceDetail()
        End If

    End Sub
    ''' <summary>
    ''' Re-reads one project after an edit and rewrites the current grid row in place, using the
    ''' same layout AfficheProjets uses. The projets columns are read by position, so a change in
    ''' that table's column order shifts these cells.
    ''' </summary>
    Private Sub AfficheUnProjet(ByVal ProjetARetrouver As String)
        Dim DsObj As DataSet

        OuvrirDataSet("select * from projets where idproj=" & FcStr(ProjetARetrouver), DsObj)
        If DsObj.Tables(0).Rows.Count > 0 Then
            C1FGProjets(C1FGProjets.Row, 0) = ProjetARetrouver

            C1FGProjets(C1FGProjets.Row, 1) = AfficheDate(0, DsObj.Tables(0).Rows(0)(12))
            C1FGProjets(C1FGProjets.Row, 2) = AfficheStr(DsObj.Tables(0).Rows(0)(11))
            ' Code 13 is the PDCA state. A code outside 1 to 4 leaves the state cell unchanged.
            Select Case DsObj.Tables(0).Rows(0)(13)
                Case 1 : C1FGProjets(C1FGProjets.Row, 3) = strPlan
                Case 2 : C1FGProjets(C1FGProjets.Row, 3) = strDo
                Case 3 : C1FGProjets(C1FGProjets.Row, 3) = strCheck
                Case 4 : C1FGProjets(C1FGProjets.Row, 3) = strAct
            End Select
            C1FGProjets(C1FGProjets.Row, 4) = AfficheStr(DsObj.Tables(0).Rows(0)(2))
            ' The name parts here are joined with " - ", while AfficheProjets joins them with a
            ' space.
            C1FGProjets(C1FGProjets.Row, 5) = AfficheStr(DsObj.Tables(0).Rows(0)(3) & " : " & DsObj.Tables(0).Rows(0)(19) & " - " & DsObj.Tables(0).Rows(0)(20))
            C1FGProjets(C1FGProjets.Row, 6) = AfficheStr(DsObj.Tables(0).Rows(0)(1))
            C1FGProjets(C1FGProjets.Row, 7) = AfficheStr(DsObj.Tables(0).Rows(0)(10) & " : " & DsObj.Tables(0).Rows(0)(21) & " - " & DsObj.Tables(0).Rows(0)(22))
            C1FGProjets(C1FGProjets.Row, 8) = AfficheStr(DsObj.Tables(0).Rows(0)(5))
            C1FGProjets(C1FGProjets.Row, 9) = AfficheStr(DsObj.Tables(0).Rows(0)(4))
            C1FGProjets(C1FGProjets.Row, 10) = AfficheStr(DsObj.Tables(0).Rows(0)(6))
            C1FGProjets(C1FGProjets.Row, 11) = AfficheStr(DsObj.Tables(0).Rows(0)(7))
            C1FGProjets(C1FGProjets.Row, 12) = AfficheStr(DsObj.Tables(0).Rows(0)(8))
            C1FGProjets(C1FGProjets.Row, 13) = AfficheStr(DsObj.Tables(0).Rows(0)(9))
            ' Columns 14 and 15 hold the raw initiator and pilot ids. The edit action reads them
            ' back to fill the combos.
            C1FGProjets(C1FGProjets.Row, 14) = AfficheStr(DsObj.Tables(0).Rows(0)(3))
            C1FGProjets(C1FGProjets.Row, 15) = AfficheStr(DsObj.Tables(0).Rows(0)(10))

            ' The style is reset as well as set, so a project moved out of Act loses the finished
            ' colours on its row.
            Select Case DsObj.Tables(0).Rows(0)(13)
                Case 4
                    rg = C1FGProjets.GetCellRange(C1FGProjets.Row, 1, C1FGProjets.Row, 8)
                    rg.Style = FiniStyle
                Case Else
                    rg = C1FGProjets.GetCellRange(C1FGProjets.Row, 1, C1FGProjets.Row, 8)
                    rg.Style = C1FGProjets.Styles.Normal
            End Select
            C1FGProjets.ShowCell(C1FGProjets.Row, 1)
            RemplirDetailsProjet()
        Else
            EffaceDetail()
        End If
        DsObj.Dispose()
    End Sub

    ''' <summary>
    ''' One handler for all seven toolbar buttons, chosen by the button's position in the strip.
    ''' These positions match the even positions given to InitToolStrip in Load.
    ''' </summary>
    Private Sub TlbCdes_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbCdes_Button11.Click, _TlbCdes_Button9.Click, _TlbCdes_Button7.Click, _TlbCdes_Button5.Click, _TlbCdes_Button3.Click, _TlbCdes_Button13.Click, _TlbCdes_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        Dim I As Short

        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0 ' CREATION
                Dim frm As FrmEnteteProjet
                ' vgTypeAction, vgIdProjet and RetourValide are shared globals that hand the mode,
                ' the project id and the outcome between this form and the dialog.
                vgTypeAction = 0
                frm = New FrmEnteteProjet
                frm.Prechargement()
                ' Combo filters set here are copied into the new-project form as defaults. Index 0
                ' counts as no filter.
                If C1Cbo_Type.SelectedIndex > 0 Then frm.C1Cbo_Type.Text = C1Cbo_Type.Text
                If C1Cbo_Pilote.SelectedIndex > 0 Then frm.C1Cbo_Pilote.Text = C1Cbo_Pilote.Text
                If C1Cbo_Pilier.SelectedIndex > 0 Then frm.C1Cbo_Pilier.Text = C1Cbo_Pilier.Text

                frm.ShowDialog()

                If RetourValide Then
                    ' The list is reloaded before the new project is looked up, so the lookup
                    ' finds its row only if the project falls inside the current filters.
                    AfficheProjets()
                    RetrouveProjet(vgIdProjet)
                End If
            Case 2 ' MODIF
                If C1FGProjets.Row > 0 Then
                    Dim frm As FrmEnteteProjet
                    vgTypeAction = 1
                    ' vgIdProjet is set before the dialog opens, and AfficheUnProjet reuses it
                    ' afterwards to refresh this row.
                    vgIdProjet = C1FGProjets(C1FGProjets.Row, 0)
                    frm = New FrmEnteteProjet
                    frm.Prechargement()
                    With C1FGProjets
                        frm.TxtProj0.Text = vgIdProjet
                        frm.TxtProj1.Text = .Item(.Row, 1)
                        frm.TxtProj2.Text = .Item(.Row, 2)
                        frm.TxtProj3.Text = TxtDescription.Text
                        frm.C1Cbo_Type.Text = .Item(.Row, 4)
                        ' The combos receive the raw ids from columns 14 and 15. The text boxes
                        ' receive the composed "id : name" cells from columns 5 and 7.
                        frm.C1Cbo_Em.Text = .Item(.Row, 14)
                        frm.strInitiateur = .Item(.Row, 14)
                        frm.TxtInitiateur.Text = .Item(.Row, 5)
                        frm.C1Cbo_Pilote.Text = .Item(.Row, 15)
                        frm.TxtPilote.Text = .Item(.Row, 7)

                        ' The grid's state label is mapped back to one of the four radio buttons.
                        Select Case .Item(.Row, 3)
                            Case Is = strPlan : frm.RdbPDCA0.Checked = True
                            Case Is = strDo : frm.RdbPDCA1.Checked = True
                            Case Is = strCheck : frm.RdbPDCA2.Checked = True
                            Case Is = strAct : frm.RdbPDCA3.Checked = True
                        End Select

                        If Trim(.Item(.Row, 6)) <> "" Then
                            ' The suggestion list offers suggestions with points = 2, plus the
                            ' project's current suggestion. That way the current suggestion can
                            ' still be shown even if it no longer matches the condition.
                            RemplirC1Combo(frm.C1Cbo_Suggestion, "Suggestions", "suggestions", 3, "N°;Date;Titre", "idsuggest,dcr_suggest,titresuggest", "where points=2 or idsuggest=" & FcStr(C1FGProjets(C1FGProjets.Row, 6)), "idsuggest", False, False, False, False)
                            frm.C1Cbo_Suggestion.Text = .Item(.Row, 6)
                        Else
                            RemplirC1Combo(frm.C1Cbo_Suggestion, "Suggestions", "suggestions", 3, "N°;Date;Titre", "idsuggest,dcr_suggest,titresuggest", "where points=2", "idsuggest", False, False, False, False)
                        End If
                        frm.C1Cbo_Pilier.Text = .Item(.Row, 8)
                        frm.C1Cbo_Service.Text = .Item(.Row, 9)
                        frm.C1Cbo_Source.Text = .Item(.Row, 10)
                        frm.C1Cbo_Perte.Text = .Item(.Row, 11)
                        frm.C1Cbo_Secteur.Text = .Item(.Row, 12)
                        frm.C1Cbo_Poste.Text = .Item(.Row, 13)

                    End With

                    ' On lance ici le Transfert de la grille Source du Projet dans la grille Projet Récup
                    frm.TxtCouts.Text = TxtCouts.Text
                    frm.TxtBenefices.Text = TxtBenefices.Text
                    frm.TxtDateDeb.Text = TxtDateDeb.Text
                    frm.TxtDateFerm.Text = TxtDateFerm.Text

                    ' Tool and team rows are copied from the detail grids, starting after the
                    ' header row.
                    For I = 1 To C1FGOutils.Rows.Count - 1
                        frm.C1FGOutils.AddItem(C1FGOutils(I, 0) & vbTab & C1FGOutils(I, 1) & vbTab & C1FGOutils(I, 2))
                    Next I
                    For I = 1 To C1FGEquipes.Rows.Count - 1
                        frm.C1FGEquipes.AddItem(C1FGEquipes(I, 0) & vbTab & C1FGEquipes(I, 1) & vbTab & C1FGEquipes(I, 2))
                    Next I

                    ' On lance ICI le chargement de la feuille Projet Saisie 
                    frm.ShowDialog()
                    ' Only the edited row is refreshed, so the list keeps its order and selection.
                    If RetourValide Then AfficheUnProjet(vgIdProjet)

                Else
                    Beep()
                End If
            Case 4 ' SUPPRESSION
                If C1FGProjets.Row > 0 Then
                    ' Deletion is allowed only while the project is in the Plan state, judged from
                    ' the label in column 3.
                    If C1FGProjets(C1FGProjets.Row, 3) = strPlan Then
                        EcranDialogue("Suppression", "Confirmez vous la suppression de ce projet ?")
                        If RetourValide Then
                            ExecuteSQL("delete from projets where idproj=" & FcStr(C1FGProjets(C1FGProjets.Row, 0)))
                            ' The row leaves the grid without a reload. The details are then
                            ' loaded for whichever row becomes current, or cleared if none is.
                            C1FGProjets.RemoveItem(C1FGProjets.Row)
                            RemplirDetailsProjet()
                        End If
                    Else
                        EcranMessage("Suppression impossible : ce projet est en cours de réalisation.")
                    End If
                Else
                    Beep()
                End If
            Case 6 ' EXPORT
                If C1FGProjets.Row > 0 Then
                    Dim FrmLienFI As FrmLienFichier = New FrmLienFichier
                    FrmLienFI.shOrigineDemande = 1
                    FrmLienFI.ShowDialog()
                    If RetourValide Then
                        Try
                            ' The whole grid, headers included, is written to the workbook path
                            ' chosen in the file dialog. Any failure is reported to the user.
                            C1FGProjets.SaveExcel(FrmLienFI.TxtFI1.Text, "Projets", FileFlags.IncludeFixedCells)
                        Catch
                            EcranMessage("Erreur au cours de l'export : " & Err.Description)
                        End Try
                    End If
                    FrmLienFI.Close()
                Else
                    Beep()
                End If
            Case 8 ' EMAIL
                If C1FGProjets.Row > 0 Then
                Else
                    Beep()
                End If
            Case 10 ' IMPRESSION

                If C1FGProjets.Row > 0 Then
                    Dim SelectOK As Boolean

                    ' ParamCourt filters the report to the selected project. ParamLong repeats the
                    ' list's filters in the report's {table.field} selection syntax, with dates
                    ' written as year,month,day.
                    ObjImpression.IdFonction = 2

                    ObjImpression.ParamCourt = "({projets.idproj} = """ & C1FGProjets(C1FGProjets.Row, 0) & """)"

                    ObjImpression.ParamLong = "({projets.dc_proj}in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"

                    If C1Cbo_Type.SelectedIndex > 0 Then ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.idtype} = """ & C1Cbo_Type.Text & """)"
                    If C1Cbo_Pilier.SelectedIndex > 0 Then ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.idpilier} = """ & C1Cbo_Pilier.Text & """)"
                    If C1Cbo_Pilote.SelectedIndex > 0 Then ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.mat_pilote} = """ & C1Cbo_Pilote.Text & """)"

                    SelectOK = False
                    ' The checked states are grouped the same way as in AfficheProjets. For
                    ' example, with Plan and Check checked the text becomes " and ({projets.pdca}
                    ' = 1  or {projets.pdca} = 3 )".
                    If ChkEtat0.CheckState = CheckState.Checked Then
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.pdca} = 1 "
                        SelectOK = True
                    End If
                    If ChkEtat1.CheckState = CheckState.Checked Then
                        If SelectOK Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {projets.pdca} = 2 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.pdca} = 2 "
                            SelectOK = True
                        End If
                    End If
                    If ChkEtat2.CheckState = CheckState.Checked Then
                        If SelectOK Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {projets.pdca} = 3 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.pdca} = 3 "
                            SelectOK = True
                        End If
                    End If
                    If ChkEtat3.CheckState = CheckState.Checked Then
                        If SelectOK Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {projets.pdca} = 4 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({projets.pdca} = 4 "
                            SelectOK = True
                        End If
                    End If
                    ' The closing parenthesis is added only when a group was opened.
                    If SelectOK Then ObjImpression.ParamLong = ObjImpression.ParamLong & ")"

                    ObjImpression.Titre = "Impression des projets"

                    ObjImpression.Imprime()
                Else
                    Beep()
                End If
            Case 12 ' FERMER
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds the project list from the current filters, adds one grid row per project and
    ''' colours finished rows. It then selects and loads the first row, or clears the details when
    ''' nothing matches.
    ''' </summary>
    Private Sub AfficheProjets()
        Dim criteres As String
        Dim DsObj As DataSet
        Dim I As Integer
        Dim PDCA As String

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Redraw stays off while rows are added and is turned back on at the end.
        C1FGProjets.Redraw = False
        C1FGProjets.Rows.Count = 1

        ' Both date bounds are inclusive.
        criteres = "where dc_proj >=" & FcDate(1, TxtDate0.Text) & " and dc_proj <=" & FcDate(1, TxtDate1.Text)
        Dim SelectOK As Boolean = False
        ' The first checked state opens an " and (" group and each later one adds "or", so the
        ' states combine as alternatives. For example, Do and Act checked give " and (pdca = 2 or
        ' pdca = 4 )". With none checked, there is no state filter.
        If ChkEtat0.CheckState = CheckState.Checked Then
            criteres = criteres & " and (pdca = 1 "
            SelectOK = True
        End If
        If ChkEtat1.CheckState = CheckState.Checked Then
            If SelectOK Then
                criteres = criteres & "or pdca = 2 "
            Else
                criteres = criteres & " and (pdca = 2 "
                SelectOK = True
            End If
        End If
        If ChkEtat2.CheckState = CheckState.Checked Then
            If SelectOK Then
                criteres = criteres & "or pdca = 3 "
            Else
                criteres = criteres & " and (pdca = 3 "
                SelectOK = True
            End If
        End If
        If ChkEtat3.CheckState = CheckState.Checked Then
            If SelectOK Then
                criteres = criteres & "or pdca = 4 "
            Else
                criteres = criteres & " and (pdca = 4 "
                SelectOK = True
            End If
        End If
        If SelectOK Then criteres = criteres & ")"

        ' Index 0 of each combo means no filter.
        If C1Cbo_Type.SelectedIndex > 0 Then criteres = criteres & " and idtype = " & FcStr(C1Cbo_Type.Text)
        If C1Cbo_Pilote.SelectedIndex > 0 Then criteres = criteres & " and mat_pilote = " & FcStr(C1Cbo_Pilote.Text)
        If C1Cbo_Pilier.SelectedIndex > 0 Then criteres = criteres & " and idpilier = " & FcStr(C1Cbo_Pilier.Text)

        ' Newest creation date comes first, and ties are ordered by id.
        OuvrirDataSet("select * from projets " & criteres & " order by dc_proj desc, idproj", DsObj)

        For I = 0 To DsObj.Tables(0).Rows.Count - 1
            ' PDCA keeps its previous value if a code is outside 1 to 4.
            Select Case DsObj.Tables(0).Rows(I)(13)
                Case 1 : PDCA = strPlan
                Case 2 : PDCA = strDo
                Case 3 : PDCA = strCheck
                Case 4 : PDCA = strAct
            End Select
            ' The tab-separated fields must follow the grid's column order, including the two
            ' trailing raw id columns.
            C1FGProjets.AddItem(DsObj.Tables(0).Rows(I)(0) & vbTab &
                                AfficheDate(0, DsObj.Tables(0).Rows(I)(12)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(11)) & vbTab & PDCA & vbTab & AfficheStr(DsObj.Tables(0).Rows(I)(2)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(3) & " : " & DsObj.Tables(0).Rows(I)(19) & " " & DsObj.Tables(0).Rows(I)(20)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(1)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(10) & " : " & DsObj.Tables(0).Rows(I)(21) & " " & DsObj.Tables(0).Rows(I)(22)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(5)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(4)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(6)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(7)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(8)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(9)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(3)) & vbTab &
                                AfficheStr(DsObj.Tables(0).Rows(I)(10)))
            Select Case DsObj.Tables(0).Rows(I)(13)
                Case 4
                    ' The style is applied to the row just added, which is the last row, across
                    ' columns 1 to 8.
                    rg = C1FGProjets.GetCellRange(C1FGProjets.Rows.Count - 1, 1, C1FGProjets.Rows.Count - 1, 8)
                    rg.Style = FiniStyle
            End Select
        Next I

        DsObj.Dispose()

        ' The first project is selected and its details loaded when the query returned rows;
        ' otherwise the details are cleared.
        If C1FGProjets.Rows.Count > 1 Then
            C1FGProjets.AutoSizeCols()
            C1FGProjets.Row = 1
            RemplirDetailsProjet()
        Else
            EffaceDetail()
        End If

        C1FGProjets.Redraw = True
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Moving focus to the toolbar makes the combo lose focus, which reloads the list with the
    ''' chosen filter.
    ''' The toolbar is made the active control directly: Mono's ToolStrip.Select does not take focus.
    ''' </summary>
    Private Sub C1Cbo_Close(sender As Object, e As EventArgs) Handles C1Cbo_Pilote.Close, C1Cbo_Pilier.Close, C1Cbo_Type.Close
        ActiveControl = TlbCdes
    End Sub
    ''' <summary>
    ''' Each filter combo reloads the list when it loses focus.
    ''' </summary>
    Private Sub C1Cbo_LostFocus(sender As Object, e As EventArgs) Handles C1Cbo_Pilote.LostFocus, C1Cbo_Pilier.LostFocus, C1Cbo_Type.LostFocus
        AfficheProjets()
    End Sub
    ''' <summary>
    ''' Any state checkbox change reloads the list straight away.
    ''' </summary>
    Private Sub ChkEtat_Click(sender As Object, e As EventArgs) Handles ChkEtat0.Click, ChkEtat1.Click, ChkEtat2.Click, ChkEtat3.Click
        AfficheProjets()
    End Sub

    Private Sub C1FGProjets_Click(sender As Object, e As EventArgs) Handles C1FGProjets.Click
        ' Click and KeyUp both reload the details, so both mouse selection and arrow-key moves
        ' keep the detail panel in step with the current row.
        If C1FGProjets.Row > 0 Then RemplirDetailsProjet()
    End Sub
    Private Sub C1FGProjets_DoubleClick(sender As Object, e As EventArgs) Handles C1FGProjets.DoubleClick
        ' Double-click is routed through TlbCdes_ButtonClick by firing _TlbCdes_Button3, so it
        ' follows the same path as a toolbar click on that button.
        _TlbCdes_Button3.PerformClick()
    End Sub
    Private Sub C1FGProjets_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGProjets.KeyUp
        If C1FGProjets.Row > 0 Then RemplirDetailsProjet()
    End Sub

End Class
