Option Strict Off
Option Explicit On
''' <summary>
''' Confirmation box of EcranDialogue (default instance): OK leaves RetourValide True, Cancel False.
''' Setting DialogResult ends ShowDialog and hides the form, which stays ready for the next question.
''' </summary>
Friend Class FrmDialogue
	Inherits System.Windows.Forms.Form

	Private Sub FrmDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		CmdVA0.Image = My.Resources.ico2.ToBitmap
		CmdVA0.Cursor = System.Windows.Forms.Cursors.Hand
		CmdVA1.Image = My.Resources.ico3.ToBitmap
		CmdVA1.Cursor = System.Windows.Forms.Cursors.Hand
	End Sub

	Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
		RetourValide = True
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
	End Sub
End Class
