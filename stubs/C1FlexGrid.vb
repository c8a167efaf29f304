' Stand-in for the grid C1.Win.C1FlexGrid.C1FlexGrid (outside code that cannot be had here), built
' on a DataGridView. Row 0 is the caption row (the column headers); data rows are 1 to
' Rows.Count - 1. SaveExcel hands on to NPOI.
Imports System.ComponentModel
Imports System.IO
Imports NPOI.HSSF.UserModel

Namespace Global.C1.Win.C1FlexGrid

    Public Enum TextAlignEnum
        LeftCenter
        RightCenter
        CenterCenter
    End Enum
    Public Enum SelectionModeEnum
        Cell
        Row
    End Enum
    Public Enum AllowDraggingEnum
        None
    End Enum
    Public Enum AutoSearchEnum
        FromCursor
        FromTop
    End Enum
    Public Enum ShowSortPositionEnum
        None
    End Enum
    Public Enum ShowThemedHeadersEnum
        Columns
    End Enum
    Public Enum VisualStyle
        Office2010Blue
        Office2007Silver
        Office2010Silver
    End Enum
    Public Enum CellStyleEnum
        Normal = 0
        FirstCustomStyle = 20
    End Enum
    Public Enum FileFlags
        IncludeFixedCells = 1
    End Enum

    Public Class CellStyle
        Public Property Name As String
        Public Property ForeColor As Color
        Public Property BackColor As Color
    End Class

    Public Class CellStyleCollection
        Private ReadOnly styles As New Dictionary(Of CellStyleEnum, CellStyle)
        ''' <summary>
        ''' Never read here, so the area below the last row keeps the DataGridView background,
        ''' unlike C1FlexGrid, which paints that area with this style.
        ''' </summary>
        Public ReadOnly Property EmptyArea As New CellStyle

        Default Public ReadOnly Property Item(style As CellStyleEnum) As CellStyle
            Get
                If Not styles.ContainsKey(style) Then styles(style) = New CellStyle
                Return styles(style)
            End Get
        End Property

        ''' <summary>
        ''' Changing this style does not restyle the grid here, unlike C1FlexGrid, where
        ''' Styles.Normal sets the look of all ordinary cells; only a style given to a CellRange
        ''' changes cell colours.
        ''' </summary>
        Public ReadOnly Property Normal As CellStyle
            Get
                Return Item(CellStyleEnum.Normal)
            End Get
        End Property
    End Class

    Public Class CellRange
        Private ReadOnly cellules As New List(Of DataGridViewCell)

        Friend Sub New(grille As DataGridView, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            For r As Integer = r1 To r2
                For c As Integer = c1 To c2
                    cellules.Add(grille.Rows(r - 1).Cells(c))
                Next
            Next
        End Sub

        ''' <summary>Paints every cell of the range with the style's colours.</summary>
        Public Property Style As CellStyle
            Get
                Return CType(cellules(0).Tag, CellStyle)
            End Get
            Set(value As CellStyle)
                For Each cellule As DataGridViewCell In cellules
                    cellule.Tag = value
                    cellule.Style.ForeColor = value.ForeColor
                    cellule.Style.BackColor = value.BackColor
                Next
            End Set
        End Property
    End Class

    Public Class SortColEventArgs
        Inherits EventArgs
    End Class

    Public Class Column
        Private ReadOnly colonne As DataGridViewColumn

        Friend Sub New(colonne As DataGridViewColumn)
            Me.colonne = colonne
        End Sub

        Public Property Caption As String
            Get
                Return colonne.HeaderText
            End Get
            Set(value As String)
                colonne.HeaderText = value
            End Set
        End Property

        Public WriteOnly Property TextAlign As TextAlignEnum
            Set(value As TextAlignEnum)
                colonne.DefaultCellStyle.Alignment = {DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleCenter}(value)
            End Set
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly grille As DataGridView

        Friend Sub New(grille As DataGridView)
            Me.grille = grille
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(grille.Columns(index))
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return grille.Columns.Count
            End Get
            Set(value As Integer)
                While grille.Columns.Count > value
                    grille.Columns.RemoveAt(grille.Columns.Count - 1)
                End While
                While grille.Columns.Count < value
                    grille.Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.Programmatic})
                End While
            End Set
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly grille As DataGridView

        Friend Sub New(grille As DataGridView)
            Me.grille = grille
        End Sub

        ''' <summary>Counts the caption row: 1 means no data row, and setting 1 empties the grid.</summary>
        Public Property Count As Integer
            Get
                Return grille.Rows.Count + 1
            End Get
            Set(value As Integer)
                While grille.Rows.Count > Math.Max(value - 1, 0)
                    grille.Rows.RemoveAt(grille.Rows.Count - 1)
                End While
                If grille.Rows.Count < value - 1 Then grille.Rows.Add(value - 1 - grille.Rows.Count)
            End Set
        End Property

        Public Property DefaultSize As Integer
            Get
                Return grille.RowTemplate.Height
            End Get
            Set(value As Integer)
                grille.RowTemplate.Height = value
            End Set
        End Property
    End Class

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly grille As New DataGridView With {
            .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .RowHeadersVisible = False, .ReadOnly = True,
            .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.CellSelect}
        ''' <summary>The current data row; DataGridView rows keep their identity when sorted.</summary>
        Private courante As DataGridViewRow
        Private sensTri As ListSortDirection = ListSortDirection.Descending
        Private etendreDerniere As Boolean

        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cols As ColumnCollection
        Public ReadOnly Property Styles As New CellStyleCollection
        ''' <summary>
        ''' Stored only, and nothing reads it, so setting it False does not stop the grid
        ''' repainting, whereas in C1FlexGrid Redraw False suspends painting until it is set True
        ''' again.
        ''' </summary>
        Public Property Redraw As Boolean = True
        ''' <summary>
        ''' AllowDragging, ShowSortPosition, ShowThemedHeaders, VisualStyle, AutoGenerateColumns and
        ''' AutoSearch are stored only and change nothing in the DataGridView; for instance, no
        ''' search as the user types takes place, as AutoSearch gives in C1FlexGrid.
        ''' </summary>
        Public Property AllowDragging As AllowDraggingEnum
        Public Property ShowSortPosition As ShowSortPositionEnum
        Public Property ShowThemedHeaders As ShowThemedHeadersEnum
        Public Property VisualStyle As VisualStyle
        Public Property AutoGenerateColumns As Boolean
        Public Property AutoSearch As AutoSearchEnum

        Public Event AfterSort(sender As Object, e As SortColEventArgs)

        Public Sub New()
            Rows = New RowCollection(grille)
            Cols = New ColumnCollection(grille)
            Controls.Add(grille)
            AddHandler grille.CellMouseDown, AddressOf Grille_CellMouseDown
            AddHandler grille.Click, Sub(s, e) OnClick(e)
            AddHandler grille.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler grille.KeyUp, AddressOf Grille_KeyUp
            AddHandler grille.ColumnHeaderMouseClick, AddressOf Grille_ColumnHeaderMouseClick
            AddHandler grille.HandleCreated, Sub(s, e) MontrerCourante()
            AddHandler grille.Resize, Sub(s, e) EtirerDerniere()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>"N,0,0,0,0,95,Columns:0{...}\t1{...}": N columns; Visible:False hides one.</summary>
        Public WriteOnly Property ColumnInfo As String
            Set(value As String)
                ' Only the column count and the Visible:False entries are read; other column
                ' settings that this string carries in C1FlexGrid, such as widths, are ignored
                ' here.
                Cols.Count = CInt(value.Split(","c)(0))
                For Each entree As String In value.Substring(value.IndexOf("Columns:") + 8).Split(vbTab(0))
                    If entree.Contains("Visible:False") Then grille.Columns(CInt(entree.Substring(0, entree.IndexOf("{"c)))).Visible = False
                Next
            End Set
        End Property

        Public WriteOnly Property SelectionMode As SelectionModeEnum
            Set(value As SelectionModeEnum)
                grille.SelectionMode = If(value = SelectionModeEnum.Row, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            End Set
        End Property

        Public WriteOnly Property AllowEditing As Boolean
            Set(value As Boolean)
                grille.ReadOnly = Not value
            End Set
        End Property

        Public WriteOnly Property ExtendLastCol As Boolean
            Set(value As Boolean)
                etendreDerniere = value
                EtirerDerniere()
            End Set
        End Property

        ''' <summary>With ExtendLastCol, the last visible column takes the width left over.</summary>
        Private Sub EtirerDerniere()
            Dim visibles As List(Of DataGridViewColumn) = grille.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).ToList()
            If Not etendreDerniere OrElse visibles.Count = 0 Then Return
            Dim derniere As DataGridViewColumn = visibles.Last()
            Dim autres As Integer = visibles.Sum(Function(c) c.Width) - derniere.Width
            derniere.Width = Math.Max(derniere.Width, grille.ClientSize.Width - autres - 3)
        End Sub

        ''' <summary>Row 0 reads and writes the captions; a cell past the last row or column throws.</summary>
        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                If row = 0 Then Return grille.Columns(col).HeaderText
                Return grille.Rows(row - 1).Cells(col).Value
            End Get
            Set(value As Object)
                If row = 0 Then
                    grille.Columns(col).HeaderText = CStr(value)
                Else
                    grille.Rows(row - 1).Cells(col).Value = value
                End If
            End Set
        End Property

        ''' <summary>The current data row, or -1 when there is none. Setting it raises no event.</summary>
        Public Property Row As Integer
            Get
                If courante Is Nothing OrElse courante.DataGridView Is Nothing Then Return -1
                Return courante.Index + 1
            End Get
            Set(value As Integer)
                courante = If(value >= 1 AndAlso value < Rows.Count, grille.Rows(value - 1), Nothing)
                MontrerCourante()
            End Set
        End Property

        Private Sub MontrerCourante()
            If courante Is Nothing OrElse Not grille.IsHandleCreated Then Return
            Dim colonne As DataGridViewColumn = grille.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
            If colonne IsNot Nothing AndAlso (grille.CurrentCell Is Nothing OrElse grille.CurrentCell.OwningRow IsNot courante) Then grille.CurrentCell = courante.Cells(colonne.Index)
        End Sub

        ''' <summary>Appends a row whose fields, split on tabs, fill the columns from the left.</summary>
        Public Sub AddItem(item As String)
            Dim ligne As DataGridViewRow = grille.Rows(grille.Rows.Add())
            Dim champs As String() = item.Split(vbTab(0))
            For c As Integer = 0 To Math.Min(champs.Length, grille.Columns.Count) - 1
                ligne.Cells(c).Value = champs(c)
            Next
        End Sub

        ''' <summary>Removes a row; the current row then stays on the same position, or the last row.</summary>
        Public Sub RemoveItem(row As Integer)
            Dim position As Integer = Me.Row
            grille.Rows.RemoveAt(row - 1)
            Me.Row = If(position > 0, Math.Min(position, Rows.Count - 1), -1)
        End Sub

        ''' <summary>The first row from rowStart whose cell in col equals value exactly, or -1.</summary>
        Public Function FindRow(value As String, rowStart As Integer, col As Integer, wrap As Boolean) As Integer
            ' wrap is ignored: the search stops at the last row and returns -1, whereas C1FlexGrid
            ' with wrap True goes on from the first row.
            For r As Integer = rowStart To Rows.Count - 1
                If CStr(Item(r, col)) = value Then Return r
            Next
            Return -1
        End Function

        Public Sub ShowCell(row As Integer, col As Integer)
            ' col is ignored and only vertical scrolling is done, whereas C1FlexGrid's ShowCell
            ' also scrolls sideways to bring the column into view.
            If row < 1 OrElse Not grille.IsHandleCreated Then Return
            If Not grille.Rows(row - 1).Displayed Then grille.FirstDisplayedScrollingRowIndex = row - 1
        End Sub

        Public Function GetCellRange(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As CellRange
            Return New CellRange(grille, r1, c1, r2, c2)
        End Function

        Public Sub AutoSizeCols()
            grille.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            EtirerDerniere()
        End Sub

        ''' <summary>Writes every row, the caption row with IncludeFixedCells, to an .xls file.</summary>
        Public Sub SaveExcel(fileName As String, sheetName As String, flags As FileFlags)
            Dim classeur As New HSSFWorkbook()
            Dim feuille = classeur.CreateSheet(sheetName)
            Dim premiere As Integer = If(flags = FileFlags.IncludeFixedCells, 0, 1)
            For r As Integer = premiere To Rows.Count - 1
                Dim ligne = feuille.CreateRow(r - premiere)
                For c As Integer = 0 To grille.Columns.Count - 1
                    ligne.CreateCell(c).SetCellValue(CStr(Item(r, c)))
                Next
            Next
            Using fichier As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                classeur.Write(fichier)
            End Using
        End Sub

        Private Sub Grille_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex >= 0 Then courante = grille.Rows(e.RowIndex)
        End Sub

        Private Sub Grille_KeyUp(sender As Object, e As KeyEventArgs)
            If grille.CurrentRow IsNot Nothing Then courante = grille.CurrentRow
            OnKeyUp(e)
        End Sub

        ''' <summary>A click on a caption sorts by that column, in turn up and down, row 0 staying first.</summary>
        Private Sub Grille_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            sensTri = If(sensTri = ListSortDirection.Ascending, ListSortDirection.Descending, ListSortDirection.Ascending)
            grille.Sort(New ComparateurLignes(e.ColumnIndex, sensTri))
            MontrerCourante()
            RaiseEvent AfterSort(Me, New SortColEventArgs)
        End Sub

        ''' <summary>Compares numbers as numbers, dates as dates and anything else as text.</summary>
        Private Class ComparateurLignes
            Implements IComparer

            Private ReadOnly colonne As Integer
            Private ReadOnly signe As Integer

            Public Sub New(colonne As Integer, sens As ListSortDirection)
                Me.colonne = colonne
                signe = If(sens = ListSortDirection.Ascending, 1, -1)
            End Sub

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
                Dim a As Object = CType(x, DataGridViewRow).Cells(colonne).Value
                Dim b As Object = CType(y, DataGridViewRow).Cells(colonne).Value
                If IsNumeric(a) AndAlso IsNumeric(b) Then Return signe * CDbl(a).CompareTo(CDbl(b))
                If IsDate(a) AndAlso IsDate(b) Then Return signe * CDate(a).CompareTo(CDate(b))
                Return signe * String.Compare(CStr(a), CStr(b), StringComparison.CurrentCulture)
            End Function
        End Class
    End Class

End Namespace
