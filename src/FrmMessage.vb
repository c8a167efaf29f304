Option Strict Off
Option Explicit On
''' <summary>
''' Message box of EcranMessage and MessageErreur: the caller sets the title and lblTexte.
''' </summary>
Friend Class FrmMessage
	Inherits System.Windows.Forms.Form

	Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
		Me.Close()
	End Sub
End Class
