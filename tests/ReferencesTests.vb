''' <summary>The nine reference lists of FrmDElem, opened from the main window's buttons.</summary>
Public Class ReferencesTests

    Public Shared ReadOnly Listes As New TheoryData(Of String, String, String) From {
        {"cmdCategPro", "categpro", "idcategpro"}, {"cmdServices", "services", "idservice"},
        {"CmdPiliers", "piliers", "idpilier"}, {"cmdSources", "sources", "idsource"},
        {"cmdPertes", "pertes", "idperte"}, {"cmdSecteurs", "secteur", "idsecteur"},
        {"cmdPostesM", "postemachine", "idposte"}, {"cmdOutils", "outils", "idoutil"},
        {"cmdTypes", "typeproj", "idtype"}}

    ''' <summary>Opens the list from its main window button and runs the job in it.</summary>
    Private Shared Sub Liste(ecran As Ecran, bouton As String, job As Action(Of FrmDElem))
        ecran.Connecter(Sub(principale)
                            ecran.Quand(Of FrmDElem)(Sub(f)
                                                         job(f)
                                                         f._TlbDElem_Button7.PerformClick()
                                                     End Sub)
                            CType(principale.GetType().GetProperty(bouton, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(principale), Button).PerformClick()
                        End Sub)
    End Sub

    Private Shared Sub Saisir(f As FrmDElem, bouton As ToolStripButton, code As String, libelle As String)
        bouton.PerformClick()
        f.TxtDElem0.Text = code
        f.TxtDElem1.Text = libelle
        f.CmdVA0.PerformClick()
    End Sub

    Private Shared Function Lignes(f As FrmDElem) As String()
        Return Enumerable.Range(0, f.C1FGDelem.Rows.Count).Select(Function(r) CStr(f.C1FGDelem(r, 0) & "|" & f.C1FGDelem(r, 1))).ToArray()
    End Function

    <Theory, MemberData(NameOf(Listes))>
    Public Sub UneEntreeAjouteeEstDansLaListeEtLaBase(bouton As String, table As String, cle As String)
        Using ecran As New Ecran
            Dim vues As String() = Nothing
            Liste(ecran, bouton, Sub(f)
                                     Saisir(f, f._TlbDElem_Button1, "zz1", "Premier")
                                     Saisir(f, f._TlbDElem_Button1, "AA2", "Second")
                                     vues = Lignes(f)
                                 End Sub)
            Assert.Contains("AA2|Second", vues)
            Assert.Contains("ZZ1|Premier", vues)
            Assert.Equal({"AA2|Second", "ZZ1|Premier"}, ecran.LireLignes("select * from " & table & " where " & cle & "<>'SUGGESTION' order by 1"))
            Assert.Empty(ecran.Messages)
        End Using
    End Sub
End Class
