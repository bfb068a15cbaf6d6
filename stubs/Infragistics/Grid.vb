' Stands in for the grid and combo of the Infragistics Windows Forms suite (Infragistics.Win.UltraWinGrid),
' written from the calls that MilaNo makes. Rows come from the bound DataView (or the DefaultView of a
' DataTable); the grid shows them in a DataGridView, the combo in an owner-drawn ComboBox.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

#Region "Enums"
    ''' <summary>
    ''' These enums name only the members this program sets; the real Infragistics enums have more
    ''' members, such as Select in HeaderClickAction and Extended in SelectType.
    ''' </summary>
    Public Enum Activation
        AllowEdit
        NoEdit
    End Enum

    Public Enum AllowAddNew
        No
        Yes
    End Enum

    Public Enum AllowColMoving
        NotAllowed
    End Enum

    Public Enum AllowColSizing
        None
    End Enum

    Public Enum AllowColSwapping
        NotAllowed
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
    End Enum

    Public Enum CellClickAction
        RowSelect
    End Enum

    Public Enum ColumnAutoSizeMode
        AllRowsInBand
    End Enum

    Public Enum FilterComparisionOperator
        Contains
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortSingle
        SortMulti
    End Enum

    Public Enum RowSizing
        AutoFree
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum SelectType
        None
        [Single]
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum TabNavigation
        NextControl
    End Enum

    Public Enum UltraComboStyle
        DropDownList
    End Enum

    Public Enum ViewStyle
        SingleBand
    End Enum
#End Region

#Region "Layout, bands and columns"
    Public Class UltraGridLayout
        Private ReadOnly grid As GridControlBase
        Private ReadOnly bandList As BandsCollection

        Friend Sub New(g As GridControlBase)
            grid = g
            bandList = New BandsCollection(g)
        End Sub

        Public Property AutoFitStyle As AutoFitStyle
        ''' <summary>
        ''' AutoFitStyle is the only layout setting this stub uses. ScrollBounds, ScrollStyle,
        ''' TabNavigation, ViewStyle and MaxRowScrollRegions are merely stored and change nothing on
        ''' screen, whereas the library applies them to scrolling, Tab key behaviour, band display
        ''' and scroll regions.
        ''' </summary>
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property TabNavigation As TabNavigation
        Public Property ViewStyle As ViewStyle
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride

        ''' <summary>The bands that the designer adds.</summary>
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return bandList
            End Get
        End Property

        ''' <summary>The bands; band 0, the one shown, is made when no designer band exists.</summary>
        Public ReadOnly Property Bands As BandsCollection
            Get
                If bandList.Count = 0 Then bandList.Add(New UltraGridBand("", -1))
                Return bandList
            End Get
        End Property
    End Class

    Public Class BandsCollection
        Inherits Collection(Of UltraGridBand)

        Private ReadOnly grid As GridControlBase

        Friend Sub New(g As GridControlBase)
            grid = g
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UltraGridBand)
            item.Index = index
            item.Grid = grid
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class UltraGridOverride
        ''' <summary>
        ''' The stub reads only AllowUpdate, RowSelectors and HeaderClickAction from these settings.
        ''' The rest, including AllowAddNew, AllowDelete, AllowRowFiltering, CellClickAction,
        ''' RowSizing and the SelectType settings, are stored and ignored, whereas the library
        ''' applies each of them.
        ''' </summary>
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property RowSelectors As DefaultableBoolean
        Public Property CellClickAction As CellClickAction
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property HeaderClickAction As HeaderClickAction
        Public Property RowSizing As RowSizing
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
    End Class

    Public Class UltraGridBand
        Friend Grid As GridControlBase

        ''' <summary>
        ''' The key and parentIndex are dropped here, so a band in this stub has no key and no
        ''' parent, and only band 0 is ever shown. The library keeps the band's key and links child
        ''' bands to their parent band.
        ''' </summary>
        Public Sub New(key As String, parentIndex As Integer)
            Columns = New ColumnsCollection(Me)
            SortedColumns = New SortedColumnsCollection(Me)
            ColumnFilters = New ColumnFiltersCollection(Me)
        End Sub

        Public Property Index As Integer
        Public ReadOnly Property Columns As ColumnsCollection
        Public Property ColHeadersVisible As Boolean = True
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property ColumnFilters As ColumnFiltersCollection

        Friend Sub Rearrange()
            If Grid IsNot Nothing AndAlso Index = 0 Then Grid.Arrange()
        End Sub
    End Class

    ''' <summary>Columns by key, matched case-insensitively.</summary>
    Public Class ColumnsCollection
        Inherits KeyedCollection(Of String, UltraGridColumn)

        Private ReadOnly band As UltraGridBand

        Friend Sub New(b As UltraGridBand)
            MyBase.New(StringComparer.OrdinalIgnoreCase)
            band = b
        End Sub

        Protected Overrides Function GetKeyForItem(item As UltraGridColumn) As String
            Return item.Key
        End Function

        Public Sub AddRange(columns As Object())
            For Each c As UltraGridColumn In columns
                Add(c)
                If c.SortIndicator <> SortIndicator.None Then band.SortedColumns.Keys.Add(New KeyValuePair(Of String, Boolean)(c.Key, c.SortIndicator = SortIndicator.Descending))
            Next
        End Sub
    End Class

    Public Class GridHeader
        Friend Col As UltraGridColumn
        Private cap As String

        Public Property Caption As String
            Get
                Return If(cap, Col.Key)
            End Get
            Set(value As String)
                cap = value
                If Col.GridCol IsNot Nothing Then Col.GridCol.HeaderText = value
            End Set
        End Property

        Public Property VisiblePosition As Integer
    End Class

    Public Class UltraGridColumn
        Friend Unbound As Boolean
        Friend DataCol As DataColumn
        Friend GridCol As DataGridViewColumn
        Private hide As Boolean

        Public Sub New(key As String)
            Me.Key = key
            Header = New GridHeader With {.Col = Me}
        End Sub

        ''' <summary>A column that the data does not have; its cells keep what the code writes.</summary>
        Public Sub New(key As String, position As Integer)
            Me.New(key)
            Unbound = True
            Header.VisiblePosition = position
        End Sub

        ''' <summary>An unbound column sorted from the start; the third and fourth values are not used.</summary>
        Public Sub New(key As String, position As Integer, notUsed As Object, notUsed2 As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.New(key, position)
            Me.SortIndicator = sortIndicator
            Me.Hidden = hidden
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As GridHeader
        Public Property Width As Integer
        ''' <summary>
        ''' AutoSizeMode is stored and never read in this stub, so column widths come only from
        ''' Width and AutoFitStyle. The library uses this setting to size the column to its content.
        ''' </summary>
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property CellMultiLine As DefaultableBoolean
        Public Property CellActivation As Activation
        Public Property CellAppearance As Appearance
        Public Property SortIndicator As SortIndicator

        Public Property Hidden As Boolean
            Get
                Return hide
            End Get
            Set(value As Boolean)
                hide = value
                If GridCol IsNot Nothing Then GridCol.Visible = Not value
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return DataCol IsNot Nothing OrElse Unbound
            End Get
        End Property
    End Class

    Public Class SortedColumnsCollection
        Friend ReadOnly Keys As New List(Of KeyValuePair(Of String, Boolean))
        Private ReadOnly band As UltraGridBand

        Friend Sub New(b As UltraGridBand)
            band = b
        End Sub

        Public Sub Clear()
            Keys.Clear()
            band.Rearrange()
        End Sub

        Public Sub Add(key As String, descending As Boolean)
            Keys.Add(New KeyValuePair(Of String, Boolean)(key, descending))
            band.Rearrange()
        End Sub
    End Class
#End Region

#Region "Filters"
    Public Class ColumnFiltersCollection
        Private ReadOnly filters As New Dictionary(Of String, ColumnFilter)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly band As UltraGridBand

        Friend Sub New(b As UltraGridBand)
            band = b
        End Sub

        Default Public ReadOnly Property Item(key As String) As ColumnFilter
            Get
                If Not filters.ContainsKey(key) Then filters(key) = New ColumnFilter(band, key)
                Return filters(key)
            End Get
        End Property

        Public Sub ClearAllFilters()
            filters.Clear()
            band.Rearrange()
        End Sub

        Friend Function Match(r As UltraGridRow) As Boolean
            Return filters.Values.All(Function(f) f.Match(r))
        End Function
    End Class

    Public Class ColumnFilter
        Private ReadOnly key As String

        Friend Sub New(b As UltraGridBand, k As String)
            key = k
            FilterConditions = New FilterConditionsCollection(b)
        End Sub

        Public ReadOnly Property FilterConditions As FilterConditionsCollection

        Friend Function Match(r As UltraGridRow) As Boolean
            Dim t = r.Cells(key).Text
            Return FilterConditions.Items.All(Function(c) c.Match(t))
        End Function
    End Class

    Public Class FilterConditionsCollection
        Friend ReadOnly Items As New List(Of FilterCondition)
        Private ReadOnly band As UltraGridBand

        Friend Sub New(b As UltraGridBand)
            band = b
        End Sub

        Public Sub Add(condition As FilterCondition)
            Items.Add(condition)
            band.Rearrange()
        End Sub
    End Class

    Public Class FilterCondition
        Public Property CompareValue As Object
        ''' <summary>
        ''' The operator is ignored here. Every condition matches when the cell text contains
        ''' CompareValue, ignoring case, whatever ComparisionOperator is set, while the library
        ''' applies the chosen operator.
        ''' </summary>
        Public Property ComparisionOperator As FilterComparisionOperator

        Friend Function Match(text As String) As Boolean
            Return text.IndexOf(Convert.ToString(CompareValue), StringComparison.CurrentCultureIgnoreCase) >= 0
        End Function
    End Class
#End Region

#Region "Rows and cells"
    Public Class UltraGridRow
        Friend ReadOnly Grid As GridControlBase
        Friend ReadOnly Data As DataRowView
        Friend ReadOnly Ord As Integer
        Friend Hidden As Boolean
        Friend IsSelected As Boolean
        Private app As Appearance

        Friend Sub New(g As GridControlBase, drv As DataRowView, n As Integer)
            Grid = g
            Data = drv
            Ord = n
            Cells = New CellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection

        Public ReadOnly Property Band As UltraGridBand
            Get
                ' Every row reports band 0 in this stub, which binds a single band. In the
                ' library, a row gives the band it actually belongs to.
                Return Grid.DisplayLayout.Bands(0)
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return IsSelected
            End Get
            Set(value As Boolean)
                Grid.SelectRow(Me, value)
            End Set
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                If app Is Nothing Then
                    app = New Appearance
                    app.Changed = Sub() Grid.RowChanged(Me)
                End If
                Return app
            End Get
        End Property

        ''' <summary>The image index that InitializeRow gave (combo lists), or -1.</summary>
        Friend ReadOnly Property ImageIndex As Integer
            Get
                Return If(app IsNot Nothing AndAlso TypeOf app.Image Is Integer, CInt(app.Image), -1)
            End Get
        End Property

        Public Sub PerformAutoSize()
            Grid.AutoSizeRow(Me)
        End Sub
    End Class

    ''' <summary>Cells by column key, matched case-insensitively.</summary>
    Public Class CellsCollection
        Private ReadOnly row As UltraGridRow
        Private ReadOnly cells As New Dictionary(Of String, UltraGridCell)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(r As UltraGridRow)
            row = r
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not cells.TryGetValue(key, c) Then
                    c = New UltraGridCell(row, row.Grid.DisplayLayout.Bands(0).Columns(key))
                    cells(key) = c
                End If
                Return c
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly row As UltraGridRow
        Friend ReadOnly Column As UltraGridColumn
        Private own As Object
        Private app As Appearance

        Friend Sub New(r As UltraGridRow, c As UltraGridColumn)
            row = r
            Column = c
        End Sub

        ''' <summary>A bound cell reads and writes its DataRow; an unbound one keeps its own value.</summary>
        Public Property Value As Object
            Get
                If Column.DataCol IsNot Nothing Then Return row.Data(Column.DataCol.Ordinal)
                Return own
            End Get
            Set(value As Object)
                If Column.DataCol IsNot Nothing Then
                    row.Data.Row(Column.DataCol) = If(value, DBNull.Value)
                Else
                    own = value
                    row.Grid.RowChanged(row)
                End If
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Convert.ToString(Value)
            End Get
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                If app Is Nothing Then
                    app = New Appearance
                    app.Changed = Sub() row.Grid.RowChanged(row)
                End If
                Return app
            End Get
        End Property

        Friend ReadOnly Property HasAppearance As Boolean
            Get
                Return app IsNot Nothing
            End Get
        End Property
    End Class

    Public Class RowsCollection
        Inherits List(Of UltraGridRow)

        ''' <summary>The rows that no filter hides.</summary>
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return Enumerable.Count(Me, Function(r) Not r.Hidden)
            End Get
        End Property

        ''' <summary>The row at that place among the rows that no filter hides.</summary>
        Public Function GetRowAtVisibleIndex(index As Integer) As UltraGridRow
            Return Me.Where(Function(r) Not r.Hidden).ElementAtOrDefault(index)
        End Function
    End Class

    Public Class SelectedRowsCollection
        Inherits List(Of UltraGridRow)
    End Class

    Public Class GridSelection
        Private ReadOnly grid As GridControlBase

        Friend Sub New(g As GridControlBase)
            grid = g
        End Sub

        ''' <summary>
        ''' Each read builds a new list from the rows' selection flags, so a list held by a caller
        ''' does not follow later selection changes. The library's selected-rows collection stays
        ''' current instead.
        ''' </summary>
        Public ReadOnly Property Rows As SelectedRowsCollection
            Get
                Dim c As New SelectedRowsCollection
                c.AddRange(grid.Rows.Where(Function(r) r.IsSelected))
                Return c
            End Get
        End Property
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs

        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow
    End Class

    ''' <summary>
    ''' These argument classes carry no data in this stub. The library's DoubleClickRowEventArgs
    ''' gives the Row that was double-clicked, and AfterSelectChangeEventArgs gives the Type of the
    ''' object whose selection changed.
    ''' </summary>
    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class
#End Region

#Region "Controls"
    ''' <summary>What the grid and the combo share: binding, rows, InitializeRow, sorting and filters.</summary>
    Public MustInherit Class GridControlBase
        Inherits Control
        Implements ISupportInitialize

        Private src As Object
        Private member As String
        Private view As DataView
        Private initializing As Boolean
        Private dirty As Boolean
        Protected Building As Boolean
        Friend ReadOnly AllRows As RowsCollection
        Friend Active As UltraGridRow

        Public Event InitializeRow(sender As Object, e As InitializeRowEventArgs)

        Protected Sub New()
            AllRows = New RowsCollection
            DisplayLayout = New UltraGridLayout(Me)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout

        Public Property DataSource As Object
            Get
                Return src
            End Get
            Set(value As Object)
                src = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return member
            End Get
            Set(value As String)
                member = value
                Bind()
            End Set
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Sync()
                Return AllRows
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Bind()
        End Sub

        Private Sub Bind()
            If initializing Then Return
            Dim s = src
            Dim ds = TryCast(s, DataSet)
            If ds IsNot Nothing Then
                If Not String.IsNullOrEmpty(member) Then
                    s = ds.Tables(member)
                ElseIf ds.Tables.Count > 0 Then
                    s = ds.Tables(0)
                End If
            End If
            If TypeOf s Is DataTable Then s = DirectCast(s, DataTable).DefaultView
            If view IsNot Nothing Then RemoveHandler view.ListChanged, AddressOf ListChanged
            view = TryCast(s, DataView)
            If view IsNot Nothing Then AddHandler view.ListChanged, AddressOf ListChanged
            Rebuild(False)
        End Sub

        ' A changed value is shown in place; any other change rebuilds the rows when next needed.
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso Not dirty AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < view.Count Then
                Dim dr = view(e.NewIndex).Row
                Dim r = AllRows.FirstOrDefault(Function(x) x.Data.Row Is dr)
                If r IsNot Nothing Then
                    RowChanged(r)
                    Return
                End If
            End If
            dirty = True
            If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(New MethodInvoker(AddressOf Sync))
        End Sub

        Friend Sub Sync()
            If dirty Then Rebuild(True)
        End Sub

        ''' <summary>Reads the rows from the view and raises InitializeRow for each; keep holds the active and selected rows.</summary>
        Private Sub Rebuild(keep As Boolean)
            dirty = False
            Dim band = DisplayLayout.Bands(0)
            Dim oldActive = If(keep AndAlso Active IsNot Nothing, Active.Data.Row, Nothing)
            Dim oldSel = If(keep, AllRows.Where(Function(r) r.IsSelected).Select(Function(r) r.Data.Row).ToList, New List(Of DataRow))
            For Each c In band.Columns
                c.DataCol = Nothing
            Next
            AllRows.Clear()
            Active = Nothing
            If view IsNot Nothing Then
                For Each dc As DataColumn In view.Table.Columns
                    If Not band.Columns.Contains(dc.ColumnName) Then
                        Dim c As New UltraGridColumn(dc.ColumnName)
                        c.Header.VisiblePosition = 1000 + dc.Ordinal
                        band.Columns.Add(c)
                    End If
                    band.Columns(dc.ColumnName).DataCol = dc
                Next
                For i = 0 To view.Count - 1
                    AllRows.Add(New UltraGridRow(Me, view(i), i))
                Next
            End If
            Building = True
            Try
                For Each r In AllRows.ToList
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r))
                Next
            Finally
                Building = False
            End Try
            For Each r In AllRows
                r.IsSelected = oldSel.Contains(r.Data.Row)
                If r.Data.Row Is oldActive Then Active = r
            Next
            Arrange()
        End Sub

        ''' <summary>Orders the rows by the sorted columns (else as the view), applies the filters and shows them.</summary>
        Friend Sub Arrange()
            Dim band = DisplayLayout.Bands(0)
            Dim q As IOrderedEnumerable(Of UltraGridRow) = AllRows.OrderBy(Function(r) 0)
            For Each k In band.SortedColumns.Keys
                Dim key = k.Key
                Dim sel As Func(Of UltraGridRow, Object) = Function(r) r.Cells(key).Value
                q = If(k.Value, q.ThenByDescending(sel, ValueComparer.Instance), q.ThenBy(sel, ValueComparer.Instance))
            Next
            Dim sorted = q.ThenBy(Function(r) r.Ord).ToList
            AllRows.Clear()
            AllRows.AddRange(sorted)
            For Each r In AllRows
                r.Hidden = Not band.ColumnFilters.Match(r)
            Next
            If Active IsNot Nothing AndAlso Active.Hidden Then Active = Nothing
            ShowRows()
        End Sub

        Friend Sub SelectRow(r As UltraGridRow, value As Boolean)
            If value Then
                For Each x In AllRows
                    x.IsSelected = False
                Next
            End If
            r.IsSelected = value
            ShowSelection()
        End Sub

        Protected MustOverride Sub ShowRows()

        Protected Overridable Sub ShowSelection()
        End Sub

        Friend Overridable Sub RowChanged(r As UltraGridRow)
        End Sub

        Friend Overridable Sub AutoSizeRow(r As UltraGridRow)
        End Sub

        ''' <summary>Orders cell values: empty first, then by type's own order, else as text.</summary>
        Private Class ValueComparer
            Implements IComparer(Of Object)

            Public Shared ReadOnly Instance As New ValueComparer

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xn = x Is Nothing OrElse TypeOf x Is DBNull, yn = y Is Nothing OrElse TypeOf y Is DBNull
                If xn OrElse yn Then Return If(xn, 0, 1) - If(yn, 0, 1)
                If x.GetType Is y.GetType AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(x.ToString, y.ToString, StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class
    End Class

    Public Class UltraGrid
        Inherits GridControlBase

        Private WithEvents g As New DataGridView
        Private busy As Boolean

        Public Event AfterRowActivate As EventHandler
        Public Event DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs)
        Public Event AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs)

        Public Sub New()
            g.Dock = DockStyle.Fill
            g.AllowUserToAddRows = False
            g.AllowUserToDeleteRows = False
            g.AllowUserToResizeRows = False
            g.MultiSelect = False
            g.BackgroundColor = SystemColors.Window
            Controls.Add(g)
        End Sub

        ''' <summary>Setting it to another row raises AfterRowActivate.</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                Sync()
                Return Active
            End Get
            Set(value As UltraGridRow)
                Sync()
                If value Is Active Then Return
                Active = value
                ShowActive()
                If value IsNot Nothing Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Selected As New GridSelection(Me)

        Public Shadows Function Focus() As Boolean
            Return g.Focus()
        End Function

        Private ReadOnly Property Editable As Boolean
            Get
                Return DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True
            End Get
        End Property

        Protected Overrides Sub ShowRows()
            Dim band = DisplayLayout.Bands(0)
            busy = True
            Try
                ' Mono keeps the old current cell across Rows.Clear and fails on it later.
                g.CurrentCell = Nothing
                g.Rows.Clear()
                g.Columns.Clear()
                g.ReadOnly = Not Editable
                g.SelectionMode = If(Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                g.ColumnHeadersVisible = band.ColHeadersVisible
                g.RowHeadersVisible = DisplayLayout.Override.RowSelectors <> DefaultableBoolean.False
                g.AutoSizeColumnsMode = If(DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                Dim wrap = False
                For Each c In band.Columns.Where(Function(x) x.Shown).OrderBy(Function(x) x.Header.VisiblePosition)
                    Dim gc As DataGridViewColumn = If(c.DataCol IsNot Nothing AndAlso c.DataCol.DataType Is GetType(Boolean), New DataGridViewCheckBoxColumn, New DataGridViewTextBoxColumn)
                    gc.Name = c.Key
                    gc.HeaderText = c.Header.Caption
                    gc.SortMode = DataGridViewColumnSortMode.NotSortable
                    gc.Visible = Not c.Hidden
                    If c.Width > 0 Then
                        gc.Width = c.Width
                        gc.FillWeight = c.Width
                    End If
                    gc.ReadOnly = Not Editable OrElse c.CellActivation = Activation.NoEdit
                    If c.CellMultiLine = DefaultableBoolean.True Then
                        gc.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        wrap = True
                    End If
                    If c.CellAppearance IsNot Nothing Then gc.DefaultCellStyle.BackColor = c.CellAppearance.BackColor
                    c.GridCol = gc
                    g.Columns.Add(gc)
                Next
                g.AutoSizeRowsMode = If(wrap, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
                Dim list As New List(Of DataGridViewRow)
                For Each r In AllRows
                    Dim gr As New DataGridViewRow
                    gr.CreateCells(g)
                    FillRow(r, gr)
                    gr.Visible = Not r.Hidden
                    list.Add(gr)
                Next
                g.Rows.AddRange(list.ToArray)
            Finally
                busy = False
            End Try
            ShowActive()
            ShowSelection()
        End Sub

        Private Sub FillRow(r As UltraGridRow, gr As DataGridViewRow)
            For j = 0 To g.Columns.Count - 1
                Dim c = r.Cells(g.Columns(j).Name)
                gr.Cells(j).Value = c.Value
                If c.HasAppearance Then gr.Cells(j).Style.BackColor = c.Appearance.BackColor
            Next
        End Sub

        Friend Overrides Sub RowChanged(r As UltraGridRow)
            If Building Then Return
            Dim i = AllRows.IndexOf(r)
            If i < 0 OrElse i >= g.Rows.Count OrElse AllRows.Count <> g.Rows.Count Then Return
            busy = True
            Try
                FillRow(r, g.Rows(i))
            Finally
                busy = False
            End Try
        End Sub

        Friend Overrides Sub AutoSizeRow(r As UltraGridRow)
            Dim i = AllRows.IndexOf(r)
            If i >= 0 AndAlso i < g.Rows.Count Then g.AutoResizeRow(i, DataGridViewAutoSizeRowMode.AllCells)
        End Sub

        ' Mono's DataGridView fails to scroll to a cell while it shows no row, so the active row is shown
        ' again once the grid has room.
        Private Sub ShowActive()
            busy = True
            Try
                Dim i = If(Active Is Nothing, -1, AllRows.IndexOf(Active))
                Dim col = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If i >= 0 AndAlso i < g.Rows.Count AndAlso col IsNot Nothing AndAlso g.DisplayedRowCount(False) > 0 Then
                    g.CurrentCell = g.Rows(i).Cells(col.Index)
                Else
                    g.CurrentCell = Nothing
                End If
            Catch ex As InvalidOperationException
            Finally
                busy = False
            End Try
        End Sub

        Private Sub g_SizeChanged(sender As Object, e As EventArgs) Handles g.SizeChanged, g.VisibleChanged
            If g.CurrentCell Is Nothing AndAlso Active IsNot Nothing Then ShowActiveAndSelection()
        End Sub

        Private Sub ShowActiveAndSelection()
            ShowActive()
            ShowSelection()
        End Sub

        Protected Overrides Sub ShowSelection()
            If AllRows.Count <> g.Rows.Count Then Return
            busy = True
            Try
                For i = 0 To AllRows.Count - 1
                    g.Rows(i).Selected = AllRows(i).IsSelected
                Next
            Finally
                busy = False
            End Try
        End Sub

        ' Only the user moves the active row; a current cell that the DataGridView sets by itself (when it is
        ' first shown) is put back.
        Private Sub g_CurrentCellChanged(sender As Object, e As EventArgs) Handles g.CurrentCellChanged
            If busy OrElse g.CurrentCell Is Nothing Then Return
            Dim i = g.CurrentCell.RowIndex
            If Not g.Focused AndAlso Control.MouseButtons = System.Windows.Forms.MouseButtons.None Then
                If i < AllRows.Count AndAlso AllRows(i) IsNot Active Then BeginInvoke(New MethodInvoker(AddressOf ShowActiveAndSelection))
            ElseIf i >= 0 AndAlso i < AllRows.Count AndAlso AllRows(i) IsNot Active Then
                Active = AllRows(i)
                RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub g_SelectionChanged(sender As Object, e As EventArgs) Handles g.SelectionChanged
            If busy OrElse Editable OrElse AllRows.Count <> g.Rows.Count Then Return
            For i = 0 To AllRows.Count - 1
                AllRows(i).IsSelected = g.Rows(i).Selected
            Next
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs)
        End Sub

        Private Sub g_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles g.CellDoubleClick
            If e.RowIndex >= 0 Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs)
        End Sub

        ' Edits go back to the bound row at once; a tick is committed as soon as it is made.
        Private Sub g_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles g.CellValueChanged
            If busy OrElse e.RowIndex < 0 OrElse e.RowIndex >= AllRows.Count Then Return
            AllRows(e.RowIndex).Cells(g.Columns(e.ColumnIndex).Name).Value = g.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        End Sub

        Private Sub g_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles g.CurrentCellDirtyStateChanged
            If g.IsCurrentCellDirty AndAlso TypeOf g.CurrentCell Is DataGridViewCheckBoxCell Then g.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub g_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles g.DataError
            e.ThrowException = False
        End Sub

        ' A header click sorts by that column, a second click on it reverses the order.
        Private Sub g_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles g.ColumnHeaderMouseClick
            If DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Default Then Return
            Dim keys = DisplayLayout.Bands(0).SortedColumns.Keys
            Dim key = g.Columns(e.ColumnIndex).Name
            ' SortMulti behaves like SortSingle here, because each click leaves exactly one sorted
            ' column. In the library, SortMulti lets a Ctrl-click add further sort columns.
            Dim desc = keys.Count = 1 AndAlso keys(0).Key = key AndAlso Not keys(0).Value
            keys.Clear()
            DisplayLayout.Bands(0).SortedColumns.Add(key, desc)
        End Sub
    End Class

    Public Class UltraCombo
        Inherits GridControlBase

        Private WithEvents cb As New ComboBox
        Private busy As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            cb.Dock = DockStyle.Fill
            cb.DropDownStyle = ComboBoxStyle.DropDownList
            cb.DrawMode = DrawMode.OwnerDrawFixed
            Controls.Add(cb)
        End Sub

        Public Property ValueMember As String
        Public Property DisplayMember As String
        ''' <summary>
        ''' DisplayStyle, DropDownStyle and CharacterCasing are stored but not applied. The inner
        ''' ComboBox is always a drop-down list without typing, whatever is set, while the library
        ''' applies each of these settings.
        ''' </summary>
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property DropDownStyle As UltraComboStyle
        Public Property CharacterCasing As CharacterCasing
        Public Property ImageList As ImageList

        ''' <summary>The ValueMember value of the chosen row; setting it picks the row with that value.</summary>
        Public Property Value As Object
            Get
                Sync()
                Return ValueOf(TryCast(cb.SelectedItem, UltraGridRow))
            End Get
            Set(value As Object)
                Sync()
                Dim r = AllRows.FirstOrDefault(Function(x) Not x.Hidden AndAlso Same(ValueOf(x), value))
                cb.SelectedIndex = If(r Is Nothing, -1, cb.Items.IndexOf(r))
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return cb.Focus()
        End Function

        Private Function ValueOf(r As UltraGridRow) As Object
            If r Is Nothing OrElse String.IsNullOrEmpty(ValueMember) Then Return Nothing
            Return r.Cells(ValueMember).Value
        End Function

        Private Shared Function Same(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            Return String.Equals(Convert.ToString(a, Globalization.CultureInfo.InvariantCulture), Convert.ToString(b, Globalization.CultureInfo.InvariantCulture))
        End Function

        ' The list is refilled from the rows; the chosen value stays chosen if it is still there.
        Protected Overrides Sub ShowRows()
            Dim old = ValueOf(TryCast(cb.SelectedItem, UltraGridRow))
            busy = True
            Try
                cb.Items.Clear()
                For Each r In AllRows.Where(Function(x) Not x.Hidden)
                    cb.Items.Add(r)
                Next
                If old IsNot Nothing Then
                    Dim r = AllRows.FirstOrDefault(Function(x) Not x.Hidden AndAlso Same(ValueOf(x), old))
                    cb.SelectedIndex = If(r Is Nothing, -1, cb.Items.IndexOf(r))
                End If
            Finally
                busy = False
            End Try
            If Not Same(old, ValueOf(TryCast(cb.SelectedItem, UltraGridRow))) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub RowChanged(r As UltraGridRow)
            cb.Invalidate()
        End Sub

        Private Sub cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb.SelectedIndexChanged
            If Not busy Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ' Each item shows the image that InitializeRow chose from ImageList, then its DisplayMember text.
        Private Sub cb_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cb.DrawItem
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < cb.Items.Count Then
                Dim r = DirectCast(cb.Items(e.Index), UltraGridRow)
                Dim x = e.Bounds.X + 1
                Dim im = r.ImageIndex
                If ImageList IsNot Nothing AndAlso im >= 0 AndAlso im < ImageList.Images.Count Then
                    ImageList.Draw(e.Graphics, x, e.Bounds.Y + (e.Bounds.Height - ImageList.ImageSize.Height) \ 2, im)
                    x += ImageList.ImageSize.Width + 2
                End If
                Dim key = If(String.IsNullOrEmpty(DisplayMember), ValueMember, DisplayMember)
                Dim t = If(String.IsNullOrEmpty(key), "", r.Cells(key).Text)
                TextRenderer.DrawText(e.Graphics, t, e.Font, New Rectangle(x, e.Bounds.Y, e.Bounds.Right - x, e.Bounds.Height), e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            e.DrawFocusRectangle()
        End Sub
    End Class
#End Region

End Namespace
