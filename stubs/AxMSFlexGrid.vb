' Stand-in for the ActiveX MSFlexGrid control (AxMSFlexGridLib.AxMSFlexGrid from Msflxgrd.ocx),
' which needs COM and cannot run under Mono. It holds the cells the forms write and read back,
' and hands drawing and scrolling to a DataGridView inside it. Only the members the project calls.
' Sizes (ColWidth, CellLeft, ...) are in twips, 15 per pixel at 96 DPI.

Namespace MSFlexGridLib
    Public Enum MergeCellsSettings
        flexMergeNever = 0
        flexMergeFree = 1
        flexMergeRestrictRows = 2
        flexMergeRestrictColumns = 3
        flexMergeRestrictAll = 4
    End Enum

    Public Enum GridLineSettings
        flexGridNone = 0
        flexGridFlat = 1
        flexGridInset = 2
        flexGridRaised = 3
    End Enum
End Namespace

Namespace AxMSFlexGridLib
    ''' <summary>The indexed properties; the derived class adds their get_/set_ method forms.</summary>
    Public Class AxMSFlexGridBase
        Inherits UserControl

        ''' <summary>
        ''' Twips are fixed at 15 per pixel in this stub, so widths and cell positions match the
        ''' real control only at 96 DPI. The control converts using the actual screen resolution.
        ''' </summary>
        Protected Const TwipsPerPixel As Integer = 15
        Protected ReadOnly View As New DataGridView
        ''' <summary>
        ''' The merge flags are only stored and read back. This stub never joins cells, unlike
        ''' MSFlexGrid, which merges adjacent cells with equal text in flagged rows or columns when
        ''' MergeCells is not flexMergeNever.
        ''' </summary>
        Protected ReadOnly MergedRows As New Dictionary(Of Integer, Boolean)
        Protected ReadOnly MergedCols As New Dictionary(Of Integer, Boolean)

        Public Property TextMatrix(ByVal r As Integer, ByVal c As Integer) As String
            Get
                Return CStr(If(View.Rows(r).Cells(c).Value, ""))
            End Get
            Set(ByVal value As String)
                View.Rows(r).Cells(c).Value = value
            End Set
        End Property

        Public Property ColWidth(ByVal c As Integer) As Integer
            Get
                Return View.Columns(c).Width * TwipsPerPixel
            End Get
            Set(ByVal value As Integer)
                View.Columns(c).Width = Math.Max(2, value \ TwipsPerPixel)
            End Set
        End Property

        Public Property MergeRow(ByVal r As Integer) As Boolean
            Get
                Return MergedRows.ContainsKey(r) AndAlso MergedRows(r)
            End Get
            Set(ByVal value As Boolean)
                MergedRows(r) = value
            End Set
        End Property

        Public Property MergeCol(ByVal c As Integer) As Boolean
            Get
                Return MergedCols.ContainsKey(c) AndAlso MergedCols(c)
            End Get
            Set(ByVal value As Boolean)
                MergedCols(c) = value
            End Set
        End Property
    End Class

    Public Class AxMSFlexGrid
        Inherits AxMSFlexGridBase
        Implements System.ComponentModel.ISupportInitialize

        Private _fixedRows As Integer = 1
        Private _fixedCols As Integer = 1
        Private _row As Integer = 1
        Private _col As Integer = 1
        Private _colSel As Integer = 1
        Private _backColorFixed As Color = SystemColors.Control
        Private _foreColorFixed As Color = SystemColors.ControlText

        Public Event DblClick As EventHandler

        Public Property FillStyle As Integer
        Public Property MergeCells As MSFlexGridLib.MergeCellsSettings
        ''' <summary>
        ''' GridLinesFixed and GridColorFixed are kept but never applied to the view. The control
        ''' uses them to draw the grid lines of the fixed cells.
        ''' </summary>
        Public Property GridLinesFixed As MSFlexGridLib.GridLineSettings
        Public Property GridColorFixed As Color
        ''' <summary>
        ''' OcxState is only held, and nothing is restored from it. An AxHost control loads its
        ''' saved properties from this state.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public ReadOnly Property MouseRow As Integer
        Public ReadOnly Property MouseCol As Integer

        Public Sub New()
            With View
                .Dock = DockStyle.Fill
                .ReadOnly = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .ColumnHeadersVisible = False
                .RowHeadersVisible = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .BackgroundColor = SystemColors.AppWorkspace
            End With
            Controls.Add(View)
            AddHandler View.CellMouseEnter, AddressOf View_CellMouseEnter
            AddHandler View.CellMouseDown, AddressOf View_CellMouseDown
            ' DblClick comes for a double-click anywhere in the grid (the code reads MouseRow/MouseCol);
            ' Mono's DataGridView raises DoubleClick but never CellDoubleClick.
            AddHandler View.DoubleClick, Sub(s, e) RaiseEvent DblClick(Me, EventArgs.Empty)
            Cols = 2
            Rows = 2
        End Sub

        Private Sub View_CellMouseEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            _MouseRow = Math.Max(e.RowIndex, 0)
            _MouseCol = Math.Max(e.ColumnIndex, 0)
        End Sub

        Private Sub View_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            _MouseRow = Math.Max(e.RowIndex, 0)
            _MouseCol = Math.Max(e.ColumnIndex, 0)
            If e.RowIndex >= _fixedRows Then Row = e.RowIndex
            If e.ColumnIndex >= _fixedCols Then Col = e.ColumnIndex
        End Sub

        Public Function get_TextMatrix(ByVal r As Integer, ByVal c As Integer) As String
            Return TextMatrix(r, c)
        End Function

        Public Sub set_TextMatrix(ByVal r As Integer, ByVal c As Integer, ByVal value As String)
            TextMatrix(r, c) = value
        End Sub

        Public Sub set_ColWidth(ByVal c As Integer, ByVal value As Integer)
            ColWidth(c) = value
        End Sub

        Public Sub set_MergeRow(ByVal r As Integer, ByVal value As Boolean)
            MergeRow(r) = value
        End Sub

        Public Sub set_MergeCol(ByVal c As Integer, ByVal value As Boolean)
            MergeCol(c) = value
        End Sub

        Public Property Rows As Integer
            Get
                Return View.RowCount
            End Get
            Set(ByVal value As Integer)
                View.RowCount = value
                If _row >= value Then _row = value - 1 ' the current row stays in the grid, as in the control
                StyleFixed()
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return View.ColumnCount
            End Get
            Set(ByVal value As Integer)
                Dim n As Integer = View.ColumnCount
                View.ColumnCount = value
                For c As Integer = n To value - 1
                    View.Columns(c).Width = 64
                    View.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
                Next
                StyleFixed()
            End Set
        End Property

        Public Property FixedRows As Integer
            Get
                Return _fixedRows
            End Get
            Set(ByVal value As Integer)
                ' Rows that stop being fixed lose the fixed colours and scroll again.
                For r As Integer = value To Math.Min(_fixedRows, View.RowCount) - 1
                    View.Rows(r).Frozen = False
                    View.Rows(r).DefaultCellStyle = Nothing
                Next
                _fixedRows = value
                StyleFixed()
            End Set
        End Property

        Public Property FixedCols As Integer
            Get
                Return _fixedCols
            End Get
            Set(ByVal value As Integer)
                _fixedCols = value
                StyleFixed()
            End Set
        End Property

        Public Property BackColorFixed As Color
            Get
                Return _backColorFixed
            End Get
            Set(ByVal value As Color)
                _backColorFixed = value
                StyleFixed()
            End Set
        End Property

        Public Property ForeColorFixed As Color
            Get
                Return _foreColorFixed
            End Get
            Set(ByVal value As Color)
                _foreColorFixed = value
                StyleFixed()
            End Set
        End Property

        ''' <summary>Fixed rows and columns take the fixed colours and stay in view when the grid scrolls.</summary>
        Private Sub StyleFixed()
            For r As Integer = 0 To Math.Min(View.RowCount, _fixedRows) - 1
                View.Rows(r).Frozen = True
                View.Rows(r).DefaultCellStyle.BackColor = _backColorFixed
                View.Rows(r).DefaultCellStyle.ForeColor = _foreColorFixed
            Next
            For c As Integer = 0 To View.ColumnCount - 1
                Dim isFixed As Boolean = c < _fixedCols
                View.Columns(c).Frozen = isFixed
                View.Columns(c).DefaultCellStyle.BackColor = If(isFixed, _backColorFixed, Color.Empty)
                View.Columns(c).DefaultCellStyle.ForeColor = If(isFixed, _foreColorFixed, Color.Empty)
            Next
        End Sub

        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= View.RowCount Then Throw New ArgumentOutOfRangeException("Row")
                _row = value
                _colSel = _col
            End Set
        End Property

        ''' <summary>Setting Row or Col also collapses the selection to the current cell, as the control does.</summary>
        Public Property Col As Integer
            Get
                Return _col
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= View.ColumnCount Then Throw New ArgumentOutOfRangeException("Col")
                _col = value
                _colSel = value
            End Set
        End Property

        Public Property ColSel As Integer
            Get
                Return _colSel
            End Get
            Set(ByVal value As Integer)
                _colSel = value
            End Set
        End Property

        ''' <summary>The text of the current cell (Row, Col).</summary>
        Public Overrides Property Text As String
            Get
                Return TextMatrix(_row, _col)
            End Get
            Set(ByVal value As String)
                TextMatrix(_row, _col) = value
            End Set
        End Property

        ''' <summary>The selected range (Col..ColSel of Row), cells tab-separated.</summary>
        Public Property Clip As String
            Get
                ' Clip covers only the current row in this stub. In MSFlexGrid it also spans Row
                ' through RowSel, with rows separated by carriage returns, and this stub has no
                ' RowSel.
                Dim parts As New List(Of String)
                For Each c As Integer In SelectedCols()
                    parts.Add(TextMatrix(_row, c))
                Next
                Return String.Join(vbTab, parts)
            End Get
            Set(ByVal value As String)
                Dim parts() As String = If(value, "").Split(CChar(vbTab))
                Dim k As Integer = 0
                For Each c As Integer In SelectedCols()
                    If k < parts.Length Then TextMatrix(_row, c) = parts(k)
                    k += 1
                Next
            End Set
        End Property

        Private Function SelectedCols() As List(Of Integer)
            Dim list As New List(Of Integer)
            For c As Integer = Math.Min(_col, _colSel) To Math.Min(Math.Max(_col, _colSel), View.ColumnCount - 1)
                list.Add(c)
            Next
            Return list
        End Function

        ''' <summary>The cells a Cell* setting paints: the current cell, or with FillStyle 1 the whole selection.</summary>
        Private Function FillCols() As List(Of Integer)
            If FillStyle = 1 Then Return SelectedCols()
            Return New List(Of Integer)({_col})
        End Function

        Public Property CellBackColor As Color
            Get
                Return View.Rows(_row).Cells(_col).Style.BackColor
            End Get
            Set(ByVal value As Color)
                For Each c As Integer In FillCols()
                    View.Rows(_row).Cells(c).Style.BackColor = value
                Next
            End Set
        End Property

        Public Property CellForeColor As Color
            Get
                Return View.Rows(_row).Cells(_col).Style.ForeColor
            End Get
            Set(ByVal value As Color)
                For Each c As Integer In FillCols()
                    View.Rows(_row).Cells(c).Style.ForeColor = value
                Next
            End Set
        End Property

        Public Property CellFontBold As Boolean
            Get
                Dim f As Font = View.Rows(_row).Cells(_col).Style.Font
                Return f IsNot Nothing AndAlso f.Bold
            End Get
            Set(ByVal value As Boolean)
                For Each c As Integer In FillCols()
                    View.Rows(_row).Cells(c).Style.Font = New Font(View.Font, If(value, FontStyle.Bold, FontStyle.Regular))
                Next
            End Set
        End Property

        Public Property WordWrap As Boolean
            Get
                Return View.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End Get
            Set(ByVal value As Boolean)
                View.DefaultCellStyle.WrapMode = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property

        Public Property GridColor As Color
            Get
                Return View.GridColor
            End Get
            Set(ByVal value As Color)
                View.GridColor = value
            End Set
        End Property

        Public Property BackColorBkg As Color
            Get
                Return View.BackgroundColor
            End Get
            Set(ByVal value As Color)
                View.BackgroundColor = value
            End Set
        End Property

        ''' <summary>"^head1|&lt;head2|..." sets the columns and the first row's headers (^ centre, &lt; left, &gt; right).</summary>
        Public Property FormatString As String
            Get
                Dim parts As New List(Of String)
                For c As Integer = 0 To View.ColumnCount - 1
                    parts.Add(TextMatrix(0, c))
                Next
                Return String.Join("|", parts)
            End Get
            Set(ByVal value As String)
                ' Only "|" is parsed here, so a ";" section stays part of the last header's text.
                ' In MSFlexGrid that section sets the row headers in the fixed column.
                Dim heads() As String = value.Split("|"c)
                Cols = heads.Length
                For c As Integer = 0 To heads.Length - 1
                    Dim h As String = heads(c)
                    Dim align As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft
                    If h.StartsWith("^") Then align = DataGridViewContentAlignment.MiddleCenter
                    If h.StartsWith(">") Then align = DataGridViewContentAlignment.MiddleRight
                    If h.StartsWith("^") OrElse h.StartsWith("<") OrElse h.StartsWith(">") Then h = h.Substring(1)
                    View.Columns(c).DefaultCellStyle.Alignment = align
                    TextMatrix(0, c) = h
                Next
            End Set
        End Property

        ''' <summary>Adds a row holding the tab-separated cells of Item, at the end or at index.</summary>
        Public Sub AddItem(ByVal Item As String, Optional ByVal index As Object = Nothing)
            Dim at As Integer = If(index Is Nothing, View.RowCount, CInt(index))
            View.Rows.Insert(at, 1)
            Dim cells() As String = If(Item, "").Split(CChar(vbTab))
            For c As Integer = 0 To Math.Min(cells.Length, View.ColumnCount) - 1
                TextMatrix(at, c) = cells(c)
            Next
            StyleFixed()
        End Sub

        Public Sub RemoveItem(ByVal index As Integer)
            ' The control refuses to remove the last non-fixed row.
            If View.RowCount - 1 <= _fixedRows Then Throw New InvalidOperationException("Cannot remove last non-fixed row")
            View.Rows.RemoveAt(index)
            If _row >= View.RowCount Then _row = View.RowCount - 1
        End Sub

        ''' <summary>Empties every cell; rows, columns and widths stay.</summary>
        Public Sub Clear()
            For Each r As DataGridViewRow In View.Rows
                For Each cell As DataGridViewCell In r.Cells
                    cell.Value = Nothing
                Next
            Next
        End Sub

        Private Function CellRect() As Rectangle
            Return View.GetCellDisplayRectangle(_col, _row, False)
        End Function

        Public ReadOnly Property CellLeft As Integer
            Get
                Return CellRect().Left * TwipsPerPixel
            End Get
        End Property

        Public ReadOnly Property CellTop As Integer
            Get
                Return CellRect().Top * TwipsPerPixel
            End Get
        End Property

        Public ReadOnly Property CellWidth As Integer
            Get
                Return CellRect().Width * TwipsPerPixel
            End Get
        End Property

        Public ReadOnly Property CellHeight As Integer
            Get
                Return CellRect().Height * TwipsPerPixel
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
