''' <summary>
''' Checks the login screen through Ecran.Connecter. The default IKA account with no password
''' reaches the main window with all three areas visible, and the login sets lgdef to 1 and dlimproj
''' to 90 days before today. The password FAUX opens nothing and leaves only the user-not-found
''' message.
''' </summary>
Public Class ConnexionTests

    <Fact>
    Public Sub LeCompteProposeOuvreLaFenetrePrincipaleAvecTousLesDroits()
        Using ecran As New Ecran
            Dim boutons As Boolean() = Nothing
            ecran.Connecter(Sub(principale) boutons = {principale.FraParam.Visible, principale.cmdSuggestions.Visible, principale.cmdProjets.Visible})
            Assert.Equal({True, True, True}, boutons)
            Assert.Equal(1L, ecran.Lire("select lgdef from param"))
            Assert.Equal(Today.AddDays(-90), CDate(ecran.Lire("select dlimproj from param")))
            Assert.Empty(ecran.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub UnMauvaisMotDePasseNOuvreRien()
        Using ecran As New Ecran
            Dim ouverte As Boolean = False
            ecran.Connecter(Sub(principale) ouverte = True, motDePasse:="FAUX")
            Assert.False(ouverte)
            Assert.Equal({"Utilisateur non trouvé !"}, ecran.Messages)
        End Using
    End Sub
End Class
