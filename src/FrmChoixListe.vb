' Lets the user build an ordered selection of tools or active staff by moving rows between an
' available-list grid and a ranked selection grid. Prechargement sets captions and fills the list
' from the database. Adding copies the current list row into the selection with a rank and removes
' it from the list. Removing rebuilds the row in the list and renumbers the remaining ranks.
Option Strict Off
Option Explicit On
''' <summary>
''' Caller sets iTypeChoix (0 for tools, otherwise staff) and calls Prechargement first; confirm and
''' cancel only set RetourValide and hide the form (through DialogResult: under Mono, Hide left the
''' calling screen disabled).
''' </summary>
Public Class FrmChoixListe
    Public iTypeChoix As Short
    Public Sub Prechargement()
        Dim rsTmp As DataSet

        C1FGSelection.Cols(0).Caption = "Rang"
        If iTypeChoix = 0 Then

            Text = "Sélection des outils"

            C1FGSelection.Cols(1).Caption = "Identifiant"
            C1FGSelection.Cols(2).Caption = "Libellé"

            ' Tools need only two list columns, while the staff branch keeps the grid's existing
            ' column count and fills three.
            C1FGListe.Cols.Count = 2
            C1FGListe.Cols(0).Caption = "Identifiant"
            C1FGListe.Cols(1).Caption = "Libellé"

            OuvrirDataSet("select * from outils order by idoutil", rsTmp)
            RemplirC1FG_DS(C1FGListe, rsTmp, 1, 0, 2, {0, 1}, {"T"c, "T"c}, True)
        Else

            Text = "Sélection des équipes"

            C1FGSelection.Cols(1).Caption = "Matricule"
            C1FGSelection.Cols(2).Caption = "Nom prénom"


            C1FGListe.Cols(0).Caption = "Matricule"
            C1FGListe.Cols(1).Caption = "Nom"
            C1FGListe.Cols(2).Caption = "Prénom"

            OuvrirDataSet("select matricule,nom,prenom from personnel where situapers=1 order by matricule", rsTmp)
            RemplirC1FG_DS(C1FGListe, rsTmp, 1, 0, 3, {0, 1, 2}, {"T"c, "T"c, "T"c}, True)
        End If
        Init_C1FG(C1FGSelection, 1)
        rsTmp.Dispose()
    End Sub

    Private Sub ChoixListe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmdVA0.Image = My.Resources.ico2.ToBitmap()
        CmdVA0.Cursor = Cursors.Hand

        CmdVA1.Image = My.Resources.ico3.ToBitmap()
        CmdVA1.Cursor = Cursors.Hand

        C1FGSelection.AutoSizeCols()
    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdVA0.Click
        RetourValide = True
        DialogResult = DialogResult.OK
    End Sub

    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        RetourValide = False
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdPlus_Click(sender As Object, e As EventArgs) Handles cmdPlus.Click
        Ajouter()
    End Sub

    Private Sub CmdMoins_Click(sender As Object, e As EventArgs) Handles CmdMoins.Click
        Retirer()
    End Sub

    Private Sub C1FGListe_DoubleClick(sender As Object, e As EventArgs) Handles C1FGListe.DoubleClick
        ' Row 0 holds the captions, so a double-click there adds nothing.
        If C1FGListe.Row > 0 Then Ajouter()
    End Sub

    Private Sub C1FGSelection_DoubleClick(sender As Object, e As EventArgs) Handles C1FGSelection.DoubleClick
        If C1FGSelection.Row > 0 Then Retirer()
    End Sub

    Private Sub Ajouter()
        If C1FGListe.Row > 0 Then
            If iTypeChoix = 0 Then
                ' The rank is the selection's current row count including the caption row: with
                ' two items already selected, Rows.Count is 3, so the new item gets rank 3.
                C1FGSelection.AddItem(CStr(C1FGSelection.Rows.Count) & vbTab & C1FGListe.Item(C1FGListe.Row, 0) & vbTab & C1FGListe.Item(C1FGListe.Row, 1))
            Else
                ' The selection grid has a single name column, so last and first names are joined
                ' with a space.
                C1FGSelection.AddItem(CStr(C1FGSelection.Rows.Count) & vbTab & C1FGListe.Item(C1FGListe.Row, 0) & vbTab & C1FGListe.Item(C1FGListe.Row, 1) & " " & C1FGListe.Item(C1FGListe.Row, 2))
            End If
            C1FGListe.RemoveItem(C1FGListe.Row)
            C1FGSelection.AutoSizeCols()
            C1FGListe.AutoSizeCols()
        Else
            Beep()
        End If
    End Sub
    Private Sub Retirer()
        If C1FGSelection.Row > 0 Then
            Dim i As Short
            Dim rsTmp As DataSet
            If iTypeChoix = 0 Then
                ' A returned row is appended at the end of the list, not back in identifier order.
                C1FGListe.AddItem(C1FGSelection.Item(C1FGSelection.Row, 1) & vbTab & C1FGSelection.Item(C1FGSelection.Row, 2))
            Else
                ' The selection only holds the combined name, so last and first names are read
                ' back from personnel by matricule, using the first row returned.
                OuvrirDataSet("select nom,prenom from personnel where matricule=" & FcStr(C1FGSelection.Item(C1FGSelection.Row, 1)), rsTmp)
                C1FGListe.AddItem(C1FGSelection.Item(C1FGSelection.Row, 1) & vbTab & AfficheStr(rsTmp.Tables(0).Rows(0)(0)) & vbTab & AfficheStr(rsTmp.Tables(0).Rows(0)(1)))
                rsTmp.Dispose()
            End If

            C1FGSelection.RemoveItem(C1FGSelection.Row)

            ' Ranks are rewritten from 1 after a removal: removing rank 2 of 3 turns the old rank
            ' 3 into rank 2.
            For i = 1 To C1FGSelection.Rows.Count - 1
                C1FGSelection.Item(i, 0) = i
            Next

            C1FGSelection.AutoSizeCols()
            C1FGListe.AutoSizeCols()
        Else
            Beep()
        End If
    End Sub

End Class
