Imports System.IO
Imports NPOI.HSSF.UserModel

''' <summary>FrmSuggestions and its dialogs, opened from the main window's Suggestions button.</summary>
Public Class SuggestionsTests

    ''' <summary>Martin (C01) leads the team of Durand (M02); the offered account is Martin's.</summary>
    Friend Shared ReadOnly Equipe As String() = {
        "insert into personnel values('C01',null,'C01',null,'Martin','Luc',1,1,1,1,null)",
        "insert into personnel values('M02',null,'C01',null,'Durand','Paul',1,0,1,0,null)",
        "update utilisateurs set matricule='C01'"}

    ''' <summary>
    ''' Builds an insert for one suggestion led by C01, created jours days before today and written
    ''' as yyyy-MM-dd. The title, description and proposal are "Titre", "Constat" and "Idée"
    ''' followed by the id. For example, Suggestion("S1", "M02", 3, 2, 0) gives a three-day-old row
    ''' worth 2 points with etat 0.
    ''' </summary>
    Private Shared Function Suggestion(id As String, emetteur As String, jours As Integer, points As Integer, etat As Integer) As String
        Return "insert into suggestions values('" & id & "','" & emetteur & "','C01','" & Today.AddDays(-jours).ToString("yyyy-MM-dd") & "','Titre " & id & "','Constat " & id & "','Idée " & id & "'," & points & "," & etat & ")"
    End Function

    Private Shared Sub Suggestions(ecran As Ecran, job As Action(Of FrmSuggestions), Optional utilisateur As String = "IKA", Optional motDePasse As String = Nothing)
        ' Opens the list from the main window's Suggestions button as user IKA with no password,
        ' unless a test passes another account. The last lambda presses _TlbCdes_Button15 and is
        ' handed to Ouvrir together with the job.
        ecran.Ouvrir(Of FrmSuggestions)(Function(p) p.cmdSuggestions, job, Sub(f) f._TlbCdes_Button15.PerformClick(), utilisateur, motDePasse)
    End Sub

    Private Shared Function Lignes(f As FrmSuggestions) As String()
        ' Starts at row 1 to skip the header, so entry i is grid row i + 1; callers undo this with
        ' Row - 1. Each entry joins columns 0 to 7: the id, emitter code and name, team leader
        ' code and name, date as dd/MM/yyyy, title and points.
        Return Enumerable.Range(1, f.C1FGSuggest.Rows.Count - 1).Select(Function(r) String.Join("|", Enumerable.Range(0, 8).Select(Function(c) CStr(f.C1FGSuggest(r, c))))).ToArray()
    End Function

    Private Shared Function Peinte(f As FrmSuggestions, id As String) As Boolean
        ' Finds the id's row in column 0 and reads the style of that row's column 1 cell. A cell
        ' with no style counts as unpainted.
        Dim style = f.C1FGSuggest.GetCellRange(f.C1FGSuggest.FindRow(id, 1, 0, True), 1, f.C1FGSuggest.FindRow(id, 1, 0, True), 1).Style
        Return style IsNot Nothing AndAlso style.Name = "FiniStyle"
    End Function

    <Fact>
    Public Sub UneSuggestionCreeeEstListeeEtLaSuivantePrendLeNumeroSuivant()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            Dim vues As String() = Nothing, propose As String = Nothing
            Suggestions(ecran, Sub(f)
                                   ecran.Quand(Of FrmEnteteSuggest)(Sub(s)
                                                                        ' The handler is set before the add button opens the
                                                                        ' header dialog. The emitter list holds Aucun,
                                                                        ' Nouveau and then the staff, so index 2 is M02. The
                                                                        ' team leader C01 is never typed; the test expects
                                                                        ' it to follow from Durand's personnel row.
                                                                        s.TxtSuggest0.Text = "SG0009"
                                                                        Choisir(s.C1Cbo_Em, 2)
                                                                        s.TxtSuggest3.Text = "Bac de rangement"
                                                                        s.TxtSuggest4.Text = "Pièces en vrac"
                                                                        s.TxtSuggest5.Text = "Un bac par référence"
                                                                        s.CmdVa0.PerformClick()
                                                                    End Sub)
                                   f._TlbCdes_Button1.PerformClick()
                                   ' A second handler answers the next opening. It reads the
                                   ' number offered after SG0009, expected to be SG0010, and
                                   ' cancels so nothing more is saved.
                                   ecran.Quand(Of FrmEnteteSuggest)(Sub(s)
                                                                        propose = s.TxtSuggest0.Text
                                                                        s.CmdVa1.PerformClick()
                                                                    End Sub)
                                   f._TlbCdes_Button1.PerformClick()
                                   ' The description and proposal are read from the text boxes
                                   ' under the grid, which show the selected row.
                                   vues = Lignes(f).Concat({f.TxtDescription.Text, f.TxtProposition.Text}).ToArray()
                               End Sub)
            Dim jour As String = Today.ToString("dd/MM/yyyy")
            Assert.Equal({"SG0009|M02|Durand Paul|C01|Martin Luc|" & jour & "|Bac de rangement|2", "Pièces en vrac", "Un bac par référence"}, vues)
            Assert.Equal("SG0010", propose)
            ' strftime turns the stored date into yyyy-MM-dd, while the grid shows dd/MM/yyyy.
            ' Points start at 2 and etat at 0.
            Assert.Equal({"SG0009|M02|C01|" & Today.ToString("yyyy-MM-dd") & "|Bac de rangement|Pièces en vrac|Un bac par référence|2|0"},
                         ecran.LireLignes("select idsuggest,matricule,per_matricule,strftime('%Y-%m-%d',dcr_suggest),titresuggest,description,proposition,points,etat from suggestions"))
        End Using
    End Sub

    <Fact>
    Public Sub LaSaisieRefuseUneDateFausseEtUnEmetteurManquant()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            Suggestions(ecran, Sub(f)
                                   ecran.Quand(Of FrmEnteteSuggest)(Sub(s)
                                                                        s.TxtSuggest0.Text = "SG1"
                                                                        ' 32/13/2026 has no valid day or month, so the first
                                                                        ' save is refused with the date message. The second
                                                                        ' save has a good date but no emitter, which gives
                                                                        ' the second message. The dialog is then cancelled,
                                                                        ' so the table stays empty.
                                                                        s.TxtSuggest1.Text = "32/13/2026"
                                                                        s.CmdVa0.PerformClick()
                                                                        s.TxtSuggest1.Text = Today.ToString("dd/MM/yyyy")
                                                                        s.CmdVa0.PerformClick()
                                                                        s.CmdVa1.PerformClick()
                                                                    End Sub)
                                   f._TlbCdes_Button1.PerformClick()
                               End Sub)
            Assert.Equal({"Date de création incorrecte !", "Il faut un émetteur !"}, ecran.Messages)
            Assert.Empty(ecran.LireLignes("select * from suggestions"))
        End Using
    End Sub

    <Fact>
    Public Sub UnDoubleClicModifieLaSuggestionDansLaListeEtLaBase()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ecran.Executer(Suggestion("S1", "M02", 3, 2, 0), Suggestion("S2", "M02", 1, 2, 0))
            Dim vue As String = Nothing
            Suggestions(ecran, Sub(f)
                                   ' The handler is registered before the double click, which must
                                   ' open the header dialog on S1. Only the title and proposal
                                   ' change, so the description keeps Constat S1.
                                   ecran.Quand(Of FrmEnteteSuggest)(Sub(s)
                                                                        s.TxtSuggest3.Text = "Nouveau titre"
                                                                        s.TxtSuggest5.Text = "Autre idée"
                                                                        s.CmdVa0.PerformClick()
                                                                    End Sub)
                                   Cliquer(f.C1FGSuggest, f.C1FGSuggest.FindRow("S1", 1, 0, True), 2)
                                   ' Row - 1 maps the selected grid row to its Lignes entry, since
                                   ' Lignes skips the header.
                                   vue = Lignes(f)(f.C1FGSuggest.Row - 1) & "|" & f.TxtProposition.Text
                               End Sub)
            Assert.Equal("S1|M02|Durand Paul|C01|Martin Luc|" & Today.AddDays(-3).ToString("dd/MM/yyyy") & "|Nouveau titre|2|Autre idée", vue)
            Assert.Equal({"S1|Nouveau titre|Constat S1|Autre idée"}, ecran.LireLignes("select idsuggest,titresuggest,description,proposition from suggestions where idsuggest='S1'"))
        End Using
    End Sub

    <Fact>
    Public Sub UneSuppressionConfirmeeRetireLaSuggestion()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ecran.Executer(Suggestion("S1", "M02", 3, 2, 0), Suggestion("S2", "M02", 1, 2, 0))
            Dim vues As String() = Nothing
            Suggestions(ecran, Sub(f)
                                   ' S2 is the newer of the two suggestions. After a confirmed
                                   ' delete the selection lands on S1, whose description then
                                   ' fills the text box.
                                   Cliquer(f.C1FGSuggest, f.C1FGSuggest.FindRow("S2", 1, 0, True))
                                   ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                                   f._TlbCdes_Button5.PerformClick()
                                   vues = {String.Join(",", Lignes(f).Select(Function(l) l.Split("|"c)(0))), f.TxtDescription.Text}
                               End Sub)
            Assert.Equal({"S1", "Constat S1"}, vues)
            Assert.Equal({"S1"}, ecran.LireLignes("select idsuggest from suggestions"))
        End Using
    End Sub

    <Fact>
    Public Sub SolderADeuxPointsEtAttribuerDixPointsFermentEtPeignentLaSuggestion()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ecran.Executer(Suggestion("S1", "M02", 3, 2, 0), Suggestion("S2", "M02", 1, 2, 0), Suggestion("S3", "M02", 2, 2, 0))
            Dim vues As New List(Of String)
            Suggestions(ecran, Sub(f)
                                   ' S1 is closed with the first choice and S2 with the second.
                                   ' The expected table shows that choice 1 keeps 2 points and
                                   ' choice 2 sets 10, both with etat 1.
                                   For Each choix In {New With {.Id = "S1", .Bouton = 1}, New With {.Id = "S2", .Bouton = 2}}
                                       ' The choice is copied into a local so the nested handler
                                       ' reads this pass's value.
                                       Dim bouton As Integer = choix.Bouton
                                       Cliquer(f.C1FGSuggest, f.C1FGSuggest.FindRow(choix.Id, 1, 0, True))
                                       ecran.Quand(Of FrmGererSuggestion)(Sub(g)
                                                                              If bouton = 1 Then g.RdbChoix1.Checked = True Else g.RdbChoix2.Checked = True
                                                                              ' The confirmation handler is registered inside the
                                                                              ' management dialog's handler, before its CmdVA0
                                                                              ' click opens the confirmation.
                                                                              ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                                                                              g.CmdVA0.PerformClick()
                                                                          End Sub)
                                       f._TlbCdes_Button9.PerformClick()
                                   Next
                                   vues.AddRange(Lignes(f).Select(Function(l) l.Split("|"c)(0) & "|" & l.Split("|"c)(7)))
                                   vues.AddRange({"S1", "S2", "S3"}.Select(Function(id) id & " " & Peinte(f, id)))
                               End Sub)
            ' The grid lists suggestions newest first: S2 is one day old, S3 two and S1 three, so
            ' the order is S2, S3, S1 whatever the points. Only the two closed suggestions carry
            ' FiniStyle.
            Assert.Equal({"S2|10", "S3|2", "S1|2", "S1 True", "S2 True", "S3 False"}, vues)
            Assert.Equal({"S1|2|1", "S2|10|1", "S3|2|0"}, ecran.LireLignes("select idsuggest,points,etat from suggestions order by 1"))
        End Using
    End Sub

    <Fact>
    Public Sub GererSansChoixDemandeUnChoixEtAnnulerNeChangeRien()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ecran.Executer(Suggestion("S1", "M02", 3, 2, 0))
            Suggestions(ecran, Sub(f)
                                   ecran.Quand(Of FrmGererSuggestion)(Sub(g)
                                                                          ' Validating with no choice shows "Faites un choix
                                                                          ' !" and leaves the dialog open, so CmdVA1 can still
                                                                          ' cancel. Points and state stay at 2 and 0.
                                                                          g.CmdVA0.PerformClick()
                                                                          g.CmdVA1.PerformClick()
                                                                      End Sub)
                                   f._TlbCdes_Button9.PerformClick()
                               End Sub)
            Assert.Equal({"Faites un choix !"}, ecran.Messages)
            Assert.Equal({"S1|2|0"}, ecran.LireLignes("select idsuggest,points,etat from suggestions"))
        End Using
    End Sub

    <Fact>
    Public Sub LExportEcritLaListeAvecSesTitresDansLeFichierChoisi()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ecran.Executer(Suggestion("S1", "M02", 3, 2, 0), Suggestion("S2", "C01", 1, 10, 1))
            ' Pointing the user's folder at the test folder makes the export land where the test
            ' reads it. The file name carries today's date as dd_MM_yy.
            ecran.Executer("update utilisateurs set repertoire='" & ecran.Dossier & "'")
            Dim fichier As String = Path.Combine(ecran.Dossier, "Suggestions" & Today.ToString("dd_MM_yy") & ".xls")
            Suggestions(ecran, Sub(f)
                                   ' Accepting FrmLienFichier writes the file under the name it
                                   ' offers.
                                   ecran.Quand(Of FrmLienFichier)(Sub(l) l.CmdVA0.PerformClick())
                                   f._TlbCdes_Button11.PerformClick()
                               End Sub)
            Dim feuille = New HSSFWorkbook(File.OpenRead(fichier)).GetSheet("Suggestions")
            ' Row 0 holds the headers, and the data follow in grid order, newest first: S2 then
            ' S1. Every cell, points included, is read back as text, and no row 3 exists.
            Assert.Equal({"N° suggestion", "S2", "S1"}, Enumerable.Range(0, 3).Select(Function(r) feuille.GetRow(r).GetCell(0).StringCellValue).ToArray())
            Assert.Equal({"Points", "10", "2"}, Enumerable.Range(0, 3).Select(Function(r) feuille.GetRow(r).GetCell(7).StringCellValue).ToArray())
            Assert.Null(feuille.GetRow(3))
        End Using
    End Sub

    <Fact>
    Public Sub LImpressionPorteLaSuggestionEtLesFiltresDeLaListe()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ecran.Executer(Suggestion("S1", "M02", 3, 2, 0), Suggestion("S2", "C01", 1, 2, 0))
            Suggestions(ecran, Sub(f)
                                   ' The emitter filter offers Toutes les valeurs and then each
                                   ' emitter, M02 before C01. Index 1 filters on M02, which leaves
                                   ' only S1, and that row becomes the current one.
                                   Assert.Equal({"Toutes les valeurs", "M02", "C01"}, Cles(f.C1Cbo_Emetteurs))
                                   Choisir(f.C1Cbo_Emetteurs, 1)
                                   f._TlbCdes_Button13.PerformClick()
                               End Sub)
            Dim debut As String = Today.AddDays(-3).ToString("yyyy,MM,dd"), fin As String = Today.ToString("yyyy,MM,dd")
            ' The print request carries the current suggestion as the short parameter and the list
            ' filters as the long one. The long one holds the date range from three days back, the
            ' oldest suggestion's date, to today, written as yyyy,MM,dd, plus the M02 emitter
            ' filter.
            Assert.Equal("Impression : Titre=Impression des suggestions | IdFonction=1 | ParamCourt=({suggestions.idsuggest} = ""S1"") | ParamLong=({suggestions.dcr_suggest} in date (" & debut & ") to date (" & fin & ")) and ({suggestions.matricule} = ""M02"")", ecran.Sortie.ToString().Trim())
        End Using
    End Sub

    <Fact>
    Public Sub UnDoubleClicSurLesDatesChoisitLaPlageAfficheeDansLaListe()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ' The suggestions are 30, 10 and 1 days old, and the list starts with all three,
            ' newest first.
            ecran.Executer(Suggestion("S1", "M02", 30, 2, 0), Suggestion("S2", "M02", 10, 2, 0), Suggestion("S3", "M02", 1, 2, 0))
            Dim vues As New List(Of String)
            Suggestions(ecran, Sub(f)
                                   vues.Add(String.Join(",", Lignes(f).Select(Function(l) l.Split("|"c)(0))))
                                   ecran.Quand(Of FrmSaisieDate)(Sub(d)
                                                                     ' The date dialog opens on the start of the shown
                                                                     ' range, the oldest suggestion's date 30 days back.
                                                                     ' Narrowing the range to 20 through 5 days back
                                                                     ' leaves only S2.
                                                                     vues.Add(d.DateTimePicker1.Text)
                                                                     d.DateTimePicker1.Value = Today.AddDays(-20)
                                                                     d.DateTimePicker2.Value = Today.AddDays(-5)
                                                                     d.cmdVA.PerformClick()
                                                                 End Sub)
                                   ' The box is focused before the double click is sent, as a
                                   ' user's click would do.
                                   f.TxtDate0.Select()
                                   Envoyer(f.TxtDate0, "OnDoubleClick", EventArgs.Empty)
                                   vues.Add(f.TxtDate0.Text & "-" & f.TxtDate1.Text & " " & String.Join(",", Lignes(f).Select(Function(l) l.Split("|"c)(0))))
                               End Sub)
            Assert.Equal({"S3,S2,S1", Today.AddDays(-30).ToString("dd/MM/yyyy"), Today.AddDays(-20).ToString("dd/MM/yyyy") & "-" & Today.AddDays(-5).ToString("dd/MM/yyyy") & " S2"}, vues)
        End Using
    End Sub

    <Fact>
    Public Sub LesDroitsEtLesPointsRefusentAvecLeurMessage()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ' C03 leads M04 in a second team. CHEF is tied to C01, and SANS to no one. These users
            ' are added after Equipe's update, so they keep their own codes. S1 has 5 points and
            ' S2 exactly 2, both with etat 1; S3 belongs to C03's team.
            ecran.Executer("insert into personnel values('C03',null,'C03',null,'Petit','Anne',0,1,1,0,null)",
                           "insert into personnel values('M04',null,'C03',null,'Roux','Marc',1,0,1,0,null)",
                           "insert into utilisateurs values('CHEF','C01','Martin','Luc','secret','010',null,'/tmp',0)",
                           "insert into utilisateurs values('SANS',null,'Sans','Equipe','secret','010',null,'/tmp',0)",
                           Suggestion("S1", "M02", 3, 5, 1), Suggestion("S2", "M02", 2, 2, 1))
            ecran.Executer("insert into suggestions values('S3','M04','C03','" & Today.AddDays(-5).ToString("yyyy-MM-dd") & "','Autre équipe',null,null,2,0)")
            Dim visibles As String() = Nothing
            ' Without the parameter right the list shows only the user's team.
            Suggestions(ecran, Sub(f)
                                   ' CHEF sees only C01's team, S2 then S1 by date, and not S3.
                                   visibles = Lignes(f).Select(Function(l) l.Split("|"c)(0)).ToArray()
                                   ' S1 is worth 5 points, so edit, delete and manage are each
                                   ' refused for having more than 2 points.
                                   Cliquer(f.C1FGSuggest, f.C1FGSuggest.FindRow("S1", 1, 0, True))
                                   f._TlbCdes_Button3.PerformClick()
                                   f._TlbCdes_Button5.PerformClick()
                                   f._TlbCdes_Button9.PerformClick()
                                   ' S2 has exactly 2 points, so the points rule lets it through,
                                   ' and manage is refused because it is already handled.
                                   Cliquer(f.C1FGSuggest, f.C1FGSuggest.FindRow("S2", 1, 0, True))
                                   f._TlbCdes_Button9.PerformClick()
                               End Sub, "CHEF", "secret")
            Assert.Equal({"S2", "S1"}, visibles)
            ' The administrator sees every team but only edits, deletes or manages within its rules.
            Suggestions(ecran, Sub(f)
                                   ' Equipe's update tied the default user IKA to C01. Deleting
                                   ' S3, which belongs to C03's team, is therefore refused for not
                                   ' being that team's leader.
                                   Cliquer(f.C1FGSuggest, f.C1FGSuggest.FindRow("S3", 1, 0, True))
                                   f._TlbCdes_Button5.PerformClick()
                               End Sub)
            ' SANS has no personnel code, so adding is refused outright.
            Suggestions(ecran, Sub(f) f._TlbCdes_Button1.PerformClick(), "SANS", "secret")
            ' There is one message per refusal, in the order the actions ran.
            Assert.Equal({"Modification impossible : cette suggestion a plus de 2 points.",
                          "Suppression impossible : cette suggestion a plus de 2 points.",
                          "Action impossible : cette suggestion a plus de 2 points.",
                          "Action impossible : cette suggestion a déjà été traitée.",
                          "Suppression interdite : vous n'êtes pas le chef d'équipe de cette suggestion.",
                          "Action interdite : vous n'êtes chef d'équipe."}, ecran.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LaDateTapeeRecoitSesSeparateursEtUneDateFausseDevientCelleDuJour()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            Dim vues As New List(Of String)
            Suggestions(ecran, Sub(f)
                                   ecran.Quand(Of FrmEnteteSuggest)(Sub(s)
                                                                        ' Each character is inserted at the end, as a
                                                                        ' keystroke would be. The letter is dropped and
                                                                        ' slashes appear after the day and the month, giving
                                                                        ' 15/12/2026.
                                                                        s.TxtSuggest1.Select()
                                                                        s.TxtSuggest1.Text = ""
                                                                        For Each touche As Char In "15a122026"
                                                                            s.TxtSuggest1.SelectionStart = s.TxtSuggest1.TextLength
                                                                            s.TxtSuggest1.SelectedText = touche
                                                                        Next
                                                                        vues.Add(s.TxtSuggest1.Text)
                                                                        ' 31/02/2026 is not a real date, and moving focus
                                                                        ' away replaces it with today.
                                                                        s.TxtSuggest1.Text = "31/02/2026"
                                                                        s.TxtSuggest3.Select()
                                                                        vues.Add(s.TxtSuggest1.Text)
                                                                        s.CmdVa1.PerformClick()
                                                                    End Sub)
                                   f._TlbCdes_Button1.PerformClick()
                               End Sub)
            Assert.Equal({"15/12/2026", Today.ToString("dd/MM/yyyy")}, vues)
        End Using
    End Sub

    <Fact>
    Public Sub NouveauDansEmetteurOuvreLePersonnelEtProposeLaNouvellePersonne()
        Using ecran As New Ecran
            ecran.Executer(Equipe)
            ' M06 has no team leader but is still expected among the offered emitters.
            ecran.Executer("insert into personnel values('M06',null,null,null,'Vidal','Eve',0,0,1,0,null)")
            Dim offerts As String() = Nothing
            Suggestions(ecran, Sub(f)
                                   ecran.Quand(Of FrmEnteteSuggest)(Sub(s)
                                                                        ' This handler is registered inside the header
                                                                        ' handler, before choosing Nouveau at index 1, which
                                                                        ' must open the staff form. There, a new person M05
                                                                        ' named Blanc is added under C01 and saved, and then
                                                                        ' _TlbInterv_Button9 is pressed.
                                                                        ecran.Quand(Of FrmIntervenants)(Sub(i)
                                                                                                            i._TlbInterv_Button1.PerformClick()
                                                                                                            i.TxtInterv0.Text = "M05"
                                                                                                            i.TxtInterv1.Text = "Blanc"
                                                                                                            Choisir(i.C1Cbo_Chef, Array.IndexOf(Cles(i.C1Cbo_Chef), "C01"))
                                                                                                            i.CmdVA0.PerformClick()
                                                                                                            i._TlbInterv_Button9.PerformClick()
                                                                                                        End Sub)
                                                                        Choisir(s.C1Cbo_Em, 1)
                                                                        offerts = Cles(s.C1Cbo_Em)
                                                                        s.CmdVa1.PerformClick()
                                                                    End Sub)
                                   f._TlbCdes_Button1.PerformClick()
                               End Sub)
            ' After Aucun and Nouveau, the staff are offered by surname: Blanc, Durand, Martin,
            ' Vidal. That is why the new M05 comes first.
            Assert.Equal({"Aucun", "Nouveau", "M05", "M02", "C01", "M06"}, offerts)
        End Using
    End Sub
End Class
