Imports System.IO

''' <summary>FrmUtilisateurs and FrmModelesImp, opened from the main window's Système button.</summary>
Public Class AdministrationTests

    ''' <summary>
    ''' Logs in as IKA through Ecran.Ouvrir, opens FrmAdministration with cmdAdmin, then opens T
    ''' with the chosen button. The waiter for T is registered before the click because PerformClick
    ''' only returns once T has closed. job and then fermer run inside T's own loop, so fermer must
    ''' close T for the click, and the whole chain, to return. FrmAdministration is closed after
    ''' that.
    ''' </summary>
    Private Shared Sub Administration(Of T As Form)(ecran As Ecran, bouton As Func(Of FrmAdministration, Button), job As Action(Of T), fermer As Action(Of T))
        ecran.Ouvrir(Of FrmAdministration)(Function(p) p.cmdAdmin, Sub(a)
                                                                       ecran.Quand(Of T)(Sub(f)
                                                                                             job(f)
                                                                                             fermer(f)
                                                                                         End Sub)
                                                                       bouton(a).PerformClick()
                                                                   End Sub, Sub(a) a.Close())
    End Sub

    ''' <summary>
    ''' Both helpers pass the _TlbInterv_Button7 click as the closing action, so every job here ends
    ''' with that button on the form it used.
    ''' </summary>
    Private Shared Sub Utilisateurs(ecran As Ecran, job As Action(Of FrmUtilisateurs))
        Administration(Of FrmUtilisateurs)(ecran, Function(a) a.cmdUtilisateurs, job, Sub(f) f._TlbInterv_Button7.PerformClick())
    End Sub

    Private Shared Sub Modeles(ecran As Ecran, job As Action(Of FrmModelesImp))
        Administration(Of FrmModelesImp)(ecran, Function(a) a.CmdModImp, job, Sub(f) f._TlbInterv_Button7.PerformClick())
    End Sub

    ''' <summary>
    ''' Flattens the whole control tree depth-first, each control followed by its own descendants: a
    ''' form holding a panel that holds a button yields the panel, then the button. Dialog buttons
    ''' and trees sit inside containers, so the top-level Controls alone would miss them.
    ''' </summary>
    Private Shared Function Controles(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(e) {e}.Concat(Controles(e)))
    End Function

    Private Shared Sub Bouton(d As Form, texte As String)
        ' Matches the caption exactly and clicks the first match. With no match, First throws;
        ' inside a waiter, Ecran catches the exception, keeps it as its error and hides the
        ' dialog.
        Controles(d).OfType(Of Button).First(Function(b) b.Text = texte).PerformClick()
    End Sub

    ''' <summary>
    ''' A user created with only the second rights box ticked logs in seeing only the suggestions
    ''' area. The chosen person and working folder become the session's globals.
    ''' </summary>
    <Fact>
    Public Sub UnUtilisateurCreeSeConnecteAvecLesSeulsDroitsDonnes()
        Using ecran As New Ecran
            ecran.Executer(SuggestionsTests.Equipe)
            ' The folder that the dialog's Personal node is expected to resolve to; it is compared
            ' with both the stored row and vgRepTravail.
            Dim travail As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Dim vue As String = Nothing
            Utilisateurs(ecran, Sub(f)
                                    f._TlbInterv_Button1.PerformClick()
                                    f.TxtUtil0.Text = "durand"
                                    f.TxtUtil1.Text = "Durand"
                                    f.TxtUtil2.Text = "Paul"
                                    f.TxtUtil3.Text = "secret"
                                    f.TxtUtil4.Text = "p.durand@exemple.fr"
                                    f.ChkDr0.Checked = False
                                    f.ChkDr1.Checked = True
                                    f.ChkDr2.Checked = False
                                    ' Uses the position of key C01 among the combo's keys as the
                                    ' index to pick.
                                    Choisir(f.C1Cbo_Em, Array.IndexOf(Cles(f.C1Cbo_Em), "C01"))
                                    ' Registered before CmdFI is clicked, because that click opens
                                    ' the folder dialog and does not return until the dialog
                                    ' closes; the waiter matches the window by its title.
                                    ecran.Quand("Browse For Folder", Sub(d)
                                                                         Dim arbre As TreeView = Controles(d).OfType(Of TreeView).First()
                                                                         ' Under the root node, selects the child captioned
                                                                         ' Personal; the OK click then hands that folder back
                                                                         ' to the form.
                                                                         arbre.SelectedNode = arbre.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Personal")
                                                                         Bouton(d, "OK")
                                                                     End Sub)
                                    f.CmdFI.PerformClick()
                                    f.CmdVA0.PerformClick()
                                    ' Row 0 is the grid's header, so Range(1, Count - 1) walks
                                    ' data rows 1 to Count - 1. Column 0 holds the login, read
                                    ' after the save together with the displayed chief's name.
                                    vue = String.Join(",", Enumerable.Range(1, f.C1FGUtilisateurs.Rows.Count - 1).Select(Function(r) CStr(f.C1FGUtilisateurs(r, 0)))) & " " & f.TxtNomChef.Text
                                End Sub)
            Assert.Equal("DURAND,IKA Martin Luc", vue)
            ' Rights are stored as one character per box, in box order, so unticked, ticked,
            ' unticked gives 010. The login typed in lower case is stored upper-cased.
            Assert.Equal({"DURAND|C01|Durand|Paul|secret|010|p.durand@exemple.fr|" & travail & "|0"}, ecran.LireLignes("select * from utilisateurs where iduser='DURAND'"))
            Dim boutons As Boolean() = Nothing
            ' The three visible flags are expected to follow the three rights boxes in order: 010
            ' shows only the suggestions button.
            ecran.Connecter(Sub(principale) boutons = {principale.FraParam.Visible, principale.cmdSuggestions.Visible, principale.cmdProjets.Visible}, "DURAND", "secret")
            Assert.Equal({False, True, False}, boutons)
            Assert.Equal("C01", vgIdPersUtil)
            Assert.Equal(travail, vgRepTravail)
        End Using
    End Sub

    <Fact>
    Public Sub UnUtilisateurModifieEtUnSupprimeLeSontALEcranEtDansLaBase()
        Using ecran As New Ecran
            ecran.Executer("insert into utilisateurs values('ANNE',null,'Petit','Anne','un','011',null,'/tmp',0)",
                           "insert into utilisateurs values('LUC',null,'Martin','Luc','deux','111',null,'/tmp',0)")
            Dim vues As New List(Of String)
            Utilisateurs(ecran, Sub(f)
                                    ' Selects ANNE's row, stored with rights 011; unticking the
                                    ' third box below must leave 010.
                                    Cliquer(f.C1FGUtilisateurs, f.C1FGUtilisateurs.FindRow("ANNE", 1, 0, True), 2)
                                    f.TxtUtil1.Text = "Petit-Roux"
                                    f.TxtUtil3.Text = "trois"
                                    f.ChkDr2.Checked = False
                                    f.CmdVA0.PerformClick()
                                    vues.Add(CStr(f.C1FGUtilisateurs(f.C1FGUtilisateurs.Row, 1)))
                                    Cliquer(f.C1FGUtilisateurs, f.C1FGUtilisateurs.FindRow("LUC", 1, 0, True))
                                    ' The confirmation waiter comes before the delete click, which
                                    ' blocks until FrmDialogue is answered through CmdVA0.
                                    ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                                    f._TlbInterv_Button5.PerformClick()
                                    vues.Add(String.Join(",", Enumerable.Range(1, f.C1FGUtilisateurs.Rows.Count - 1).Select(Function(r) CStr(f.C1FGUtilisateurs(r, 0)))))
                                End Sub)
            Assert.Equal({"Petit-Roux", "ANNE,IKA"}, vues)
            ' LUC is gone, ANNE keeps her login with the new name, password and rights, and the
            ' IKA row is untouched.
            Assert.Equal({"ANNE|Petit-Roux|trois|010", "IKA|Administrateur|PASSWORD_PLACEHOLDER|111"}, ecran.LireLignes("select iduser,nomuser,mdp,droits from utilisateurs order by 1"))
        End Using
    End Sub

    <Fact>
    Public Sub UnNouvelUtilisateurNHeritePasLaPersonneDuDernierAffiche()
        Using ecran As New Ecran
            ecran.Executer(SuggestionsTests.Equipe)
            Utilisateurs(ecran, Sub(f)
                                    ' Showing IKA first loads its person, C01; the new user
                                    ' created right after must not keep it.
                                    Cliquer(f.C1FGUtilisateurs, f.C1FGUtilisateurs.FindRow("IKA", 1, 0, True))
                                    f._TlbInterv_Button1.PerformClick()
                                    f.TxtUtil0.Text = "NOUVEAU"
                                    f.TxtUtil3.Text = "secret"
                                    f.CmdVA0.PerformClick()
                                End Sub)
            ' An unset matricule is NULL, which Convert.ToString in LireLignes turns into an empty
            ' field, hence NOUVEAU followed by an empty column.
            Assert.Equal({"IKA|C01", "NOUVEAU|"}, ecran.LireLignes("select iduser,matricule from utilisateurs order by 1"))
        End Using
    End Sub

    <Fact>
    Public Sub UnModeleAjouteModifieEtSupprimeSuitLArbreEtLaBase()
        Using ecran As New Ecran
            ' A report file inside the test folder, so the open dialog can pick it and Dispose
            ' removes it with the folder.
            Dim fichier As String = Path.Combine(ecran.Dossier, "suggestions.rpt")
            File.WriteAllText(fichier, "modèle")
            Dim vues As New List(Of String)
            Modeles(ecran, Sub(f)
                               ' Node 0 is the Suggestions branch; the new model is filed under
                               ' the selected branch.
                               f.TrvModImp.SelectedNode = f.TrvModImp.Nodes(0)
                               f._TlbInterv_Button1.PerformClick()
                               f.TxtModImp0.Text = "Fiche suggestion"
                               ecran.Quand("Fichier .rpt (Crystal reports)", Sub(d)
                                                       ' Takes the editable file-name box. Its exact type
                                                       ' must be ComboBox and its style DropDown, which
                                                       ' passes over drop-down lists and derived combo
                                                       ' types.
                                                       Controles(d).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fichier
                                                       Bouton(d, "Open")
                                                   End Sub)
                               f.ComDialogOpen.InitialDirectory = ecran.Dossier
                               f.CmdModImp.PerformClick()
                               f.RdbModImp1.Checked = True
                               f.CmdVA0.PerformClick()
                               vues.Add(String.Join(",", f.TrvModImp.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)))
                               f.TrvModImp.SelectedNode = f.TrvModImp.Nodes(0).Nodes(0)
                               f._TlbInterv_Button3.PerformClick()
                               f.TxtModImp0.Text = "Fiche détaillée"
                               f.RdbModImp0.Checked = True
                               f.CmdVA0.PerformClick()
                               vues.Add(f.TrvModImp.Nodes(0).Nodes(0).Text & "|" & f.TxtModImp1.Text)
                               vues.Add(String.Join(";", ecran.LireLignes("select * from modeles_imp")))
                               ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                               f._TlbInterv_Button5.PerformClick()
                               ' After the deletion the branch is empty, and the selection has
                               ' moved back to the Suggestions branch.
                               vues.Add(f.TrvModImp.Nodes(0).Nodes.Count & " " & f.TrvModImp.SelectedNode.Text)
                           End Sub)
            Assert.Equal({"Fiche suggestion", "Fiche détaillée|" & fichier, "Fiche détaillée|" & fichier & "|1", "0 Suggestions"}, vues)
            Assert.Empty(ecran.LireLignes("select * from modeles_imp"))
        End Using
    End Sub

    <Fact>
    Public Sub UnModeleSansFichierOuDeNomPrisEstRefuse()
        Using ecran As New Ecran
            ' The third column, -2, files this model under Projets, as the tree text asserted
            ' below shows.
            ecran.Executer("insert into modeles_imp values('Liste projets','/tmp/projets.rpt',-2)")
            Dim arbre As String = Nothing
            Modeles(ecran, Sub(f)
                               arbre = String.Join(",", f.TrvModImp.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text & ":" & n.Nodes.Count))
                               f.TrvModImp.SelectedNode = f.TrvModImp.Nodes(1)
                               f._TlbInterv_Button1.PerformClick()
                               f.TxtModImp0.Text = "Liste projets"
                               ' The first save has no file and is refused with the two-field
                               ' message. The second, with a file, is refused because the name is
                               ' taken, and CmdVA1 then leaves the entry.
                               f.CmdVA0.PerformClick()
                               f.TxtModImp1.Text = "/tmp/autre.rpt"
                               f.CmdVA0.PerformClick()
                               f.CmdVA1.PerformClick()
                           End Sub)
            Assert.Equal("Suggestions:0,Projets:1,Personnels:0", arbre)
            ' No waiter answers these FrmMessage windows, so Ecran records their text in order and
            ' closes them.
            Assert.Equal({"Vérifier la saisie des 2 champs !", "Ce nom de modèle existe déjà !"}, ecran.Messages)
            Assert.Equal({"Liste projets|/tmp/projets.rpt|-2"}, ecran.LireLignes("select * from modeles_imp"))
        End Using
    End Sub
End Class
