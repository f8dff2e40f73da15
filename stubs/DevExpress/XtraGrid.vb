' Stand-in for DevExpress (DevExpress.XtraGrid and the grid's repository editor) written for GartaVan: only what its files use.
Namespace XtraGrid

    ''' <summary>Shows its MainView in a DataGridView, under a caption line with the view's group panel text.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Private _dataSource As Object
        Private _mainView As Views.Base.BaseView
        Friend ReadOnly Caption As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .Visible = False}
        Friend ReadOnly Table As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .ReadOnly = True,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = Color.White}
        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)

        Public Sub New()
            Controls.Add(Table)
            Controls.Add(Caption)
            ' Clicks land on the inner table; the grid raises them as its own.
            AddHandler Table.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Table.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
        End Sub

        ''' <summary>The data the MainView shows (a DataTable); setting it reloads the view.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If _mainView IsNot Nothing Then _mainView.DataChanged()
            End Set
        End Property

        Public Property MainView As Views.Base.BaseView
            Get
                Return _mainView
            End Get
            Set(value As Views.Base.BaseView)
                _mainView = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Columns

    ''' <summary>A column of a GridView; Apply shows its settings on the table column it owns.</summary>
    Public Class GridColumn
        Private _caption As String
        Private _visible As Boolean = True
        Friend Col As DataGridViewColumn
        Public Property FieldName As String
        Public ReadOnly Property AppearanceCell As New Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New Utils.AppearanceObject
        Public ReadOnly Property DisplayFormat As New Utils.FormatInfo
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem

        Public Sub New()
            AddHandler AppearanceCell.Changed, Sub() Apply()
            AddHandler AppearanceHeader.Changed, Sub() Apply()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Apply()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Apply()
            End Set
        End Property

        Friend Sub Apply()
            If Col Is Nothing Then Return
            Col.HeaderText = If(_caption, FieldName)
            Col.Visible = _visible
            ' Only the font and horizontal alignment of AppearanceCell and AppearanceHeader reach
            ' the table here; their colours are never shown, whereas DevExpress paints cells and
            ' headers with them.
            Col.DefaultCellStyle.Font = AppearanceCell.Font
            Col.DefaultCellStyle.Alignment = Align(AppearanceCell.TextOptions.HAlignment)
            Col.HeaderCell.Style.Font = AppearanceHeader.Font
            Col.HeaderCell.Style.Alignment = Align(AppearanceHeader.TextOptions.HAlignment)
        End Sub

        Private Shared Function Align(h As Utils.HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case Utils.HorzAlignment.Near : Return DataGridViewContentAlignment.MiddleLeft
                Case Utils.HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case Utils.HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
            End Select
            Return DataGridViewContentAlignment.NotSet
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        ''' <summary>The column bound to fieldName, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

End Namespace

Namespace XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String

        ''' <summary>The view becomes the grid's MainView.</summary>
        Friend Overridable Sub Attach(grid As GridControl)
        End Sub

        ''' <summary>The grid's DataSource was set.</summary>
        Friend Overridable Sub DataChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer

        Public Sub New(focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Views.Grid

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Sub New(rowHandle As Integer, column As Columns.GridColumn, appearance As Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Appearance = appearance
        End Sub
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New Utils.AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New Utils.AppearanceObject
        Public ReadOnly Property CustomizationFormHint As New Utils.AppearanceObject
        Public ReadOnly Property DetailTip As New Utils.AppearanceObject
        Public ReadOnly Property Empty As New Utils.AppearanceObject
        Public ReadOnly Property EvenRow As New Utils.AppearanceObject
        Public ReadOnly Property FilterCloseButton As New Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New Utils.AppearanceObject
        Public ReadOnly Property FixedLine As New Utils.AppearanceObject
        Public ReadOnly Property FocusedCell As New Utils.AppearanceObject
        Public ReadOnly Property FocusedRow As New Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupButton As New Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New Utils.AppearanceObject
        Public ReadOnly Property GroupPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New Utils.AppearanceObject
        Public ReadOnly Property HideSelectionRow As New Utils.AppearanceObject
        Public ReadOnly Property HorzLine As New Utils.AppearanceObject
        Public ReadOnly Property OddRow As New Utils.AppearanceObject
        Public ReadOnly Property Preview As New Utils.AppearanceObject
        Public ReadOnly Property Row As New Utils.AppearanceObject
        Public ReadOnly Property RowSeparator As New Utils.AppearanceObject
        Public ReadOnly Property SelectedRow As New Utils.AppearanceObject
        Public ReadOnly Property TopNewRow As New Utils.AppearanceObject
        Public ReadOnly Property VertLine As New Utils.AppearanceObject
        Public ReadOnly Property ViewCaption As New Utils.AppearanceObject
    End Class

    Public Class GridViewPrintAppearances
        Public ReadOnly Property EvenRow As New Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New Utils.AppearanceObject
        Public ReadOnly Property Lines As New Utils.AppearanceObject
        Public ReadOnly Property OddRow As New Utils.AppearanceObject
        Public ReadOnly Property Preview As New Utils.AppearanceObject
        Public ReadOnly Property Row As New Utils.AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As Utils.DefaultBoolean
        Public Property AllowDeleteRows As Utils.DefaultBoolean
        ''' <summary>
        ''' These options are only stored: the inner table is always read-only and never adds or
        ''' deletes rows, whereas a DevExpress GridView with Editable left true lets its cells be
        ''' edited.
        ''' </summary>
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As Utils.DefaultBoolean
        ''' <summary>
        ''' Nothing reads these flags here, so even and odd rows look alike and columns keep their
        ''' own widths, whereas DevExpress paints EvenRow and OddRow when enabled and, with
        ''' ColumnAutoWidth, fits the columns to the view.
        ''' </summary>
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    ''' <summary>The rows and columns of a GridControl: a column per column of the DataSource table, and
    ''' the shown rows, which row handles index.</summary>
    Public Class GridView
        Inherits Base.BaseView
        Private _grid As GridControl
        Private _groupPanelText As String
        Private _rowHeight As Integer = -1
        Private table As DataTable
        Private ReadOnly shown As New List(Of DataRow)
        Private ReadOnly filters As New Dictionary(Of Columns.GridColumn, Object)
        Private focused As Integer = Integer.MinValue

        Public Event ColumnFilterChanged(sender As Object, e As EventArgs)
        Public Event FocusedRowChanged(sender As Object, e As Base.FocusedRowChangedEventArgs)
        Public Event GotFocus(sender As Object, e As EventArgs)
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances
        Public ReadOnly Property Columns As New Columns.GridColumnCollection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If value IsNot Nothing Then value.MainView = Me
            End Set
        End Property

        Public Property GroupPanelText As String
            Get
                Return _groupPanelText
            End Get
            Set(value As String)
                _groupPanelText = value
                ' An empty text hides the caption line in this stub, whereas DevExpress still
                ' shows its group panel with its own prompt; no column can be grouped here.
                If _grid IsNot Nothing Then _grid.Caption.Text = value : _grid.Caption.Visible = value <> ""
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return _rowHeight
            End Get
            Set(value As Integer)
                _rowHeight = value
                If _grid Is Nothing OrElse value <= 0 Then Return
                _grid.Table.RowTemplate.Height = value
                For Each r As DataGridViewRow In _grid.Table.Rows
                    r.Height = value
                Next
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return shown.Count
            End Get
        End Property

        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                Return focused
            End Get
        End Property

        Friend Overrides Sub Attach(grid As GridControl)
            If grid Is _grid Then Return
            _grid = grid
            Dim t = grid.Table
            AddHandler t.CellValueNeeded, Sub(s, e) e.Value = GetRowCellDisplayText(e.RowIndex, t.Columns(e.ColumnIndex).Tag)
            AddHandler t.CellFormatting, AddressOf FormatCell
            AddHandler t.CurrentCellChanged, Sub() If t.CurrentCell IsNot Nothing Then SetFocusedRow(t.CurrentCell.RowIndex)
            AddHandler t.GotFocus, Sub(s, e) RaiseEvent GotFocus(Me, e)
            ' The column filter: a right-click picks the cell, its menu filters by the cell's value or clears.
            AddHandler t.CellMouseDown, Sub(s, e) If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then t.CurrentCell = t(e.ColumnIndex, e.RowIndex)
            t.ContextMenuStrip = New ContextMenuStrip
            Dim byValue = t.ContextMenuStrip.Items.Add("Filter by this value", Nothing, Sub() SetFilter(t.CurrentCell))
            Dim clear = t.ContextMenuStrip.Items.Add("Clear filter", Nothing, Sub() SetFilter(Nothing))
            AddHandler t.ContextMenuStrip.Opening, Sub()
                                                       byValue.Enabled = t.CurrentCell IsNot Nothing
                                                       clear.Enabled = filters.Count > 0
                                                   End Sub
            GroupPanelText = _groupPanelText
        End Sub

        ''' <summary>Shows only the rows holding the cell's value in its column, besides any filter already
        ''' set; Nothing clears the filter.</summary>
        Private Sub SetFilter(cell As DataGridViewCell)
            If cell Is Nothing Then
                filters.Clear()
            Else
                Dim c As Columns.GridColumn = cell.OwningColumn.Tag
                filters(c) = GetRowCellValue(cell.RowIndex, c.FieldName)
            End If
            ShowRows()
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Makes a column per table column when there are none, and shows the rows.</summary>
        Friend Overrides Sub DataChanged()
            Dim t = _grid.Table
            ' Only a DataTable is read; any other DataSource, such as a DataView or a list, shows
            ' no rows here, whereas the DevExpress grid also binds to lists and list sources.
            table = TryCast(_grid.DataSource, DataTable)
            If table IsNot Nothing AndAlso Columns.Count = 0 Then
                filters.Clear()
                For Each c As DataColumn In table.Columns
                    Columns.Add(New Columns.GridColumn With {.FieldName = c.ColumnName})
                Next
            End If
            t.RowCount = 0
            t.Columns.Clear()
            For Each c In Columns
                ' Columns are made not sortable, so a header click never sorts, whereas a
                ' DevExpress grid sorts by a column when its header is clicked.
                c.Col = New DataGridViewTextBoxColumn With {.Tag = c, .SortMode = DataGridViewColumnSortMode.NotSortable}
                t.Columns.Add(c.Col)
                c.Apply()
            Next
            ShowRows()
        End Sub

        ''' <summary>Fills the shown-rows list from the table's rows that pass the filter and focuses the first row.</summary>
        Private Sub ShowRows()
            Dim t = _grid.Table
            shown.Clear()
            If table IsNot Nothing Then shown.AddRange(table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso
                filters.All(Function(f) Equals(r(f.Key.FieldName), f.Value))))
            focused = Integer.MinValue
            t.RowCount = 0
            If _rowHeight > 0 Then t.RowTemplate.Height = _rowHeight
            If t.Columns.Count > 0 Then t.RowCount = shown.Count
            Dim first = t.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
            If shown.Count > 0 AndAlso first IsNot Nothing AndAlso t.CurrentCell Is Nothing Then t.CurrentCell = t(first.Index, 0)
            If shown.Count > 0 Then SetFocusedRow(0)
        End Sub

        Private Sub SetFocusedRow(rowHandle As Integer)
            If rowHandle = focused Then Return
            focused = rowHandle
            RaiseEvent FocusedRowChanged(Me, New Base.FocusedRowChangedEventArgs(rowHandle))
        End Sub

        ''' <summary>Lets RowCellStyle colour each cell as it is drawn.</summary>
        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= shown.Count Then Return
            Dim a As New Utils.AppearanceObject
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, _grid.Table.Columns(e.ColumnIndex).Tag, a))
            ' Only the back and fore colours set by a RowCellStyle handler are used; a font it
            ' sets is dropped, unlike DevExpress, which draws the cell with it.
            If Not a.BackColor.IsEmpty Then e.CellStyle.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then e.CellStyle.ForeColor = a.ForeColor
        End Sub

        Public Sub BestFitColumns()
            If _grid Is Nothing Then Return
            For Each c In Columns
                c.Apply()
            Next
            _grid.Table.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>The row shown at rowHandle, or Nothing.</summary>
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(rowHandle >= 0 AndAlso rowHandle < shown.Count, shown(rowHandle), Nothing)
        End Function

        ''' <summary>The cell's value as shown: through the column editor's mask when it is the display format,
        ''' else the column's DisplayFormat, "" for no value.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As Columns.GridColumn) As String
            Dim v = GetRowCellValue(rowHandle, column.FieldName)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim edit = TryCast(column.ColumnEdit, XtraEditors.Repository.RepositoryItemTextEdit)
            ' Only Simple masks are applied as the display format; with any other mask type the
            ' text falls through to DisplayFormat, whereas DevExpress also formats with numeric
            ' and date-time masks.
            If edit IsNot Nothing AndAlso edit.Mask.UseMaskAsDisplayFormat AndAlso edit.Mask.MaskType = XtraEditors.Mask.MaskType.Simple Then Return edit.Mask.Format(v.ToString())
            If column.DisplayFormat.FormatType <> Utils.FormatType.None AndAlso TypeOf v Is IFormattable Then
                ' The format string goes straight to ToString, so a bare specifier such as c2
                ' works, but a composite one such as {0:c2}, which DevExpress also accepts, is
                ' read as a custom pattern here.
                Return DirectCast(v, IFormattable).ToString(column.DisplayFormat.FormatString, Nothing)
            End If
            Return v.ToString()
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = GetDataRow(rowHandle)
            Return If(r Is Nothing, Nothing, r(fieldName))
        End Function
    End Class

End Namespace

Namespace XtraEditors.Mask

    Public Enum MaskType
        None
        Simple
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean

        ''' <summary>The text through EditMask: 0 and 9 take the next digit, L the next letter, A the next
        ''' letter or digit (other characters of the text are passed over), \ escapes, the rest is shown
        ''' as written; stops where the text runs out.</summary>
        Friend Function Format(text As String) As String
            Dim out As New Text.StringBuilder, i = 0, esc = False
            For Each m In EditMask
                If i >= text.Length Then Exit For
                ' Only 0, 9, L and A are placeholders here, and 9 demands a digit just as 0 does;
                ' in DevExpress 9 is an optional digit, and characters such as # or > have
                ' meanings of their own, which this stub copies out as literals.
                Dim kind = If(esc, -1, "09LA".IndexOf(m))
                If Not esc AndAlso m = "\"c Then esc = True : Continue For
                esc = False
                If kind < 0 Then out.Append(m) : Continue For
                Do While i < text.Length AndAlso Not If(kind < 2, Char.IsDigit(text(i)), If(kind = 2, Char.IsLetter(text(i)), Char.IsLetterOrDigit(text(i))))
                    i += 1
                Loop
                If i >= text.Length Then Exit For
                out.Append(text(i)) : i += 1
            Next
            Return out.ToString()
        End Function
    End Class

End Namespace

Namespace XtraEditors.Repository

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New XtraEditors.Mask.MaskProperties
    End Class

End Namespace
