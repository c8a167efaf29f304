''' <summary>The nine reference lists of FrmDElem, opened from the main window's buttons.</summary>
Public Class ReferencesTests

    ''' <summary>
    ''' Each row gives the main window's button member, the table behind the list and that table's
    ''' key column. Every Theory below runs once per row, so nine times. Button names must match the
    ''' window's member names exactly, case included, because Liste looks them up by reflection. The
    ''' table name does not always follow the button name, as secteur shows.
    ''' </summary>
    Public Shared ReadOnly Listes As New TheoryData(Of String, String, String) From {
        {"cmdCategPro", "categpro", "idcategpro"}, {"cmdServices", "services", "idservice"},
        {"CmdPiliers", "piliers", "idpilier"}, {"cmdSources", "sources", "idsource"},
        {"cmdPertes", "pertes", "idperte"}, {"cmdSecteurs", "secteur", "idsecteur"},
        {"cmdPostesM", "postemachine", "idposte"}, {"cmdOutils", "outils", "idoutil"},
        {"cmdTypes", "typeproj", "idtype"}}

    ''' <summary>Opens the list from its main window button and runs the job in it.</summary>
    Private Shared Sub Liste(ecran As Ecran, bouton As String, job As Action(Of FrmDElem))
        ' The button is read by reflection as a non-public instance property of the main window. A
        ' name with no such property makes GetProperty return Nothing, and the call fails there.
        ' The last lambda presses _TlbDElem_Button7 on the list form and is handed to Ouvrir
        ' together with the job.
        ecran.Ouvrir(Of FrmDElem)(Function(p) CType(p.GetType().GetProperty(bouton, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(p), Button),
                                  job, Sub(f) f._TlbDElem_Button7.PerformClick())
    End Sub

    ''' <summary>Presses add or edit, types the code and label, and saves.</summary>
    Friend Shared Sub Saisir(f As FrmDElem, bouton As ToolStripButton, code As String, libelle As String)
        ' The toolbar button is pressed first so the form enters add or edit mode before the
        ' fields are filled. The fields must be set before CmdVA0, which validates whatever the
        ' text boxes hold at that moment.
        bouton.PerformClick()
        f.TxtDElem0.Text = code
        f.TxtDElem1.Text = libelle
        f.CmdVA0.PerformClick()
    End Sub

    Private Shared Function Lignes(f As FrmDElem) As String()
        ' Rows start at 0, so the first entry is the header line, for example
        ' "Identifiant/Libellé"; callers that want only data skip it. Each entry joins column 0
        ' and column 1 with a bar, which is the format the assertions compare against.
        Return Enumerable.Range(0, f.C1FGDelem.Rows.Count).Select(Function(r) CStr(f.C1FGDelem(r, 0) & "|" & f.C1FGDelem(r, 1))).ToArray()
    End Function

    <Theory, MemberData(NameOf(Listes))>
    Public Sub UneEntreeAjouteeEstDansLaListeEtLaBase(bouton As String, table As String, cle As String)
        Using ecran As New Ecran
            Dim vues As String() = Nothing
            Liste(ecran, bouton, Sub(f)
                                     ' The first code is typed in lower case, and the assertions
                                     ' expect it back as ZZ1 in both the grid and the table, so
                                     ' the code is stored upper-cased.
                                     Saisir(f, f._TlbDElem_Button1, "zz1", "Premier")
                                     Saisir(f, f._TlbDElem_Button1, "AA2", "Second")
                                     vues = Lignes(f)
                                 End Sub)
            Assert.Contains("AA2|Second", vues)
            Assert.Contains("ZZ1|Premier", vues)
            ' Ordering by the first column puts AA2 before ZZ1. The key filter leaves out any
            ' SUGGESTION row the table already holds, so only the two added rows are compared.
            Assert.Equal({"AA2|Second", "ZZ1|Premier"}, ecran.LireLignes("select * from " & table & " where " & cle & "<>'SUGGESTION' order by 1"))
            Assert.Empty(ecran.Messages)
        End Using
    End Sub

    <Theory, MemberData(NameOf(Listes))>
    Public Sub UnDoubleClicModifieLaLigneChoisieDansLaListeEtLaBase(bouton As String, table As String, cle As String)
        Using ecran As New Ecran
            Dim vues As String() = Nothing
            Liste(ecran, bouton, Sub(f)
                                     Saisir(f, f._TlbDElem_Button1, "ZZ1", "Premier")
                                     Saisir(f, f._TlbDElem_Button1, "ZZ2", "Second")
                                     ' FindRow searches column 0 from row 1, below the header,
                                     ' with case-sensitive matching.
                                     Dim ligne As Integer = f.C1FGDelem.FindRow("ZZ1", 1, 0, True)
                                     Cliquer(f.C1FGDelem, ligne, 2)
                                     ' No toolbar button is pressed here, so the double click must
                                     ' have put the chosen row into edit mode. CmdVA0 then saves
                                     ' over ZZ1 instead of adding a row, and the table check
                                     ' expects the key itself to change to ZZ3.
                                     f.TxtDElem0.Text = "ZZ3"
                                     f.TxtDElem1.Text = "Renommé"
                                     f.CmdVA0.PerformClick()
                                     vues = Lignes(f)
                                 End Sub)
            Assert.Contains("ZZ3|Renommé", vues)
            Assert.DoesNotContain("ZZ1|Premier", vues)
            Assert.Equal({"ZZ2|Second", "ZZ3|Renommé"}, ecran.LireLignes("select * from " & table & " where " & cle & "<>'SUGGESTION' order by 1"))
        End Using
    End Sub

    <Theory, MemberData(NameOf(Listes))>
    Public Sub UneSuppressionConfirmeeRetireLaLigneEtUneAnnuleeLaGarde(bouton As String, table As String, cle As String)
        Using ecran As New Ecran
            Dim apresAnnulation As String() = Nothing, apresConfirmation As String() = Nothing
            Liste(ecran, bouton, Sub(f)
                                     Saisir(f, f._TlbDElem_Button1, "ZZ1", "Premier")
                                     Saisir(f, f._TlbDElem_Button1, "ZZ2", "Second")
                                     Cliquer(f.C1FGDelem, f.C1FGDelem.FindRow("ZZ2", 1, 0, True))
                                     ' The handler is registered before the delete click that
                                     ' opens the dialog. CmdVA1 answers no and the row stays; a
                                     ' fresh handler answering CmdVA0 then confirms the second
                                     ' delete.
                                     ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA1.PerformClick())
                                     f._TlbDElem_Button5.PerformClick()
                                     apresAnnulation = Lignes(f)
                                     ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                                     f._TlbDElem_Button5.PerformClick()
                                     apresConfirmation = Lignes(f)
                                 End Sub)
            Assert.Contains("ZZ2|Second", apresAnnulation)
            Assert.DoesNotContain("ZZ2|Second", apresConfirmation)
            Assert.Equal({"ZZ1|Premier"}, ecran.LireLignes("select * from " & table & " where " & cle & "<>'SUGGESTION' order by 1"))
        End Using
    End Sub

    <Fact>
    Public Sub LaSourceSuggestionNeSeModifiePasNiNeSeSupprime()
        Using ecran As New Ecran
            Liste(ecran, "cmdSources", Sub(f)
                                           ' The sources table already holds a SUGGESTION row.
                                           ' Both an edit and a confirmed delete must refuse it,
                                           ' each with its own message, in that order, and the row
                                           ' must remain the table's only one.
                                           Cliquer(f.C1FGDelem, f.C1FGDelem.FindRow("SUGGESTION", 1, 0, True))
                                           f._TlbDElem_Button3.PerformClick()
                                           ' A hidden CmdVA0 shows that the edit never entered
                                           ' entry mode.
                                           Assert.False(f.CmdVA0.Visible)
                                           ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                                           f._TlbDElem_Button5.PerformClick()
                                       End Sub)
            Assert.Equal({"Impossible de modifier cette donnée !", "Impossible de supprimer cette donnée !"}, ecran.Messages)
            Assert.Equal({"SUGGESTION"}, ecran.LireLignes("select idsource from sources"))
        End Using
    End Sub

    <Fact>
    Public Sub UnCodeDejaPrisOuVideEstRefuseEtLAnnulationRemontreLaLigneChoisie()
        Using ecran As New Ecran
            Dim champs As String() = Nothing
            Liste(ecran, "cmdServices", Sub(f)
                                            Saisir(f, f._TlbDElem_Button1, "PROD", "Production")
                                            ' The duplicate differs from PROD only in case and is
                                            ' still refused, so codes compare after upper-casing.
                                            ' The form stays in entry mode, which lets the code be
                                            ' cleared and validated again to get the second
                                            ' refusal.
                                            Saisir(f, f._TlbDElem_Button1, "prod", "Doublon")
                                            f.TxtDElem0.Text = ""
                                            f.CmdVA0.PerformClick()
                                            Assert.True(f.CmdVA0.Visible)
                                            ' Cancelling restores the fields of the selected row,
                                            ' PROD and Production, rather than the rejected input.
                                            f.CmdVA1.PerformClick()
                                            champs = {f.TxtDElem0.Text, f.TxtDElem1.Text}
                                        End Sub)
            Assert.Equal({"Saisie incorrecte !", "Saisie incorrecte !"}, ecran.Messages)
            Assert.Equal({"PROD", "Production"}, champs)
            Assert.Equal({"PROD|Production"}, ecran.LireLignes("select * from services"))
        End Using
    End Sub

    <Fact>
    Public Sub LeClicLesFlechesEtLeTriSuiventLaLigneChoisie()
        Using ecran As New Ecran
            Dim vus As New List(Of String)
            Liste(ecran, "cmdPertes", Sub(f)
                                          ' The entries are added as B, C, A, and the grid then
                                          ' shows them ascending: row 1 is A, row 2 is B and row 3
                                          ' is C.
                                          For Each code As String In {"B", "C", "A"}
                                              Saisir(f, f._TlbDElem_Button1, code, "Perte " & code)
                                          Next
                                          vus.Add(f.C1FGDelem(0, 0) & "/" & f.C1FGDelem(0, 1))
                                          ' Clicking row 2 shows B in the code field; the Down key
                                          ' then moves to row 3 and shows C.
                                          Cliquer(f.C1FGDelem, 2)
                                          vus.Add(f.TxtDElem0.Text)
                                          Touche(f.C1FGDelem, Keys.Down)
                                          vus.Add(f.TxtDElem0.Text)
                                          ' Two header clicks on column 0 leave the grid
                                          ' descending: C, B, A. The selection follows C from row
                                          ' 3 to row 1, so the last entry reads the rows, then 1
                                          ' and C.
                                          CliquerEntete(f.C1FGDelem, 0)
                                          CliquerEntete(f.C1FGDelem, 0)
                                          vus.Add(String.Join(",", Lignes(f).Skip(1)) & " " & f.C1FGDelem.Row & " " & f.TxtDElem0.Text)
                                      End Sub)
            Assert.Equal({"Identifiant/Libellé", "B", "C", "C|Perte C,B|Perte B,A|Perte A 1 C"}, vus)
        End Using
    End Sub
End Class
