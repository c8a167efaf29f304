Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: a new database in a folder of its own, the
''' program's own login, and answers to the modal windows the program opens. Every FrmMessage that
''' no test answers is read into Messages and closed.
''' </summary>
Public Class Ecran
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "ikaizen-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly attentes As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly minuteur As New Timer With {.Interval = 40}
    Private erreur As Exception
    ''' <summary>What the program writes to standard output (the printing stand-in's lines).</summary>
    Public ReadOnly Sortie As New StringWriter
    Private ReadOnly sortieAvant As TextWriter = Console.Out

    Public Sub New()
        Directory.CreateDirectory(Dossier)
        Dim programme As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(Path.Combine(programme, "iKaizen.ini"), Path.Combine(Dossier, "iKaizen.ini"))
        Using cnx As SqliteConnection = Base()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(programme, "iKaizen.sql")), cnx)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Directory.SetCurrentDirectory(Dossier)
        vgTransaction = Nothing
        AddHandler minuteur.Tick, AddressOf Surveiller
        Console.SetOut(Sortie)
        minuteur.Start()
    End Sub

    ''' <summary>Runs action on the next visible form of type T, from inside its modal loop.</summary>
    Public Sub Quand(Of T As Form)(action As Action(Of T))
        attentes.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.GetType() Is GetType(T), Sub(f) action(CType(f, T))))
    End Sub

    ''' <summary>Runs action on the next visible window with this title (a common dialog's).</summary>
    Public Sub Quand(titre As String, action As Action(Of Form))
        attentes.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Text = titre, action))
    End Sub

    Private Sub Surveiller(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            Dim i As Integer = attentes.FindIndex(Function(a) a.Key(f))
            If i >= 0 Then
                Dim action As Action(Of Form) = attentes(i).Value
                attentes.RemoveAt(i)
                ' Run from the form's message loop, not from the timer: the timer waits for its
                ' handler to return before it ticks again, and the action may open modal windows.
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        action(f)
                                                    Catch ex As Exception
                                                        If erreur Is Nothing Then erreur = ex
                                                        f.Hide()
                                                    End Try
                                                End Sub))
                Return
            ElseIf TypeOf f Is FrmMessage Then
                Messages.Add(CType(f, FrmMessage).lblTexte.Text)
                f.Close()
                Return
            End If
        Next
    End Sub

    ''' <summary>Logs in through frmMdP; body runs while the main window is open, then it is hidden.</summary>
    Public Sub Connecter(body As Action(Of FrmPrincipale_Kaizen), Optional utilisateur As String = "IKA", Optional motDePasse As String = Nothing)
        Dim mdp As New frmMdP
        mdp.Show()
        mdp.TxtMdP0.Text = utilisateur
        If motDePasse IsNot Nothing Then mdp.TxtMdP1.Text = motDePasse
        Quand(Of FrmPrincipale_Kaizen)(Sub(principale)
                                           Try
                                               body(principale)
                                           Finally
                                               principale.Hide()
                                           End Try
                                       End Sub)
        mdp.CmdVA0.PerformClick()
        If Not mdp.IsDisposed Then mdp.Close()
        If erreur IsNot Nothing Then Throw New Exception("Erreur dans l'écran", erreur)
    End Sub

    ''' <summary>Logs in, opens T with a main window button, runs job in it, then closes it.</summary>
    Public Sub Ouvrir(Of T As Form)(bouton As Func(Of FrmPrincipale_Kaizen, Button), job As Action(Of T), fermer As Action(Of T), Optional utilisateur As String = "IKA", Optional motDePasse As String = Nothing)
        Connecter(Sub(principale)
                      Quand(Of T)(Sub(f)
                                      job(f)
                                      fermer(f)
                                  End Sub)
                      bouton(principale).PerformClick()
                  End Sub, utilisateur, motDePasse)
    End Sub

    ''' <summary>An open connection to the program's database.</summary>
    Private Function Base() As SqliteConnection
        Dim cnx As New SqliteConnection("Data Source=" & Path.Combine(Dossier, "iKaizen.db"))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>Reads one value from the program's database.</summary>
    Public Function Lire(sql As String) As Object
        Using cnx As SqliteConnection = Base()
            Using cmd As New SqliteCommand(sql, cnx)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Runs statements on the program's database, to lay out a case.</summary>
    Public Sub Executer(ParamArray sql As String())
        Using cnx As SqliteConnection = Base()
            For Each ordre As String In sql
                Using cmd As New SqliteCommand(ordre, cnx)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>Reads rows from the program's database, their columns joined by "|".</summary>
    Public Function LireLignes(sql As String) As String()
        Dim lignes As New List(Of String)
        Using cnx As SqliteConnection = Base()
            Using cmd As New SqliteCommand(sql, cnx), lecteur As SqliteDataReader = cmd.ExecuteReader()
                While lecteur.Read()
                    lignes.Add(String.Join("|", Enumerable.Range(0, lecteur.FieldCount).Select(Function(i) Convert.ToString(lecteur.GetValue(i)))))
                End While
            End Using
        End Using
        Return lignes.ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        minuteur.Dispose()
        Console.SetOut(sortieAvant)
        If vgCnnKaizen IsNot Nothing Then vgCnnKaizen.Close()
        vgCnnKaizen = Nothing
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Dossier, True)
    End Sub
End Class
