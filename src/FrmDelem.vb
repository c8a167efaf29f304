' Maintains one two-column lookup table (an identifier and a label) chosen by the shared value
' NumDelem, which picks one of nine tables, each with its own key column. The grid is loaded from
' odataset by LectureDE. Selecting a row copies that record into the two text boxes through
' AfficheDonnee. The toolbar's add and modify buttons unlock the edit frame and record
' NumActionEnCours and ValCle. CmdVA0 then saves and reloads, or CmdVA1 cancels, and both lock the
' frame again. Delete and close act straight from the toolbar.
Option Strict Off
Option Explicit On
Friend Class FrmDElem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the rows shown in the grid. LectureDE replaces it on every reload, and AfficheDonnee
    ''' and CmdVA1 read the selected record back from it.
    ''' </summary>
    Dim odataset As New DataSet
    ''' <summary>
    ''' Holds the toolbar index of the pending action: 0 for add and 2 for modify. CmdVA0 inserts on
    ''' 0 and updates on any other value.
    ''' </summary>
    Dim NumActionEnCours As Short
    ''' <summary>
    ''' Holds the key the record had before editing, so the update can find it even after the
    ''' identifier was changed. After a save it holds the new key.
    ''' </summary>
    Dim ValCle As String

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' The insert or update gets a DataSet of its own, so a refused save leaves the list's DataSet
        ' for Cancel to show again.
        Dim dsMaj As DataSet
        Try
            ' Identifiers are stored in upper case. AfficheElement later looks for this same
            ' upper-case text in the grid.
            TxtDElem0.Text = UCase(TxtDElem0.Text)
            ' Each case writes the same two text boxes to its own table, in the order identifier
            ' then label. An update also rewrites the identifier itself, matching the old key held
            ' in ValCle, so a record can be renamed.
            Select Case NumDelem
                Case 0 'categorie pro
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into categpro values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update categpro set idcategpro=" & FcStr(TxtDElem0.Text) & ",libcategpro=" & FcStr(TxtDElem1.Text) & " where idcategpro=" & FcStr(ValCle), dsMaj)
                    End If
                Case 1 'service
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into services values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update services set idservice=" & FcStr(TxtDElem0.Text) & ",libservice=" & FcStr(TxtDElem1.Text) & " where idservice=" & FcStr(ValCle), dsMaj)
                    End If
                Case 2 'pilier
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into piliers values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update piliers set idpilier=" & FcStr(TxtDElem0.Text) & ",libpilier=" & FcStr(TxtDElem1.Text) & " where idpilier=" & FcStr(ValCle), dsMaj)
                    End If
                Case 3 'source
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into sources values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update sources set idsource=" & FcStr(TxtDElem0.Text) & ",libsource=" & FcStr(TxtDElem1.Text) & " where idsource=" & FcStr(ValCle), dsMaj)
                    End If
                Case 4 'perte
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into pertes values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update pertes set idperte=" & FcStr(TxtDElem0.Text) & ",libperte=" & FcStr(TxtDElem1.Text) & " where idperte=" & FcStr(ValCle), dsMaj)
                    End If
                Case 5
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into secteur values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update secteur set idsecteur=" & FcStr(TxtDElem0.Text) & ",libsecteur=" & FcStr(TxtDElem1.Text) & " where idsecteur=" & FcStr(ValCle), dsMaj)
                    End If
                Case 6
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into postemachine values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update postemachine set idposte=" & FcStr(TxtDElem0.Text) & ",libposte=" & FcStr(TxtDElem1.Text) & " where idposte=" & FcStr(ValCle), dsMaj)
                    End If
                Case 7
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into outils values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update outils set idoutil=" & FcStr(TxtDElem0.Text) & ",liboutil=" & FcStr(TxtDElem1.Text) & " where idoutil=" & FcStr(ValCle), dsMaj)
                    End If
                Case 8
                    If NumActionEnCours = 0 Then
                        OuvrirDataSet("insert into typeproj values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")", dsMaj)
                    Else
                        OuvrirDataSet("update typeproj set idtype=" & FcStr(TxtDElem0.Text) & ",libtype=" & FcStr(TxtDElem1.Text) & " where idtype=" & FcStr(ValCle), dsMaj)
                    End If
            End Select
            ' These steps run only if the save raised nothing. On an error, Catch leaves the frame
            ' open and both buttons visible, so the user can correct the entry or cancel.
            ValCle = TxtDElem0.Text
            CmdVA0.Visible = False
            CmdVA1.Visible = False
            C1FGDelem.Enabled = True
            ' LectureDE selects the first row, so AfficheElement moves back to the record just
            ' saved. For example, after renaming key "A" to "B", ValCle is "B" and the grid row
            ' holding "B" is selected.
            LectureDE()
            AfficheElement(ValCle)
            FraDelem.Enabled = False
            TlbDElem.Enabled = True
        Catch
            EcranMessage("Saisie incorrecte !")
        End Try
    End Sub

    ''' <summary>
    ''' Scans column 0 from row 1 down until the cell equals vIdent, then selects that row, scrolls
    ''' it into view and shows its record. Row 0 is skipped because the code treats data as starting
    ''' at row 1.
    ''' </summary>
    Private Sub AfficheElement(ByVal vIdent As String)
        Dim I As Short

        I = 1
        Do While C1FGDelem.Item(I, 0) <> vIdent
            I = I + 1
        Loop
        C1FGDelem.Row = I
        C1FGDelem.ShowCell(C1FGDelem.Row, 0)
        AfficheDonnee()
    End Sub

    Private Sub FrmDElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The column captions are taken from the field labels before Init_C1FG prepares the
        ' two-column grid.
        C1FGDelem.Cols(0).Caption = LblDElem0.Text
        C1FGDelem.Cols(1).Caption = LblDElem1.Text
        Init_C1FG(C1FGDelem, 2)

        CmdVA0.Image = My.Resources.ico2.ToBitmap
        CmdVA0.Cursor = System.Windows.Forms.Cursors.Hand
        CmdVA1.Image = My.Resources.ico3.ToBitmap
        CmdVA1.Cursor = System.Windows.Forms.Cursors.Hand

        ' Builds the four toolbar buttons at positions 0, 2, 4 and 6. TlbDElem_ButtonClick relies
        ' on these positions to pick add, modify, delete and close.
        InitToolStrip(TlbDElem, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})

        ' The window title follows NumDelem, the same selector that the SQL in every other method
        ' uses.
        Select Case NumDelem
            Case 0
                Me.Text = "Gestion des catégories professionnelles"
            Case 1
                Me.Text = "Gestion des services"
            Case 2
                Me.Text = "Gestion des piliers"
            Case 3
                Me.Text = "Gestion des sources"
            Case 4
                Me.Text = "Gestion des pertes"
            Case 5
                Me.Text = "Gestion des secteurs"
            Case 6
                Me.Text = "Gestion des postes et des machines"
            Case 7
                Me.Text = "Gestion des outils"
            Case 8
                Me.Text = "Gestion des types de projet"
        End Select
        LectureDE()
    End Sub

    Private Sub LectureDE()
        Dim sql As String

        ' Rows are read in key order. If NumDelem is outside 0 to 8, sql stays unset.
        Select Case NumDelem
            Case 0
                sql = "select * from categpro order by idcategpro"
            Case 1
                sql = "select * from services order by idservice"
            Case 2
                sql = "select * from piliers order by idpilier"
            Case 3
                sql = "select * from sources order by idsource"
            Case 4
                sql = "select * from pertes order by idperte"
            Case 5
                sql = "select * from secteur order by idsecteur"
            Case 6
                sql = "select * from postemachine order by idposte"
            Case 7
                sql = "select * from outils order by idoutil"
            Case 8
                sql = "select * from typeproj order by idtype"
        End Select
        ' The previous DataSet is released before OuvrirDataSet fills odataset again.
        If Not IsNothing(odataset) Then odataset.Dispose()
        OuvrirDataSet(sql, odataset)
        RemplirC1FG_DS(C1FGDelem, odataset, 1, 0, 2, New Short() {0, 1}, New Char() {"T"c, "T"c}, True)

        ' A count above 1 means at least one data row exists below row 0. Modify (item 2) and
        ' delete (item 4) are enabled only then, since both act on the shown record.
        If C1FGDelem.Rows.Count > 1 Then
            'affiche
            C1FGDelem.Enabled = True
            TlbDElem.Items.Item(2).Enabled = True
            TlbDElem.Items.Item(4).Enabled = True
            C1FGDelem.Row = 1
            AfficheDonnee()
        Else
            C1FGDelem.Enabled = False
            TlbDElem.Items.Item(2).Enabled = False
            TlbDElem.Items.Item(4).Enabled = False
            EffaceEcran()
        End If
    End Sub

    Private Sub EffaceEcran()

        TxtDElem0.Text = ""
        TxtDElem1.Text = ""
    End Sub

    Private Sub AfficheDonnee()
        ' If the key is not found, Select returns an empty array and indexing it fails. Resume
        ' Next then skips each failing line, so the text boxes keep their previous values.
        On Error Resume Next

        Dim odatar As DataRow

        ' Row 0 or below means no data row is selected, so there is nothing to show.
        If C1FGDelem.Row <= 0 Then Exit Sub
        ' The record is found by the key in column 0, not by grid position, because a sort can
        ' reorder the grid while odataset keeps its loaded order.
        Select Case NumDelem
            Case 0
                odatar = odataset.Tables(0).Select("idcategpro=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 1
                odatar = odataset.Tables(0).Select("idservice=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 2
                odatar = odataset.Tables(0).Select("idpilier=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 3
                odatar = odataset.Tables(0).Select("idsource=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 4
                odatar = odataset.Tables(0).Select("idperte=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 5
                odatar = odataset.Tables(0).Select("idsecteur=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 6
                odatar = odataset.Tables(0).Select("idposte=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 7
                odatar = odataset.Tables(0).Select("idoutil=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
            Case 8
                odatar = odataset.Tables(0).Select("idtype=" & FcStr(C1FGDelem(C1FGDelem.Row, 0)))(0)
        End Select
        TxtDElem0.Text = odatar(0)
        ' The identifier is shown as read, while the label goes through AfficheStr.
        TxtDElem1.Text = AfficheStr(odatar(1))
    End Sub

    ''' <summary>
    ''' After a sort the selected row can hold a different record, so the fields are refreshed. The
    ''' Row check skips row 0.
    ''' </summary>
    Private Sub C1FGDelem_AfterSort(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles C1FGDelem.AfterSort
        If (C1FGDelem.Row > 0) Then AfficheDonnee()
    End Sub

    Private Sub C1FGDelem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGDelem.Click
        ' Clicks and key presses can both move the selection, so each one refreshes the fields for
        ' the new row.
        If (C1FGDelem.Row > 0) Then AfficheDonnee()
    End Sub

    Private Sub C1FGDelem_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGDelem.DoubleClick
        ' A double-click is sent to _TlbDElem_Button3, one of the four buttons handled by
        ' TlbDElem_ButtonClick, so it runs the same path as a toolbar click.
        _TlbDElem_Button3.PerformClick()
    End Sub

    Private Sub C1FGDelem_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGDelem.KeyUp
        If (C1FGDelem.Row > 0) Then AfficheDonnee()
    End Sub

    Private Sub TlbDElem_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDElem_Button1.Click, _TlbDElem_Button3.Click, _TlbDElem_Button5.Click, _TlbDElem_Button7.Click
        Dim Bouton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The action depends on the clicked item's position in the toolbar, not on which button
        ' object it is.
        Select Case Bouton.Owner.Items.IndexOf(Bouton)
            Case 0, 2 'Ajout ,Modif
                ' For the sources table (NumDelem 3), the record keyed SUGGESTION cannot be
                ' modified. The delete branch below refuses it as well.
                If Bouton.Owner.Items.IndexOf(Bouton) = 2 And NumDelem = 3 And TxtDElem0.Text = "SUGGESTION" Then
                    EcranMessage("Impossible de modifier cette donnée !")
                    Exit Sub
                End If
                TlbDElem.Enabled = False
                C1FGDelem.Enabled = False
                ' For an add, the fields are cleared before ValCle is read, so ValCle becomes
                ' empty. The insert does not use it.
                If Bouton.Owner.Items.IndexOf(Bouton) = 0 Then EffaceEcran()
                NumActionEnCours = Bouton.Owner.Items.IndexOf(Bouton)
                ' The current key is kept here before the user can edit it, so the update can find
                ' the original row.
                ValCle = TxtDElem0.Text
                FraDelem.Enabled = True
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                TxtDElem0.Focus()
            Case 4 'Supprimer
                ' EcranDialogue reports the user's choice through RetourValide, and nothing is
                ' deleted unless it is set.
                EcranDialogue("Suppression", "Confirmez vous la suppression définitive de cette donnée ?")
                If RetourValide Then
                    Try
                        Select Case NumDelem
                            Case 0
                                ExecuteSQL("delete from categpro where idcategpro=" & FcStr(TxtDElem0.Text))
                            Case 1
                                ExecuteSQL("delete from services where idservice=" & FcStr(TxtDElem0.Text))
                            Case 2
                                ExecuteSQL("delete from piliers where idpilier=" & FcStr(TxtDElem0.Text))
                            Case 3
                                If TxtDElem0.Text <> "SUGGESTION" Then
                                    ExecuteSQL("delete from sources where idsource=" & FcStr(TxtDElem0.Text))
                                Else
                                    EcranMessage("Impossible de supprimer cette donnée !")
                                End If
                            Case 4
                                ExecuteSQL("delete from pertes where idperte=" & FcStr(TxtDElem0.Text))
                            Case 5
                                ExecuteSQL("delete from secteur where idsecteur=" & FcStr(TxtDElem0.Text))
                            Case 6
                                ExecuteSQL("delete from postemachine where idposte=" & FcStr(TxtDElem0.Text))
                            Case 7
                                ExecuteSQL("delete from outils where idoutil=" & FcStr(TxtDElem0.Text))
                            Case 8
                                ExecuteSQL("delete from typeproj where idtype=" & FcStr(TxtDElem0.Text))
                        End Select
                        ' The table is read again after every deletion attempt, including a
                        ' refused SUGGESTION. The first row is then selected.
                        LectureDE()
                    Catch
                        ' Any exception from the delete or the reload ends here with one shared
                        ' message.
                        EcranMessage("Impossible de supprimer cette donnée !")
                    End Try
                End If
            Case 6
                ' Releases the grid's DataSet before the form closes.
                If Not IsNothing(odataset) Then odataset.Dispose()
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Cancels an add or modify. The field values are thrown away by showing the grid's selected
    ''' record again from odataset, which a save refused by CmdVA0 leaves unchanged.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        ' With no rows, there is no record to restore, so the fields are cleared and the grid
        ' stays disabled.
        If (odataset.Tables(0).Rows.Count = 0) Then
            EffaceEcran()
            C1FGDelem.Enabled = False
        Else
            AfficheDonnee()
            C1FGDelem.Enabled = True
        End If

        ' The same locking steps as a successful save: the buttons are hidden, the frame is locked
        ' and the toolbar is active again.
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraDelem.Enabled = False
        TlbDElem.Enabled = True

    End Sub

End Class
