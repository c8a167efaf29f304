Option Strict Off
Option Explicit On
Friend Class FrmLienFichier
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set this before the form loads: 0 proposes a Suggestions file, any other value a Projets
	''' file.
	''' </summary>
	Public shOrigineDemande As Short
	
    Private Sub CmdFI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFI.Click

        ComDFIOpen.FileName = TxtFI1.Text
        ComDFIOpen.Title = "Fichier excel"
        ComDFIOpen.Filter = "Tous les fichiers (*.*)|*.*"
        ComDFIOpen.FilterIndex = 1
        Try
            ComDFIOpen.ShowDialog()
            TxtFI1.Text = ComDFIOpen.FileName
        Catch
        End Try
        ' The file dialog can change the process current directory, so it is set back to the
        ' application folder.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)

    End Sub
	
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        RetourValide = True
        ' DialogResult hides the dialog rather than closing it, which keeps TxtFI1.Text readable by
        ' the caller after the dialog returns (under Mono, Hide left the calling screen disabled).
        Me.DialogResult = DialogResult.OK

    End Sub
	
	Private Sub FrmLienFichier_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'on initialise le texte de la boite de dialogue
        Me.Text = "Choix d'un fichier"
        CmdVA0.Image = My.Resources.ico2.ToBitmap
        CmdVA0.Cursor = Cursors.Hand
        CmdVA1.Image = My.Resources.ico3.ToBitmap
        CmdVA1.Cursor = Cursors.Hand

        LblFi1.Text = "Indiquez un fichier existant ou à créer"
		If shOrigineDemande = 0 Then
            TxtFI1.Text = vgRepTravail & "\Suggestions" & Format(Today, "dd_MM_yy") & ".xls"
        Else
            TxtFI1.Text = vgRepTravail & "\Projets" & Format(Today, "dd_MM_yy") & ".xls"
        End If
		
	End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        RetourValide = False
        Me.DialogResult = DialogResult.Cancel

    End Sub
End Class
