' Stand-in for the maker's report printer Melnotra_ObjImpression64.classe_ObjImpression (a report
' renderer, not rebuilt): it keeps the settings the program gives it, and Imprime writes one line
' to standard output naming the report asked for.
Namespace Global.Melnotra_ObjImpression64

    Public Class classe_ObjImpression
        Public Property CodeService As Integer
        Public Property Serveur As String
        Public Property Utilisateur As String
        Public Property Password As String
        Public Property BaseDeDonnees As String
        Public Property ChaineConnexion As String
        Public Property IdFonction As Integer
        Public Property ParamCourt As String
        Public Property ParamLong As String
        Public Property Titre As String

        Public Sub Imprime()
            Console.WriteLine("Impression : Titre=" & Titre & " | IdFonction=" & IdFonction & " | ParamCourt=" & ParamCourt & " | ParamLong=" & ParamLong)
        End Sub
    End Class

End Namespace
