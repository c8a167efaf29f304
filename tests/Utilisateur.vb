Imports System.Drawing
Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1List

''' <summary>
''' What a user does with the mouse and keys on the grids and choice lists: the events are sent to
''' the window controls inside them, as the windowing system would send them.
''' </summary>
Public Module Utilisateur

    Public Sub Envoyer(cible As Control, methode As String, argument As EventArgs)
        cible.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {argument.GetType()}, Nothing).Invoke(cible, {argument})
    End Sub

    Private Sub CliquerEn(cible As Control, point As Point, nombre As Integer)
        Dim souris As New MouseEventArgs(MouseButtons.Left, nombre, point.X, point.Y, 0)
        cible.Select()
        Envoyer(cible, "OnMouseDown", souris)
        Envoyer(cible, "OnMouseUp", souris)
        Envoyer(cible, "OnClick", souris)
        Envoyer(cible, "OnMouseClick", souris)
        If nombre = 2 Then
            Envoyer(cible, "OnDoubleClick", souris)
            Envoyer(cible, "OnMouseDoubleClick", souris)
        End If
    End Sub

    Private Function Tableau(grille As C1FlexGrid) As DataGridView
        Return CType(grille.Controls(0), DataGridView)
    End Function

    ''' <summary>Clicks (or double-clicks) the first column of a grid row, row 0 being the captions.</summary>
    Public Sub Cliquer(grille As C1FlexGrid, ligne As Integer, Optional nombre As Integer = 1)
        Dim t As DataGridView = Tableau(grille)
        Dim zone As Rectangle = If(ligne = 0, t.GetCellDisplayRectangle(0, -1, False), t.GetCellDisplayRectangle(0, ligne - 1, False))
        CliquerEn(t, New Point(zone.X + 3, zone.Y + 3), nombre)
    End Sub

    ''' <summary>Clicks the caption of a column.</summary>
    Public Sub CliquerEntete(grille As C1FlexGrid, colonne As Integer)
        Dim zone As Rectangle = Tableau(grille).GetCellDisplayRectangle(colonne, -1, False)
        CliquerEn(Tableau(grille), New Point(zone.X + 3, zone.Y + 3), 1)
    End Sub

    ''' <summary>Presses and releases a key in the grid.</summary>
    Public Sub Touche(grille As C1FlexGrid, touche As Keys)
        Envoyer(Tableau(grille), "OnKeyDown", New KeyEventArgs(touche))
        Envoyer(Tableau(grille), "OnKeyUp", New KeyEventArgs(touche))
    End Sub

    ''' <summary>Enters the list, picks the row at index in its drop-down, and lets the drop-down close.</summary>
    Public Sub Choisir(liste As C1Combo, index As Integer)
        Dim boite As ComboBox = CType(liste.Controls(0), ComboBox)
        liste.Select()
        boite.SelectedIndex = index
        Envoyer(boite, "OnSelectionChangeCommitted", EventArgs.Empty)
        Envoyer(boite, "OnDropDownClosed", EventArgs.Empty)
    End Sub

    ''' <summary>The first column of the list's rows, as the drop-down shows them.</summary>
    Public Function Cles(liste As C1Combo) As String()
        Return CType(liste.Controls(0), ComboBox).Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function
End Module
