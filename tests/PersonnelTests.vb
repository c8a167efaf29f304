Imports System.IO

''' <summary>FrmIntervenants, opened from the main window's Personnels button.</summary>
Public Class PersonnelTests

    ''' <summary>
    ''' Opens FrmIntervenants through Ecran.Ouvrir as IKA. The _TlbInterv_Button9 click is passed as
    ''' the closing action and must close the form for the job to return.
    ''' </summary>
    Private Shared Sub Personnel(ecran As Ecran, job As Action(Of FrmIntervenants))
        ecran.Ouvrir(Of FrmIntervenants)(Function(p) p.cmdPersonnel, job, Sub(f) f._TlbInterv_Button9.PerformClick())
    End Sub

    Private Shared Sub Saisir(f As FrmIntervenants, matricule As String, nom As String, prenom As String, Optional chef As Boolean = False)
        f.TxtInterv0.Text = matricule
        f.TxtInterv1.Text = nom
        f.TxtInterv2.Text = prenom
        f.chkChef.Checked = chef
    End Sub

    ''' <summary>
    ''' Row 0 is the header, so rows 1 to Count - 1 are read. The first three columns join as name,
    ''' first name and matricule, the matricule last.
    ''' </summary>
    Private Shared Function Lignes(f As FrmIntervenants) As String()
        Return Enumerable.Range(1, f.C1FGInterv.Rows.Count - 1).Select(Function(r) CStr(f.C1FGInterv(r, 0) & " " & f.C1FGInterv(r, 1) & " " & f.C1FGInterv(r, 2))).ToArray()
    End Function

    Private Shared Function Combos(f As FrmIntervenants) As String
        Return f.C1Cbo_Categ.Text & "/" & f.C1Cbo_Service.Text & "/" & f.C1Cbo_Chef.Text & "/" & f.TxtNomChef.Text
    End Function

    ''' <summary>
    ''' Adds a chief, then a person placed under that chief with a category and a service, and
    ''' checks the grid, the combos and the stored rows.
    ''' </summary>
    <Fact>
    Public Sub UnePersonneAjouteeGardeSaCategorieSonServiceEtSonChef()
        Using ecran As New Ecran
            ecran.Executer("insert into categpro values('OUV','Ouvrier')", "insert into services values('PROD','Production')")
            Dim vues As New List(Of String)
            Personnel(ecran, Sub(f)
                                 f._TlbInterv_Button1.PerformClick()
                                 ' Matricules typed in lower case are stored upper-cased: c01
                                 ' becomes C01.
                                 Saisir(f, "c01", "Martin", "Luc", chef:=True)
                                 f.CmdVA0.PerformClick()
                                 f._TlbInterv_Button1.PerformClick()
                                 Saisir(f, "m02", "Durand", "Paul")
                                 ' Index 2 is taken for the first real entry, because the category
                                 ' list starts with the two fixed items Aucun and Nouveau, as a
                                 ' later test shows.
                                 Choisir(f.C1Cbo_Categ, 2)
                                 Choisir(f.C1Cbo_Service, 2)
                                 Choisir(f.C1Cbo_Chef, 1)
                                 f.RdbFemme.Checked = True
                                 f.TxtEmail.Text = "p.durand@exemple.fr"
                                 f.CmdVA0.PerformClick()
                                 ' The list is sorted by name, so the second person added comes
                                 ' first.
                                 vues.AddRange(Lignes(f))
                                 Cliquer(f.C1FGInterv, f.C1FGInterv.FindRow("Martin", 1, 0, True))
                                 ' The chief, saved with no category or service, shows empty
                                 ' combos and itself as chief.
                                 vues.Add(Combos(f))
                                 Cliquer(f.C1FGInterv, f.C1FGInterv.FindRow("Durand", 1, 0, True))
                                 vues.Add(Combos(f))
                                 ' Starting a new entry must clear the e-mail left by the previous
                                 ' person; CmdVA1 then leaves without saving.
                                 f._TlbInterv_Button1.PerformClick()
                                 vues.Add("e-mail=" & f.TxtEmail.Text)
                                 f.CmdVA1.PerformClick()
                             End Sub)
            Assert.Equal({"Durand Paul M02", "Martin Luc C01", "//C01/Martin Luc", "OUV/PROD/C01/Martin Luc", "e-mail="}, vues)
            ' The third column holds the chief's matricule: C01 for both rows, with the chief
            ' pointing to itself.
            Assert.Equal({"C01||C01||Martin|Luc|1|1|1|0|", "M02|OUV|C01|PROD|Durand|Paul|0|0|1|0|p.durand@exemple.fr"}, ecran.LireLignes("select * from personnel order by 1"))
            Assert.Empty(ecran.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Both rows name C01 in the chief column, so C01 is its own chief and M02's.
    ''' </summary>
    Private Shared ReadOnly DeuxPersonnes As String() = {
        "insert into personnel values('C01',null,'C01',null,'Martin','Luc',1,1,1,0,null)",
        "insert into personnel values('M02',null,'C01',null,'Durand','Paul',1,0,1,0,null)"}

    ''' <summary>
    ''' Ticking chkPilote on M02 turns its last flag from 0 to 1, so 1|0|1|0 is stored back as
    ''' 1|0|1|1 alongside the new name.
    ''' </summary>
    <Fact>
    Public Sub UnDoubleClicModifieLaPersonneDansLaListeEtLaBase()
        Using ecran As New Ecran
            ecran.Executer(DeuxPersonnes)
            Dim vues As String() = Nothing
            Personnel(ecran, Sub(f)
                                 Cliquer(f.C1FGInterv, f.C1FGInterv.FindRow("Durand", 1, 0, True), 2)
                                 f.TxtInterv1.Text = "Dupont"
                                 f.chkPilote.Checked = True
                                 f.CmdVA0.PerformClick()
                                 vues = Lignes(f)
                             End Sub)
            Assert.Equal({"Dupont Paul M02", "Martin Luc C01"}, vues)
            Assert.Equal({"M02||C01||Dupont|Paul|1|0|1|1|"}, ecran.LireLignes("select * from personnel where matricule='M02'"))
        End Using
    End Sub

    <Fact>
    Public Sub UneSuppressionConfirmeeRetireLaPersonne()
        Using ecran As New Ecran
            ecran.Executer(DeuxPersonnes)
            Dim vues As String() = Nothing
            Personnel(ecran, Sub(f)
                                 Cliquer(f.C1FGInterv, f.C1FGInterv.FindRow("Durand", 1, 0, True))
                                 ' The confirmation waiter must exist before Button5 is clicked,
                                 ' because that click waits on FrmDialogue.
                                 ecran.Quand(Of FrmDialogue)(Sub(d) d.CmdVA0.PerformClick())
                                 f._TlbInterv_Button5.PerformClick()
                                 vues = Lignes(f)
                             End Sub)
            Assert.Equal({"Martin Luc C01"}, vues)
            Assert.Equal({"C01"}, ecran.LireLignes("select matricule from personnel"))
        End Using
    End Sub

    <Fact>
    Public Sub LImpressionNommeLaPersonneAffichee()
        Using ecran As New Ecran
            ecran.Executer(DeuxPersonnes)
            Personnel(ecran, Sub(f)
                                 Cliquer(f.C1FGInterv, f.C1FGInterv.FindRow("Martin", 1, 0, True))
                                 ' The print button writes one line to standard output, which
                                 ' Ecran captures in Sortie; its short filter names the selected
                                 ' matricule.
                                 f._TlbInterv_Button7.PerformClick()
                             End Sub)
            Assert.Equal("Impression : Titre=Impression des personnels | IdFonction=3 | ParamCourt=({personnel.matricule} = ""C01"") | ParamLong=", ecran.Sortie.ToString().Trim())
        End Using
    End Sub

    <Fact>
    Public Sub LOngletSuggestionsListeCellesDeLaPersonneChoisie()
        Using ecran As New Ecran
            ecran.Executer(DeuxPersonnes)
            ' S1 names M02 in its second column and S2 names C01, so only S1 should be listed for
            ' the selected person.
            ecran.Executer("insert into suggestions values('S1','M02','C01','2026-03-02','Bac de rangement',null,null,5,1)",
                           "insert into suggestions values('S2','C01','C01','2026-04-01','Autre',null,null,2,0)")
            Dim vues As New List(Of String)
            Personnel(ecran, Sub(f)
                                 Cliquer(f.C1FGInterv, f.C1FGInterv.FindRow("Durand", 1, 0, True))
                                 For r As Integer = 0 To f.C1FGSorties.Rows.Count - 1
                                     vues.Add(CStr(f.C1FGSorties(r, 0) & "|" & f.C1FGSorties(r, 1) & "|" & f.C1FGSorties(r, 2) & "|" & f.C1FGSorties(r, 3)))
                                 Next
                             End Sub)
            ' Row 0 of the tab's grid holds the headers. The expected date and points strings
            ' assume day-first dates and a decimal comma.
            Assert.Equal({"N° Suggestion|Date|Titre|Points", "S1|02/03/2026|Bac de rangement|5,00"}, vues)
        End Using
    End Sub

    <Fact>
    Public Sub NouveauDansCategorieOuvreLaListeEtProposeLaNouvelleCategorie()
        Using ecran As New Ecran
            Dim offertes As String() = Nothing
            Personnel(ecran, Sub(f)
                                 f._TlbInterv_Button1.PerformClick()
                                 Saisir(f, "m03", "Petit", "Anne")
                                 ' Index 1 of the category combo is Nouveau, and picking it opens
                                 ' FrmDElem modally, so its waiter is registered first. The new
                                 ' category TECH then appears at index 2.
                                 ecran.Quand(Of FrmDElem)(Sub(d)
                                                              ReferencesTests.Saisir(d, d._TlbDElem_Button1, "TECH", "Technicien")
                                                              d._TlbDElem_Button7.PerformClick()
                                                          End Sub)
                                 Choisir(f.C1Cbo_Categ, 1)
                                 offertes = Cles(f.C1Cbo_Categ)
                                 Choisir(f.C1Cbo_Categ, 2)
                                 f.CmdVA0.PerformClick()
                             End Sub)
            Assert.Equal({"Aucun", "Nouveau", "TECH"}, offertes)
            Assert.Equal({"TECH|Technicien"}, ecran.LireLignes("select * from categpro"))
            ' With no chief chosen, the person is stored as its own chief: M03 under M03.
            Assert.Equal({"M03|TECH|M03"}, ecran.LireLignes("select matricule,idcategpro,per_matricule from personnel"))
        End Using
    End Sub

    <Fact>
    Public Sub UnMatriculeDejaPrisEstRefuseEtLaSaisieResteOuverte()
        Using ecran As New Ecran
            ecran.Executer(DeuxPersonnes)
            Dim saisieOuverte As Boolean
            Personnel(ecran, Sub(f)
                                 f._TlbInterv_Button1.PerformClick()
                                 Saisir(f, "m02", "Autre", "Personne")
                                 ' m02 collides with the existing M02 once upper-cased. The
                                 ' refusal keeps CmdVA0 visible, so the same entry can be
                                 ' corrected and saved as M04.
                                 f.CmdVA0.PerformClick()
                                 saisieOuverte = f.CmdVA0.Visible
                                 f.TxtInterv0.Text = "m04"
                                 f.CmdVA0.PerformClick()
                             End Sub)
            Assert.True(saisieOuverte)
            Assert.Single(ecran.Messages)
            Assert.StartsWith("Saisie incorrecte : ", ecran.Messages(0))
            ' A person saved without a chief again records itself, M04, as chief.
            Assert.Equal({"Autre|M04|M04", "Durand|M02|C01", "Martin|C01|C01"}, ecran.LireLignes("select nom,matricule,per_matricule from personnel order by nom"))
        End Using
    End Sub
End Class
