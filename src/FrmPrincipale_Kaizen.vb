''' <summary>
''' Main menu form that opens each management screen as a modal dialog and fits its layout to the
''' current user's rights. Most buttons set the shared NumDelem value and then show FrmDElem, so the
''' value must be assigned before that form is created. The other buttons open their own forms.
''' Closing this form closes the shared connection vgCnnKaizen and ends the program. On load, the
''' rights flags hide whole sections, and the remaining buttons move to fill the gaps.
''' </summary>
Public Class FrmPrincipale_Kaizen
    Private Sub CmdQuitter_Click(sender As Object, e As EventArgs) Handles CmdQuitter.Click
        Me.Close()
    End Sub

    Private Sub FrmPrincipale_Kaizen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The connection is closed before End, because End stops the program at once and no later
        ' code runs.
        vgCnnKaizen.Close()
        End
    End Sub

    Private Sub cmdCategPro_Click(sender As Object, e As EventArgs) Handles cmdCategPro.Click
        ' NumDelem picks which list FrmDElem works on. cmdTypes uses 8 and cmdOutils uses 7, so
        ' the numbers do not follow the order of the buttons.
        NumDelem = 0
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdServices_Click(sender As Object, e As EventArgs) Handles cmdServices.Click
        NumDelem = 1
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdPersonnel_Click(sender As Object, e As EventArgs) Handles cmdPersonnel.Click
        With New FrmIntervenants
            .ShowDialog()
        End With
    End Sub

    Private Sub CmdPiliers_Click(sender As Object, e As EventArgs) Handles CmdPiliers.Click
        NumDelem = 2
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdSources_Click(sender As Object, e As EventArgs) Handles cmdSources.Click
        NumDelem = 3
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdPertes_Click(sender As Object, e As EventArgs) Handles cmdPertes.Click
        NumDelem = 4
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdSecteurs_Click(sender As Object, e As EventArgs) Handles cmdSecteurs.Click
        NumDelem = 5
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdPostesM_Click(sender As Object, e As EventArgs) Handles cmdPostesM.Click
        NumDelem = 6
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdTypes_Click(sender As Object, e As EventArgs) Handles cmdTypes.Click
        NumDelem = 8
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdOutils_Click(sender As Object, e As EventArgs) Handles cmdOutils.Click
        NumDelem = 7
        With New FrmDElem
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdSuggestions_Click(sender As Object, e As EventArgs) Handles cmdSuggestions.Click
        With New FrmSuggestions
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdProjets_Click(sender As Object, e As EventArgs) Handles cmdProjets.Click
        With New FrmProjets
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdAdmin_Click(sender As Object, e As EventArgs) Handles cmdAdmin.Click
        With New FrmAdministration
            .ShowDialog()
        End With
    End Sub

    Private Sub FrmPrincipale_Kaizen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is the process's working directory, which is not always the folder that holds the
        ' executable.
        RepertoireApplication = System.IO.Directory.GetCurrentDirectory

        ' Without parameter rights, the suggestion and project buttons move to the frame's left
        ' edge, and Quit keeps its old right edge. For example, a frame with Left 12 and Width 300
        ' and a Quit button 80 wide gives Quit a Left of 232 and the form a Width of 322.
        If vgBoolDroitParam = False Then
            FraParam.Visible = False
            cmdSuggestions.Left = FraParam.Left
            cmdProjets.Left = cmdSuggestions.Left
            CmdQuitter.Left = FraParam.Left + FraParam.Width - CmdQuitter.Width
            Width = CmdQuitter.Left + CmdQuitter.Width + 10
        End If

        If vgBoolDroitSuggest = False Then
            cmdSuggestions.Visible = False
            ' Projects moves into the empty suggestions slot; if project rights are also missing,
            ' the next check hides it too.
            cmdProjets.Top = cmdSuggestions.Top
        End If
        If vgBoolDroitProjet = False Then
            cmdProjets.Visible = False
        End If
    End Sub
End Class
