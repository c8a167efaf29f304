''' <summary>
''' Dialog for choosing how to handle a suggestion: settle it at 2 points, give it 10 points, or
''' create a project from it. Confirming stores the choice as 1, 2 or 3 in the shared
''' vgShChoixGestionSuggest, sets RetourValide to True and closes. Cancelling only sets RetourValide
''' to False, so the caller must check that flag before reading the choice.
''' </summary>
Public Class FrmGererSuggestion

    Private Sub FrmGererSuggestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Gestion d'une suggestion"
        CmdVA0.Image = My.Resources.ico2.ToBitmap
        CmdVA0.Cursor = Cursors.Hand
        CmdVA1.Image = My.Resources.ico3.ToBitmap
        CmdVA1.Cursor = Cursors.Hand
        RdbChoix1.Image = My.Resources.ico8.ToBitmap
        RdbChoix1.Text = "Solder cette suggestion à 2 points"
        RdbChoix2.Image = My.Resources.ico7.ToBitmap
        RdbChoix2.Text = "Attribuer 10 points à cette suggestion (sans Kaizen)"
        RdbChoix3.Image = My.Resources.ico9.ToBitmap
        RdbChoix3.Text = "Créer un projet à partir d'une suggestion"

    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        'bouton d'annulation
        RetourValide = False
        ' vgShChoixGestionSuggest keeps whatever value it had before, so RetourValide alone
        ' signals the cancel.
        Me.Close()

    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click

        ' Resetting to 0 first means that with no option checked the value stays 0, the form stays
        ' open and a message is shown.
        vgShChoixGestionSuggest = 0
        If RdbChoix1.Checked Then
            vgShChoixGestionSuggest = 1
        Else
            If RdbChoix2.Checked Then
                vgShChoixGestionSuggest = 2
            Else
                If RdbChoix3.Checked Then
                    vgShChoixGestionSuggest = 3
                End If
            End If
        End If
        If vgShChoixGestionSuggest <> 0 Then
            RetourValide = True
            Me.Close()
        Else
            EcranMessage("Faites un choix !")
        End If

    End Sub

End Class
