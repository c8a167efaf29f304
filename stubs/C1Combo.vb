' Stand-in for the choice list C1.Win.C1List.C1Combo (outside code that cannot be had here), built
' on a ComboBox. Each row has several columns; the list shows them all, and the combo's Text is
' the first column (the key) of the chosen row.
Imports System.ComponentModel

Namespace Global.C1.Win.C1List

    Public Enum ComboStyleEnum
        DropdownCombo
    End Enum
    Public Enum DataModeEnum
        AddItem
    End Enum
    Public Enum LineStyleEnum
        None
    End Enum
    Public Enum GradientModeEnum
        None
        Vertical
    End Enum
    Public Enum DropdownPositionEnum
        BestFit
    End Enum
    Public Enum MatchEntryEnum
        Extended
    End Enum

    Public Class Style
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property GradientMode As GradientModeEnum
    End Class

    Public Class GridLines
        Public Property Style As LineStyleEnum
    End Class

    Public Class C1Combo
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents Liste As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDown, .DrawMode = DrawMode.OwnerDrawFixed}
        Private ReadOnly lignes As New List(Of String())
        Private ReadOnly stylesNommes As New Dictionary(Of String, Style)

        Public Property AddItemCols As Integer = 1
        Public Property AddItemSeparator As Char = ";"c
        Public Property Caption As String
        Public Property ColumnHeaders As Boolean
        Public Property ColumnWidth As Integer
        ''' <summary>
        ''' Stored only, so text that matches no row is still accepted and kept, whereas C1Combo
        ''' with LimitToList True refuses a value that is not in the list.
        ''' </summary>
        Public Property LimitToList As Boolean
        ''' <summary>
        ''' AutoCompletion and MatchEntry are stored only, so typing neither completes the text nor
        ''' jumps to a matching row, as it does in C1Combo.
        ''' </summary>
        Public Property AutoCompletion As Boolean
        Public Property MatchEntry As MatchEntryEnum
        Public Property ExtendRightColumn As Boolean
        Public Property DropdownPosition As DropdownPositionEnum
        Public Property ScrollTrack As Boolean
        Public Property ComboStyle As ComboStyleEnum
        Public Property DataMode As DataModeEnum
        ''' <summary>
        ''' HeadingStyle, Style, SelectedStyle and RowDivider are never read, so the list draws in
        ''' the ComboBox's own colours with no divider lines, unlike C1Combo, which paints its rows
        ''' with these settings.
        ''' </summary>
        Public ReadOnly Property HeadingStyle As New Style
        Public ReadOnly Property Style As New Style
        Public ReadOnly Property SelectedStyle As New Style
        Public ReadOnly Property RowDivider As New GridLines
        Public ReadOnly Property Images As New List(Of Image)
        Public Property PropBag As String
        ' Settings the designers write; their look is left to the ComboBox.
        Public Property CaptionHeight As Integer
        Public Property CharacterCasing As CharacterCasing
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property ContentHeight As Integer
        Public Property DeadAreaBackColor As Color
        Public Property EditorBackColor As Color
        Public Property EditorFont As Font
        Public Property EditorForeColor As Color
        Public Property EditorHeight As Integer
        Public Property ItemHeight As Integer
        Public Property MatchEntryTimeout As Long
        Public Property MaxLength As Integer
        Public Property MouseCursor As Cursor
        Public Property RowSubDividerColor As Color

        ''' <summary>Raised when the list closes after the user picked a row.</summary>
        Public Event Close As EventHandler

        Public Sub New()
            Controls.Add(Liste)
            Height = Liste.Height
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Styles(name As String) As Style
            Get
                If Not stylesNommes.ContainsKey(name) Then stylesNommes(name) = New Style
                Return stylesNommes(name)
            End Get
        End Property

        Public Property MaxDropDownItems As Integer
            Get
                Return Liste.MaxDropDownItems
            End Get
            Set(value As Integer)
                Liste.MaxDropDownItems = Math.Max(value, 1)
            End Set
        End Property

        Public Property DropDownWidth As Integer
            Get
                Return Liste.DropDownWidth
            End Get
            Set(value As Integer)
                Liste.DropDownWidth = Math.Max(value, 1)
            End Set
        End Property

        ''' <summary>The key shown in the box; setting a row's key selects that row.</summary>
        Public Overrides Property Text As String
            Get
                Return Liste.Text
            End Get
            Set(value As String)
                Dim index As Integer = IndexDe(value)
                If index >= 0 Then
                    Liste.SelectedIndex = index
                Else
                    Liste.SelectedIndex = -1
                    Liste.Text = value
                End If
            End Set
        End Property

        ''' <summary>The row whose key is the Text, or -1.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return IndexDe(Liste.Text)
            End Get
            Set(value As Integer)
                Text = If(value < 0, "", lignes(value)(0))
            End Set
        End Property

        Private Function IndexDe(cle As String) As Integer
            Return lignes.FindIndex(Function(l) l(0) = cle)
        End Function

        Public Sub ClearItems()
            lignes.Clear()
            Liste.Items.Clear()
        End Sub

        ''' <summary>Adds one row, split on AddItemSeparator into at most AddItemCols columns.</summary>
        Public Sub AddItem(item As String)
            Dim champs As String() = item.Split(New Char() {AddItemSeparator}, Math.Max(AddItemCols, 1))
            Dim texte As String = Liste.Text
            lignes.Add(champs)
            Liste.Items.Add(champs(0))
            If Liste.Text <> texte Then Liste.Text = texte
        End Sub

        ''' <summary>The column titles, one per ';'-separated part.</summary>
        Public Property Titres As String() = {}

        ''' <summary>
        ''' The titles are stored but never drawn, even with ColumnHeaders True, whereas C1Combo
        ''' shows them as a header above the dropdown rows.
        ''' </summary>
        Public Sub AddItemTitles(titles As String)
            Titres = titles.Split(";"c)
        End Sub

        ''' <summary>Draws every column of a row side by side.</summary>
        Private Sub Liste_DrawItem(sender As Object, e As DrawItemEventArgs) Handles Liste.DrawItem
            e.DrawBackground()
            If e.Index < 0 OrElse e.Index >= lignes.Count Then Return
            Dim largeur As Integer = If(ColumnWidth > 0, ColumnWidth, e.Bounds.Width \ lignes(e.Index).Length)
            For c As Integer = 0 To lignes(e.Index).Length - 1
                Dim zone As New Rectangle(e.Bounds.X + c * largeur, e.Bounds.Y, largeur, e.Bounds.Height)
                TextRenderer.DrawText(e.Graphics, lignes(e.Index)(c), e.Font, zone, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Private Sub Liste_DropDownClosed(sender As Object, e As EventArgs) Handles Liste.DropDownClosed
            RaiseEvent Close(Me, EventArgs.Empty)
        End Sub

        Private Sub Liste_TextChanged(sender As Object, e As EventArgs) Handles Liste.TextChanged
            OnTextChanged(e)
        End Sub

        ''' <summary>LostFocus is raised when focus moves on to another control, not when the list drops down.</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            OnLostFocus(e)
        End Sub
    End Class

End Namespace
