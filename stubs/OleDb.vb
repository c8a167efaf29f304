' Stand-in for System.Data.OleDb: Mono's classes throw "OleDb is not implemented". These classes
' hand the program's Access SQL on to Mono.Data.Sqlite, on the database file that the connection
' string names, and turn Access date literals (#m/d/yyyy# and #m/d/yyyy h:m:s#) into SQLite dates.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        ''' <summary>Opens the file named by database= (SQL Server form) or else Data Source=.</summary>
        Public Sub Open()
            Dim valeurs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each partie As String In ConnectionString.Split(";"c)
                Dim i As Integer = partie.IndexOf("="c)
                If i > 0 Then valeurs(partie.Substring(0, i).Trim()) = partie.Substring(i + 1).Trim()
            Next
            Dim fichier As String = Nothing
            If Not valeurs.TryGetValue("database", fichier) Then fichier = valeurs("data source")
            Sqlite = New SqliteConnection("Data Source=" & fichier & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Sqlite.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbTransaction
        Friend Sqlite As SqliteTransaction
        ''' <summary>True once committed or rolled back: later commands then run on their own.</summary>
        Friend Termine As Boolean

        Friend Sub New(transaction As SqliteTransaction)
            Sqlite = transaction
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
            Termine = True
        End Sub

        Public Sub Rollback()
            Termine = True
            Sqlite.Rollback()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction

        Public Sub New(commandText As String)
            Me.CommandText = commandText
        End Sub

        Friend Function VersSqlite() As SqliteCommand
            Dim commande As New SqliteCommand(TraduireSql(CommandText), Connection.Sqlite)
            If Transaction IsNot Nothing AndAlso Not Transaction.Termine Then commande.Transaction = Transaction.Sqlite
            Return commande
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using commande As SqliteCommand = VersSqlite()
                Return commande.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Rewrites the Access date literals found outside quoted strings.</summary>
        Friend Shared Function TraduireSql(sql As String) As String
            Dim morceaux As String() = sql.Split("'"c)
            For i As Integer = 0 To morceaux.Length - 1 Step 2
                morceaux(i) = Regex.Replace(morceaux(i), "#(\d{1,2})/(\d{1,2})/(\d{4})(?: (\d{1,2}):(\d{1,2}):(\d{1,2}))?#",
                    Function(m As Match)
                        Dim d As New DateTime(CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value))
                        If Not m.Groups(4).Success Then Return "'" & d.ToString("yyyy-MM-dd") & "'"
                        d = d.Add(New TimeSpan(CInt(m.Groups(4).Value), CInt(m.Groups(5).Value), CInt(m.Groups(6).Value)))
                        Return "'" & d.ToString("yyyy-MM-dd HH:mm:ss") & "'"
                    End Function)
            Next
            Return String.Join("'", morceaux)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, connection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText) With {.Connection = connection}
        End Sub

        ''' <summary>
        ''' Connection.Sqlite exists only after Open has run once, so Fill on a connection that was
        ''' never opened fails here, whereas OleDbDataAdapter.Fill opens a closed connection itself
        ''' and closes it again.
        ''' </summary>
        Public Function Fill(dataSet As DataSet) As Integer
            Using commande As SqliteCommand = SelectCommand.VersSqlite(), adaptateur As New SqliteDataAdapter(commande)
                Return adaptateur.Fill(dataSet)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Lists the one provider this stand-in serves.</summary>
    Public Class OleDbEnumerator
        ''' <summary>
        ''' Always one fixed row with a single column, whereas the real enumerator lists every
        ''' installed provider, with SOURCES_NAME among several descriptive columns.
        ''' </summary>
        Public Function GetElements() As DataTable
            Dim table As New DataTable()
            table.Columns.Add("SOURCES_NAME")
            table.Rows.Add("Microsoft.ACE.OLEDB.12.0")
            Return table
        End Function
    End Class

End Namespace
