' Maintains the print-model records in the modeles_imp table through a tree with three menu nodes
' (MNU1 to MNU3), each holding its models as children. Selecting a node calls MajChampsModImp,
' which fills the edit fields from the database and enables only the toolbar buttons that fit the
' node. Créer or Modifier locks the tree and toolbar and unlocks the edit frame. CmdVA0 then
' validates and writes the record, and CmdVA1 cancels; both restore the locked state. Menu nodes
' use image index 1, model nodes image index 2, and every handler relies on that to tell them
' apart.
#Region "Options"
Option Strict Off
Option Explicit On
#End Region

Partial Public Class FrmModelesImp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the toolbar index of the button that opened the edit frame, 0 for create and 2 for
    ''' modify; CmdVA0_Click reads it to choose between insert and update.
    ''' </summary>
    Dim CreerModifier As Short
    ''' <summary>
    ''' Holds the model name as it was before editing, used as the key in the update and to skip the
    ''' duplicate check when the name is unchanged.
    ''' </summary>
    Dim idModImpEnCours As String

    Private Sub ModelesImp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Text = "Gestion des modèles d'impression"

        CmdVA0.Image = My.Resources.ico2.ToBitmap()
        CmdVA0.Cursor = Cursors.Hand

        CmdVA1.Image = My.Resources.ico3.ToBitmap()
        CmdVA1.Cursor = Cursors.Hand

        ' The handler below selects by item index 0, 2, 4 and 6, so the buttons must stay at those
        ' positions.
        InitToolStrip(TlbInterv, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})

        RemplirTrvModeles()

        ' Selecting the first menu node raises AfterSelect, so the fields are cleared and only
        ' Créer is enabled at start.
        TrvModImp.SelectedNode = TrvModImp.Nodes(0)

    End Sub

    Private Sub tlbinterv_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbInterv_Button1.Click, _TlbInterv_Button3.Click, _TlbInterv_Button5.Click, _TlbInterv_Button7.Click
        Dim btn As ToolStripItem = CType(eventSender, ToolStripItem)

        Select Case btn.Owner.Items.IndexOf(btn)

            Case 0, 2 '"Créer","Modifier"

                TlbInterv.Enabled = False
                TrvModImp.Enabled = False
                FraModImp.Enabled = True
                CmdVA0.Visible = True
                CmdVA1.Visible = True

                ' For modify, TxtModImp0 already holds the selected model's name, because Modifier
                ' is only enabled while a model node is selected and MajChampsModImp has loaded
                ' it.
                CreerModifier = btn.Owner.Items.IndexOf(btn)    ' 0:creer - 2:modifier

                If CreerModifier = 0 Then
                    TxtModImp0.Text = ""
                    TxtModImp1.Text = ""
                    RdbModImp0.Checked = True
                Else                    'modifier                 
                    idModImpEnCours = TxtModImp0.Text
                End If
                TxtModImp0.Focus()


            Case 4	'"Supprimer"

                ' Only model nodes can be deleted; menu nodes just beep.
                If TrvModImp.SelectedNode.ImageIndex = 2 Then    'sélection sur un modèle

                    EcranDialogue("Suppression", "Confirmez vous la suppression de ce modèle ?")
                    If RetourValide Then

                        Try

                            ExecuteSQL("delete from modeles_imp where modele = " & FcStr(TrvModImp.SelectedNode.Text))

                        Catch
                            EcranMessage("Impossible de supprimer ce modèle ... !")
                            ' On a failed delete the tree is left untouched, so it still matches
                            ' the table.
                            Exit Select
                        End Try


                        ' The parent is read before removal, then selected so the fields and
                        ' toolbar are refreshed for it. The node removes itself from its branch:
                        ' Mono's Nodes.Remove only looks among the root nodes.
                        Dim node = TrvModImp.SelectedNode.Parent
                        TrvModImp.SelectedNode.Remove()
                        TrvModImp.SelectedNode = node

                        MajChampsModImp()

                    End If

                Else                            ' node projet ou personnel
                    Beep()
                End If

            Case 6	' "Quitter"

                Close()

        End Select
    End Sub

    Private Sub MajChampsModImp()
        Dim Modele As DataSet
        '------------------------
        If TrvModImp.SelectedNode.ImageIndex = 2 Then    'sélection sur un modèle d'impression existant

            ' A model is selected, so create, modify and delete are all allowed; create then files
            ' the new model under this model's parent menu.
            TlbInterv.Items(0).Enabled = True
            TlbInterv.Items(2).Enabled = True
            TlbInterv.Items(4).Enabled = True

            ' Columns are read by position: 0 is the name, 1 the report file, 2 the signed menu
            ' number.
            OuvrirDataSet("select * from modeles_imp where modele=" & FcStr(TrvModImp.SelectedNode.Text), Modele)
            TxtModImp0.Text = Modele.Tables(0).Rows(0).Item(0)
            TxtModImp1.Text = Modele.Tables(0).Rows(0).Item(1)

            ' The sign of the menu number stores the radio choice: for example -2 means Projets
            ' with RdbModImp1 checked, and 2 means Projets with RdbModImp0.
            If Modele.Tables(0).Rows(0).Item(2) < 0 Then
                RdbModImp1.Checked = True
            Else
                RdbModImp0.Checked = True
            End If

            Modele.Dispose()


        Else

            TxtModImp0.Text = ""
            TxtModImp1.Text = ""
            RdbModImp0.Checked = True

            ' On a menu node only Créer makes sense, since there is no model to modify or delete.
            If TrvModImp.SelectedNode.ImageIndex = 1 Then       'sélection sur un des 3 sous-menus
                TlbInterv.Items(0).Enabled = True
                TlbInterv.Items(2).Enabled = False
                TlbInterv.Items(4).Enabled = False
            Else                                                'sélection sur le premier (menu général)
                TlbInterv.Items(0).Enabled = False
                TlbInterv.Items(2).Enabled = False
                TlbInterv.Items(4).Enabled = False
            End If
        End If

    End Sub

    Private Sub TrvModImp_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrvModImp.AfterSelect
        MajChampsModImp()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch: three fixed menu nodes, then one child per model row in name
    ''' order, with the node key and text both set to the model name.
    ''' </summary>
    Private Sub RemplirTrvModeles()

        Dim Modele As DataSet, I As Integer
        Dim node As TreeNode
        '---------------------------
        TrvModImp.Nodes.Clear()

        node = TrvModImp.Nodes.Add("MNU1", "Suggestions", 1)
        node = TrvModImp.Nodes.Add("MNU2", "Projets", 1)
        node = TrvModImp.Nodes.Add("MNU3", "Personnels", 1)

        OuvrirDataSet("select * from modeles_imp order by modele", Modele)

        For I = 0 To Modele.Tables(0).Rows.Count - 1
            ' Math.Abs drops the radio flag to get the menu; a row stored as -3 lands under
            ' Personnels. Rows whose value is not 1, 2 or 3 get no node.
            Dim NumMenu = Math.Abs(Modele.Tables(0).Rows(I).Item(2))

            Select Case NumMenu
                Case 1
                    node = TrvModImp.Nodes.Find("MNU1", True)(0).Nodes.Add(Modele.Tables(0).Rows(I).Item(0), Modele.Tables(0).Rows(I).Item(0), 2)
                Case 2
                    node = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add(Modele.Tables(0).Rows(I).Item(0), Modele.Tables(0).Rows(I).Item(0), 2)
                Case 3
                    node = TrvModImp.Nodes.Find("MNU3", True)(0).Nodes.Add(Modele.Tables(0).Rows(I).Item(0), Modele.Tables(0).Rows(I).Item(0), 2)

            End Select
        Next

        Modele.Dispose()

    End Sub

    ''' <summary>
    ''' Validates and saves the edit frame, as an insert or an update depending on CreerModifier,
    ''' then updates the tree in place instead of reloading it.
    ''' </summary>
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click

        Dim TypeModele As Single, Rs As DataSet
        Dim node As TreeNode
        Dim MenuSelec As String
        '-----------------------------------

        TxtModImp0.Text = Trim(TxtModImp0.Text)
        TxtModImp1.Text = Trim(TxtModImp1.Text)
        If TxtModImp0.Text = "" Or TxtModImp1.Text = "" Then
            EcranMessage("Vérifier la saisie des 2 champs !")
            Exit Sub
        End If

        ' The target menu is the selected node itself, or its parent when a model is selected.
        If TrvModImp.SelectedNode.ImageIndex = 2 Then
            MenuSelec = TrvModImp.SelectedNode.Parent.Name
        Else
            MenuSelec = TrvModImp.SelectedNode.Name
        End If

        Select Case MenuSelec
            Case "MNU1"
                TypeModele = 1
            Case "MNU2"
                TypeModele = 2
            Case "MNU3"
                TypeModele = 3
        End Select

        ' Encodes the second radio button as a negative value, so Personnels with RdbModImp1
        ' becomes -3.
        If RdbModImp1.Checked Then TypeModele = -1 * TypeModele

        If CreerModifier = 0 Then

            OuvrirDataSet("select modele from modeles_imp where modele = " & FcStr(TxtModImp0.Text), Rs)

            If Rs.Tables(0).Rows.Count > 0 Then
                EcranMessage("Ce nom de modèle existe déjà !")
                Rs.Dispose()
                Exit Sub
            End If
            Rs.Dispose()

            Try
                ExecuteSQL("insert into modeles_imp values(" & FcStr(TxtModImp0.Text) & "," & FcStr(TxtModImp1.Text) & "," & TypeModele & ")")
            Catch
                MessageErreur(CStr(Err.Number), Err.Description)
                Exit Sub
            End Try
            ' The new node is added under the menu, but the selection stays where it was, so the
            ' refresh below reloads the fields for that node.
            node = TrvModImp.Nodes.Find(MenuSelec, True)(0).Nodes.Add(TxtModImp0.Text, TxtModImp0.Text, 2)


        Else
            ' Renaming to a name used by another model is refused, while keeping the same name
            ' skips the check.
            If TxtModImp0.Text <> idModImpEnCours Then
                OuvrirDataSet("select modele from modeles_imp where modele = " & FcStr(TxtModImp0.Text), Rs)
                If Rs.Tables(0).Rows.Count > 0 Then
                    EcranMessage("Ce nom de modèle existe déjà !")
                    Rs.Dispose()
                    Exit Sub
                End If
                Rs.Dispose()
            End If
            ' The old name in idModImpEnCours locates the row, which lets the key column itself be
            ' renamed.
            ExecuteSQL("update modeles_imp set modele =" + FcStr(TxtModImp0.Text) + ",fichier = " + FcStr(TxtModImp1.Text) + ",num_mod=" & TypeModele & " where modele =" + FcStr(idModImpEnCours))

            ' The node keeps its place in the tree. Only its key and text follow the new name, so
            ' the refresh below can find the row again.
            TrvModImp.SelectedNode.Name = TxtModImp0.Text
            TrvModImp.SelectedNode.Text = TxtModImp0.Text

        End If

        MajChampsModImp()

        FraModImp.Enabled = False
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        TlbInterv.Enabled = True
        TrvModImp.Enabled = True

    End Sub

    ''' <summary>
    ''' Cancels the edit: unlocks navigation and reloads the fields from the selected node,
    ''' discarding what was typed.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        FraModImp.Enabled = False
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        TlbInterv.Enabled = True
        TrvModImp.Enabled = True
        MajChampsModImp()
    End Sub

    ''' <summary>
    ''' Lets the user pick a .rpt file and puts its full path in TxtModImp1. If the dialog is
    ''' cancelled or raises an error, the field keeps its previous text.
    ''' </summary>
    Private Sub CmdModImp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdModImp.Click

        'si clic sur bouton choix fichier .rpt 
        'alors ouvrir dialogue Windows
        'puis afficher dans la zone de texte le fichier sélectionné

        Try
            ' Clearing FileName stops the dialog from proposing the previous choice.
            ComDialogOpen.FileName = ""

            ComDialogOpen.Title = "Fichier .rpt (Crystal reports)"
            ComDialogOpen.Filter = "Fichiers modèles (*.rpt)|*.rpt"
            ComDialogOpen.FilterIndex = 1

            If ComDialogOpen.ShowDialog() = DialogResult.OK Then
                TxtModImp1.Text = ComDialogOpen.FileName()
            End If
        Catch
        End Try

    End Sub

End Class
