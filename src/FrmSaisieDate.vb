' Modal dialog for entering up to two dates and a time. Loading applies the shared caption and
' date format, and each button closes the dialog after setting the shared RetourValide flag that
' the caller reads.
Option Strict Off
Option Explicit On

Friend Class FrmSaisieDate
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmSaisieDate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = CaptionFenetre
		cmdVA.Image = My.Resources.ico2.ToBitmap
		cmdVA.Cursor = System.Windows.Forms.Cursors.Hand
		
        CmdAN.Image = My.Resources.ico3.ToBitmap
        CmdAN.Cursor = System.Windows.Forms.Cursors.Hand

        DateTimePicker1.CustomFormat = FormatDateEcr
        DateTimePicker2.CustomFormat = FormatDateEcr
        DateTimePicker3.CustomFormat = "HH:mm:ss"

        DateTimePicker1.Cursor = Cursors.Hand
        DateTimePicker2.Cursor = Cursors.Hand
        DateTimePicker3.Cursor = Cursors.Hand

        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker3.Format = DateTimePickerFormat.Time


    End Sub
	
    Private Sub cmdVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVA.Click

        If DateTimePicker2.Visible Then
            ' When the second picker is shown it works as an end date: a value earlier than the
            ' first is raised to match it, so the caller never gets a reversed range, e.g. 5 then
            ' 2 becomes 5 and 5.
            If DateTimePicker2.Value < DateTimePicker1.Value Then
                DateTimePicker2.Value = DateTimePicker1.Value
            End If
        End If

        ' Set before DialogResult, because ending the dialog hands control back to the calling screen,
        ' which reads this flag. Under Mono, ending it with Hide left the calling screen disabled.
        RetourValide = True
        Me.DialogResult = DialogResult.OK

    End Sub
	
    Private Sub CmdAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAN.Click
        ' Cleared explicitly so that a True left over from an earlier use of the dialog is not
        ' read as acceptance.
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
