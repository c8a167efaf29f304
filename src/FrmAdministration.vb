' Administration menu whose two buttons each open the user screen or the print model screen
' modally, then dispose it once closed.
Option Strict Off
Option Explicit On

Public Class FrmAdministration

    Private Sub cmdUtilisateurs_Click(sender As Object, e As EventArgs) Handles cmdUtilisateurs.Click
        Dim Frm = New FrmUtilisateurs
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    Private Sub CmdModImp_Click(sender As Object, e As EventArgs) Handles CmdModImp.Click
        Dim Frm = New FrmModelesImp
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub
End Class
