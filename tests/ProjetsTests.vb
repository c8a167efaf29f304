Imports System.IO
Imports NPOI.HSSF.UserModel

''' <summary>FrmProjets and its dialogs, opened from the main window's Projets button.</summary>
Public Class ProjetsTests

    ''' <summary>
    ''' Team rows from SuggestionsTests.Equipe, plus two project types, one pillar and two tools:
    ''' enough for every combo and list these tests pick from.
    ''' </summary>
    Private Shared ReadOnly Listes As String() = SuggestionsTests.Equipe.Concat({
        "insert into typeproj values('AMEL','Amélioration')", "insert into typeproj values('SECU','Sécurité')",
        "insert into piliers values('QUAL','Qualité')", "insert into outils values('5S','Cinq S')",
        "insert into outils values('SMED','Changement rapide')"}).ToArray()

    ''' <summary>
    ''' Builds one projects row for initiator M02 and pilot C01, with pillar QUAL, costs 200 and
    ''' benefits 500. The creation date is today minus jours, written yyyy-MM-dd. Projet("P1", 3, 1)
    ''' gives a phase-1 project dated three days ago.
    ''' </summary>
    Private Shared Function Projet(id As String, jours As Integer, pdca As Integer, Optional type As String = "AMEL") As String
        Return "insert into projets values('" & id & "',null,'" & type & "','M02',null,'QUAL',null,null,null,null,'C01','Titre " & id & "','" &
            Today.AddDays(-jours).ToString("yyyy-MM-dd") & "'," & pdca & ",'Description " & id & "',null,null,200,500,'Durand','Paul','Martin','Luc',null,null)"
    End Function

    ''' <summary>
    ''' Opens FrmProjets as IKA; the _TlbCdes_Button13 click is the closing action.
    ''' </summary>
    Private Shared Sub Projets(ecran As Ecran, job As Action(Of FrmProjets))
        ecran.Ouvrir(Of FrmProjets)(Function(p) p.cmdProjets, job, Sub(f) f._TlbCdes_Button13.PerformClick())
    End Sub

    ''' <summary>Picks rows of the list in FrmChoixListe, opened by a double-click on a grid of the project.</summary>
    Private Shared Sub ChoisirDansListe(ecran As Ecran, grille As C1.Win.C1FlexGrid.C1FlexGrid, ParamArray cles As String())
        ' The waiter for FrmChoixListe is registered before the grid click that opens it. Inside,
        ' each key's row is clicked in argument order and CmdVA0 validates, so the order given
        ' becomes the stored rang: SMED 1, 5S 2.
        ecran.Quand(Of FrmChoixListe)(Sub(c)
                                          For Each cle As String In cles
                                              Cliquer(c.C1FGListe, c.C1FGListe.FindRow(cle, 1, 0, True), 2)
                                          Next
                                          c.CmdVA0.PerformClick()
                                      End Sub)
        ' This click on the grid's row 0 opens FrmChoixListe and returns only after the waiter
        ' above has validated it.
        Cliquer(grille, 0, 2)
    End Sub

    ''' <summary>
    ''' Reads the given columns of one grid row joined by |; an empty cell leaves nothing between
    ''' its separators.
    ''' </summary>
    Private Shared Function Colonnes(grille As C1.Win.C1FlexGrid.C1FlexGrid, ligne As Integer, ParamArray cols As Integer()) As String
        Return String.Join("|", cols.Select(Function(c) CStr(grille(ligne, c))))
    End Function

    ''' <summary>
    ''' The header dialog is filled inside its waiter, registered before the new-project button
    ''' opens it. After it validates, the list row, detail fields, tools and team are read.
    ''' </summary>
    <Fact>
    Public Sub UnProjetCreeAvecOutilsEtEquipeEstListeDetailleEtEnregistre()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            Dim vues As New List(Of String)
            Projets(ecran, Sub(f)
                               ecran.Quand(Of FrmEnteteProjet)(Sub(p)
                                                                   p.TxtProj0.Text = "P001"
                                                                   p.TxtProj1.Text = Today.ToString("dd/MM/yyyy")
                                                                   p.TxtProj2.Text = "Réduire les arrêts"
                                                                   p.TxtProj3.Text = "Arrêts trop longs"
                                                                   Choisir(p.C1Cbo_Type, Array.IndexOf(Cles(p.C1Cbo_Type), "SECU"))
                                                                   Choisir(p.C1Cbo_Em, Array.IndexOf(Cles(p.C1Cbo_Em), "M02"))
                                                                   Choisir(p.C1Cbo_Pilote, Array.IndexOf(Cles(p.C1Cbo_Pilote), "C01"))
                                                                   Choisir(p.C1Cbo_Pilier, Array.IndexOf(Cles(p.C1Cbo_Pilier), "QUAL"))
                                                                   ' RdbPDCA1 is stored as pdca 2 and listed as Do.
                                                                   p.RdbPDCA1.Checked = True
                                                                   p.TxtCouts.Text = "200"
                                                                   p.TxtBenefices.Text = "500"
                                                                   ' Tools and team members are picked in a set order
                                                                   ' so that the stored ranks can be checked.
                                                                   ChoisirDansListe(ecran, p.C1FGOutils, "SMED", "5S")
                                                                   ChoisirDansListe(ecran, p.C1FGEquipes, "C01", "M02")
                                                                   p.CmdVa0.PerformClick()
                                                               End Sub)
                               f._TlbCdes_Button1.PerformClick()
                               vues.Add(Colonnes(f.C1FGProjets, 1, 0, 1, 2, 3, 4, 5, 7, 8))
                               ' TxtBdivC is benefits over costs: 500 / 200 = 2.5, shown as 2,50.
                               vues.Add(f.TxtDescription.Text & "|" & f.TxtBdivC.Text)
                               vues.Add(Colonnes(f.C1FGOutils, 1, 1, 2) & "," & Colonnes(f.C1FGOutils, 2, 1, 2))
                               vues.Add(Colonnes(f.C1FGEquipes, 1, 0, 1, 2) & "," & Colonnes(f.C1FGEquipes, 2, 0, 1, 2))
                           End Sub)
            Assert.Equal({"P001|" & Today.ToString("dd/MM/yyyy") & "|Réduire les arrêts|Do|SECU|M02 : Durand Paul|C01 : Martin Luc|QUAL",
                          "Arrêts trop longs|2,50", "SMED|Changement rapide,5S|Cinq S", "1|C01|Martin Luc,2|M02|Durand Paul"}, vues)
            ' The initiator and pilot are kept as codes, with their surnames copied into separate
            ' columns.
            Assert.Equal({"P001||SECU|M02|QUAL|C01|Réduire les arrêts|2|200|500|Durand|Martin"},
                         ecran.LireLignes("select idproj,idsuggest,idtype,mat_initiateur,idpilier,mat_pilote,titreproj,pdca,couts,benefices,nom_initiateur,nom_pilote from projets"))
            Assert.Equal({"SMED|P001|1", "5S|P001|2"}, ecran.LireLignes("select * from outilproj order by rang"))
            Assert.Equal({"P001|C01|1", "P001|M02|2"}, ecran.LireLignes("select * from equipproj order by rang"))
        End Using
    End Sub

    ''' <summary>
    ''' Opening P1 from the list brings up the header dialog, whose waiter is set first; only the
    ''' title, phase and costs are changed.
    ''' </summary>
    <Fact>
    Public Sub UnDoubleClicModifieLeProjetDansLaListeEtLaBase()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            ' P1 gets one tool and one team member, which the edit must leave as they are.
            ecran.Executer(Projet("P1", 3, 1), Projet("P2", 1, 1), "insert into outilproj values('5S','P1',1)", "insert into equipproj values('P1','M02',1)")
            Dim vue As String = Nothing
            Projets(ecran, Sub(f)
                               ecran.Quand(Of FrmEnteteProjet)(Sub(p)
                                                                   p.TxtProj2.Text = "Titre modifié"
                                                                   ' RdbPDCA3 stores pdca 4, listed as Act, and the
                                                                   ' title cell of a project in that phase takes
                                                                   ' FiniStyle.
                                                                   p.RdbPDCA3.Checked = True
                                                                   p.TxtCouts.Text = "1234567,89"
                                                                   p.CmdVa0.PerformClick()
                                                               End Sub)
                               Cliquer(f.C1FGProjets, f.C1FGProjets.FindRow("P1", 1, 0, True), 2)
                               vue = Colonnes(f.C1FGProjets, f.C1FGProjets.Row, 0, 2, 3, 4, 5, 7) & " " & f.C1FGProjets.GetCellRange(f.C1FGProjets.Row, 1, f.C1FGProjets.Row, 1).Style.Name
                           End Sub)
            Assert.Equal("P1|Titre modifié|Act|AMEL|M02 : Durand - Paul|C01 : Martin - Luc FiniStyle", vue)
            ' Costs typed with a decimal comma read back as 1234567,89, while the tool and team
            ' rows stay as inserted.
            Assert.Equal({"P1|Titre modifié|4|AMEL|M02|C01|1234567,89|500"}, ecran.LireLignes("select idproj,titreproj,pdca,idtype,mat_initiateur,mat_pilote,couts,benefices from projets where idproj='P1'"))
            Assert.Equal({"5S|P1|1"}, ecran.LireLignes("select * from outilproj"))
            Assert.Equal({"P1|M02|1"}, ecran.LireLignes("select * from equipproj"))
        End Using
    End Sub

    ''' <summary>
    ''' P2, in phase 2, is refused with a message and no confirmation. P1, in phase 1, is deleted
    ''' once FrmDialogue is confirmed.
    ''' </summary>
    <Fact>
    Public Sub LaSuppressionRefuseUnProjetEngageEtRetireUnProjetAuPlan()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            ecran.Executer(Projet("P1", 3, 1), Projet("P2", 1, 2))
            Dim restants As String = Nothing
            Projets(ecran, Sub(f)
                               Cliquer(f.C1FGProjets, f.C1FGProjets.FindRow("P2", 1, 0, True))
                               ' No FrmDialogue waiter exists yet, so the refusal must come as a
                               ' plain message, which Ecran records.
                               f._TlbCdes_Button5.PerformClick()
                               Cliquer(f.C1FGProjets, f.C1FGProjets.FindRow("P1", 1, 0, True))
                               ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                               f._TlbCdes_Button5.PerformClick()
                               ' After P1 is deleted, the grid holds the header plus P2, and the
                               ' detail pane shows P2's description.
                               restants = Colonnes(f.C1FGProjets, 1, 0) & " " & f.C1FGProjets.Rows.Count & " " & f.TxtDescription.Text
                           End Sub)
            Assert.Equal({"Suppression impossible : ce projet est en cours de réalisation."}, ecran.Messages)
            Assert.Equal("P2 2 Description P2", restants)
            Assert.Equal({"P2"}, ecran.LireLignes("select idproj from projets"))
        End Using
    End Sub

    ''' <summary>
    ''' The type filter chosen on the list is carried into a new project's header: SECU, at index 1
    ''' of the dialog's type combo.
    ''' </summary>
    <Fact>
    Public Sub UnProjetCreeSousUnFiltreDeTypeGardeLeCodeDuType()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            Dim propose As String = Nothing
            Projets(ecran, Sub(f)
                               Choisir(f.C1Cbo_Type, Array.IndexOf(Cles(f.C1Cbo_Type), "SECU"))
                               ecran.Quand(Of FrmEnteteProjet)(Sub(p)
                                                                   propose = p.C1Cbo_Type.Text & " " & p.C1Cbo_Type.SelectedIndex
                                                                   p.TxtProj0.Text = "P001"
                                                                   p.TxtProj1.Text = Today.ToString("dd/MM/yyyy")
                                                                   Choisir(p.C1Cbo_Em, Array.IndexOf(Cles(p.C1Cbo_Em), "M02"))
                                                                   Choisir(p.C1Cbo_Pilote, Array.IndexOf(Cles(p.C1Cbo_Pilote), "C01"))
                                                                   p.CmdVa0.PerformClick()
                                                               End Sub)
                               f._TlbCdes_Button1.PerformClick()
                           End Sub)
            Assert.Equal("SECU 1", propose)
            Assert.Equal({"P001|SECU"}, ecran.LireLignes("select idproj,idtype from projets"))
            Assert.Empty(ecran.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The first save has an unreadable date, and the second a valid date but no initiator. CmdVa1
    ''' then leaves, so nothing is stored.
    ''' </summary>
    <Fact>
    Public Sub LaSaisieRefuseUneDateFausseEtUnInitiateurManquant()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            Projets(ecran, Sub(f)
                               ecran.Quand(Of FrmEnteteProjet)(Sub(p)
                                                                   p.TxtProj0.Text = "P001"
                                                                   p.TxtProj1.Text = "jamais"
                                                                   p.CmdVa0.PerformClick()
                                                                   p.TxtProj1.Text = Today.ToString("dd/MM/yyyy")
                                                                   p.CmdVa0.PerformClick()
                                                                   p.CmdVa1.PerformClick()
                                                               End Sub)
                               f._TlbCdes_Button1.PerformClick()
                           End Sub)
            Assert.Equal({"Date de création incorrecte !", "Il faut un initiateur !"}, ecran.Messages)
            Assert.Empty(ecran.LireLignes("select * from projets"))
        End Using
    End Sub

    ''' <summary>
    ''' Rows are dated 4, 3 and 2 days ago with phases 1, 2 and 4. The list shows the newest first,
    ''' and only P3, in phase 4, has a style on its title cell (marked *).
    ''' </summary>
    <Fact>
    Public Sub LesCasesPDCAFiltrentLaListeEtActEstPeint()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            ecran.Executer(Projet("P1", 4, 1), Projet("P2", 3, 2), Projet("P3", 2, 4))
            Dim vues As New List(Of String)
            Projets(ecran, Sub(f)
                               vues.Add(String.Join(",", Enumerable.Range(1, f.C1FGProjets.Rows.Count - 1).Select(Function(r) CStr(f.C1FGProjets(r, 0)) & If(f.C1FGProjets.GetCellRange(r, 1, r, 1).Style Is Nothing, "", "*"))))
                               ' Raising OnClick on ChkEtat0 and ChkEtat3 drops phases 1 and 4,
                               ' leaving only P2.
                               Envoyer(f.ChkEtat0, "OnClick", EventArgs.Empty)
                               Envoyer(f.ChkEtat3, "OnClick", EventArgs.Empty)
                               vues.Add(String.Join(",", Enumerable.Range(1, f.C1FGProjets.Rows.Count - 1).Select(Function(r) CStr(f.C1FGProjets(r, 0)))))
                           End Sub)
            Assert.Equal({"P3*,P2,P1", "P2"}, vues)
        End Using
    End Sub

    ''' <summary>
    ''' Filters the list to type AMEL, exports it through FrmLienFichier, then clears the phase-2
    ''' box and prints; both outputs must carry the filters.
    ''' </summary>
    <Fact>
    Public Sub LExportEtLImpressionPortentLaListeEtSesFiltres()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            ecran.Executer(Projet("P1", 3, 1), Projet("P2", 1, 2, "SECU"))
            Dim fichier As String = Path.Combine(ecran.Dossier, "projets.xls")
            Projets(ecran, Sub(f)
                               Choisir(f.C1Cbo_Type, Array.IndexOf(Cles(f.C1Cbo_Type), "AMEL"))
                               ecran.Quand(Of FrmLienFichier)(Sub(l)
                                                                  l.TxtFI1.Text = fichier
                                                                  l.CmdVA0.PerformClick()
                                                              End Sub)
                               ' The export dialog's waiter gives it the target path before this
                               ' click opens it.
                               f._TlbCdes_Button7.PerformClick()
                               Envoyer(f.ChkEtat1, "OnClick", EventArgs.Empty)
                               f._TlbCdes_Button11.PerformClick()
                           End Sub)
            ' Reads the exported workbook with NPOI's HSSF reader. Row 0 holds the headers and row
            ' 1 the only AMEL project, and there is no row 2 because P2 is SECU.
            Dim feuille = New HSSFWorkbook(File.OpenRead(fichier)).GetSheet("Projets")
            Assert.Equal({"N° projet|Titre|PDCA", "P1|Titre P1|Plan"}, Enumerable.Range(0, 2).Select(Function(r) String.Join("|", {0, 2, 3}.Select(Function(c) feuille.GetRow(r).GetCell(c).StringCellValue))).ToArray())
            Assert.Null(feuille.GetRow(2))
            ' The print filter spans from two years back to today, written year,month,day. It is
            ' followed by the type and by the phases left ticked: 1, 3 and 4.
            Dim debut As String = Today.AddYears(-2).ToString("yyyy,MM,dd"), fin As String = Today.ToString("yyyy,MM,dd")
            ' The short filter names the project in the current row, P1.
            Assert.Equal("Impression : Titre=Impression des projets | IdFonction=2 | ParamCourt=({projets.idproj} = ""P1"") | ParamLong=({projets.dc_proj}in date (" & debut & ") to date (" & fin & ")) and ({projets.idtype} = ""AMEL"") and ({projets.pdca} = 1  or {projets.pdca} = 3  or {projets.pdca} = 4 )", ecran.Sortie.ToString().Trim())
        End Using
    End Sub

    ''' <summary>
    ''' Turns a suggestion into a project: RdbChoix3 in FrmGererSuggestion leads to a header dialog
    ''' pre-filled from the suggestion. Saving it closes the suggestion at 5 points and state 1.
    ''' </summary>
    <Fact>
    Public Sub UnProjetCreeDepuisUneSuggestionLaFermeAvecCinqPoints()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            ecran.Executer("insert into suggestions values('S1','M02','C01','" & Today.AddDays(-2).ToString("yyyy-MM-dd") & "','Bac','Constat','Un bac par pièce',2,0)")
            Dim prerempli As String = Nothing, peinte As String = Nothing
            ' Both waiters are registered before Button9 is clicked. Each matches its own form
            ' type, so each fires as its dialog appears.
            ecran.Ouvrir(Of FrmSuggestions)(Function(principale) principale.cmdSuggestions, Sub(f)
                                                                   ecran.Quand(Of FrmGererSuggestion)(Sub(g)
                                                                                                          g.RdbChoix3.Checked = True
                                                                                                          g.CmdVA0.PerformClick()
                                                                                                      End Sub)
                                                                   ecran.Quand(Of FrmEnteteProjet)(Sub(p)
                                                                                                       ' Captures the fields as soon as the dialog opens,
                                                                                                       ' before anything is typed, to check the pre-fill
                                                                                                       ' from S1.
                                                                                                       prerempli = String.Join("|", {p.C1Cbo_Em.Text, p.TxtInitiateur.Text, p.C1Cbo_Source.Text, p.C1Cbo_Suggestion.Text, p.TxtProj2.Text, p.TxtProj3.Text})
                                                                                                       p.TxtProj0.Text = "P001"
                                                                                                       p.TxtProj1.Text = Today.ToString("dd/MM/yyyy")
                                                                                                       ' Pilot index 0 is picked, and the asserts expect
                                                                                                       ' C01 stored as the pilot.
                                                                                                       Choisir(p.C1Cbo_Pilote, 0)
                                                                                                       p.CmdVa0.PerformClick()
                                                                                                   End Sub)
                                                                   f._TlbCdes_Button9.PerformClick()
                                                                   ' Row 1 is the suggestion's row; column 7 should now
                                                                   ' read 5, and its title cell should carry FiniStyle.
                                                                   peinte = Colonnes(f.C1FGSuggest, 1, 0, 7) & " " & f.C1FGSuggest.GetCellRange(1, 1, 1, 1).Style.Name
                                                               End Sub, Sub(f) f._TlbCdes_Button15.PerformClick())
            Assert.Equal("M02|Durand Paul|SUGGESTION|S1|Bac|Un bac par pièce", prerempli)
            Assert.Equal("S1|5 FiniStyle", peinte)
            Assert.Equal({"S1|5|1"}, ecran.LireLignes("select idsuggest,points,etat from suggestions"))
            Assert.Equal({"P001|S1|SUGGESTION|M02|C01"}, ecran.LireLignes("select idproj,idsuggest,idsource,mat_initiateur,mat_pilote from projets"))
        End Using
    End Sub

    ''' <summary>
    ''' Index 0 of the post combo is Nouveau, and choosing it opens FrmDElem. That waiter is nested
    ''' in the header dialog's waiter, so it exists before the pick.
    ''' </summary>
    <Fact>
    Public Sub NouveauDansPosteOuvreLaListeDesPostesEtProposeLeNouveau()
        Using ecran As New Ecran
            ecran.Executer(Listes)
            Dim offerts As String() = Nothing
            Projets(ecran, Sub(f)
                               ecran.Quand(Of FrmEnteteProjet)(Sub(p)
                                                                   ecran.Quand(Of FrmDElem)(Sub(d)
                                                                                                ReferencesTests.Saisir(d, d._TlbDElem_Button1, "PRESSE", "Presse 3")
                                                                                                d._TlbDElem_Button7.PerformClick()
                                                                                            End Sub)
                                                                   Choisir(p.C1Cbo_Poste, 0)
                                                                   p.C1Cbo_Perte.Select()
                                                                   offerts = Cles(p.C1Cbo_Poste)
                                                                   ' CmdVa1 leaves the header without saving a project,
                                                                   ' yet the new post stays in postemachine.
                                                                   p.CmdVa1.PerformClick()
                                                               End Sub)
                               f._TlbCdes_Button1.PerformClick()
                           End Sub)
            Assert.Equal({"Nouveau", "PRESSE"}, offerts)
            Assert.Equal({"PRESSE|Presse 3"}, ecran.LireLignes("select * from postemachine"))
        End Using
    End Sub
End Class
