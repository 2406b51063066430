' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Data
Imports DevExpress.Data.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Namespace DevExpress.Data
    ''' <summary>
    ''' Imitates the DevExpress grid on plain WinForms controls. GridControl docks its MainView's
    ''' own control. A GridView shows rows through a DataGridView in virtual mode, and a TileView
    ''' builds one Panel per row; DevExpress paints its views itself. ColumnView copies the bound
    ''' list into a row list that it filters and sorts again on each change. Column layout, list
    ''' edits and tile rebuilds wait for the next tick of a WinForms Timer, although reading Rows
    ''' applies pending list edits at once. There are no group rows, no criteria language beyond a
    ''' single comparison, and no built-in menus.
    ''' </summary>
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
Namespace DevExpress.Data.Linq
    Public Class GetQueryableEventArgs
        Inherits EventArgs
        Public Property QueryableSource As IQueryable
        Public Property Tag As Object
    End Class
    ' Loads the rows of the query that GetQueryable gives, on the next turn of the message loop (as the real one loads asynchronously).
    Public Class LinqInstantFeedbackSource
        Inherits Component
        Private _pending As Boolean
        Public Property KeyExpression As String = ""
        Public Event GetQueryable As EventHandler(Of GetQueryableEventArgs)
        Public Event DismissQueryable As EventHandler(Of GetQueryableEventArgs)
        Friend Event Loaded As EventHandler
        Friend Property Rows As IList
        Public Sub Refresh()
            If _pending Then Return
            _pending = True
            DevExpress.XtraGrid.Later.Run(Sub()
                                              _pending = False
                                              Load()
                                              RaiseEvent Loaded(Me, EventArgs.Empty)
                                          End Sub)
        End Sub
        ' Enumerates the query into a list, then raises DismissQueryable and disposes what it would: the query's data context and the Tag.
        Private Sub Load()
            Dim e As New GetQueryableEventArgs()
            RaiseEvent GetQueryable(Me, e)
            Dim q = e.QueryableSource
            If q Is Nothing Then Rows = New ArrayList() : Return
            Dim list = CType(Activator.CreateInstance(GetType(List(Of )).MakeGenericType(q.ElementType)), IList)
            Try
                ' The whole query is enumerated on the UI thread in one pass. The real instant
                ' feedback source fetches rows on a background thread while the grid stays usable.
                For Each o In q
                    list.Add(o)
                Next
            Finally
                RaiseEvent DismissQueryable(Me, e)
                Dim p = q.GetType().GetProperty("DataContext")
                If p Is Nothing Then p = q.GetType().GetInterfaces().Select(Function(i) i.GetProperty("DataContext")).FirstOrDefault(Function(x) x IsNot Nothing)
                TryCast(p?.GetValue(q), IDisposable)?.Dispose()
                TryCast(e.Tag, IDisposable)?.Dispose()
            End Try
            Rows = list
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Friend Module Later
        ' Runs an action on the next tick of the UI message loop.
        Sub Run(a As Action)
            Dim t As New System.Windows.Forms.Timer With {.Interval = 1}
            AddHandler t.Tick, Sub()
                                   t.Dispose()
                                   a()
                               End Sub
            t.Start()
        End Sub
    End Module

    ' Shows its MainView (the view's own control fills the grid).
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Private _main As BaseView, _ds As Object, _member As String = "", _init As Boolean
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property LevelTree As New GridLevelNode()
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property MenuManager As Object
        Public Sub New()
            MainView = New GridView(Me)
        End Sub
        Public Property MainView As BaseView
            Get
                Return _main
            End Get
            Set(value As BaseView)
                If _main IsNot Nothing Then Controls.Remove(_main.Display)
                _main = value
                If value Is Nothing Then Return
                value.GridControl = Me
                value.Display.Dock = DockStyle.Fill
                Controls.Add(value.Display)
                Bind()
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value : Bind()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(value As String)
                _member = If(value, "") : Bind()
            End Set
        End Property
        Private Sub Bind()
            If _init OrElse _main Is Nothing Then Return
            Dim src = _ds
            If TypeOf src Is DataSet AndAlso _member <> "" Then src = CType(src, DataSet).Tables(_member)
            _main.SetDataSource(src)
        End Sub
        Public Sub ForceInitialize()
            TryCast(_main, ColumnView)?.EnsureRows()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
            If _ds IsNot Nothing Then Bind()
        End Sub
    End Class

    ' A level of the master-detail tree: the view that shows the detail rows of the relation RelationName.
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
        Friend Function Find(name As String) As GridLevelNode
            For Each n In Nodes
                If n.RelationName = name Then Return n
                Dim f = n.Find(name)
                If f IsNot Nothing Then Return f
            Next
            Return Nothing
        End Function
    End Class
    Public Class GridLevelNodeCollection
        Inherits List(Of GridLevelNode)
        Public Overloads Function Add(relationName As String, template As BaseView) As GridLevelNode
            Dim n As New GridLevelNode() With {.RelationName = relationName, .LevelTemplate = template}
            Add(n)
            Return n
        End Function
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Sub New(type As SummaryItemType, fieldName As String, displayFormat As String)
            SummaryType = type : Me.FieldName = If(fieldName, "") : Me.DisplayFormat = If(displayFormat, "")
        End Sub
        ' The summary of the given values, under DisplayFormat.
        Friend Function Text(values As IEnumerable(Of Object)) As String
            Dim nums = values.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) CDec(v)).ToList()
            Dim r As Object
            Select Case SummaryType
                Case SummaryItemType.Sum : r = nums.Sum()
                Case SummaryItemType.Count : r = values.Count()
                Case SummaryItemType.Min : r = If(nums.Count = 0, Nothing, CObj(nums.Min()))
                Case SummaryItemType.Max : r = If(nums.Count = 0, Nothing, CObj(nums.Max()))
                Case SummaryItemType.Average : r = If(nums.Count = 0, Nothing, CObj(nums.Average()))
                ' Custom and None give empty text. The stub has no CustomSummaryCalculate event,
                ' which DevExpress raises so that code can compute a Custom summary.
                Case Else : Return ""
            End Select
            Return If(DisplayFormat.Contains("{0"), String.Format(DisplayFormat, r), Convert.ToString(r))
        End Function
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(type As SummaryItemType, Optional fieldName As String = "", Optional displayFormat As String = "")
            MyBase.New(type, fieldName, displayFormat)
        End Sub
    End Class
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As GridColumn
        Public Sub New(type As SummaryItemType, fieldName As String, showInColumn As GridColumn, displayFormat As String)
            MyBase.New(type, fieldName, displayFormat)
            ShowInGroupColumnFooter = showInColumn
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits Component
        Friend View As ColumnView
        Private _field As String = "", _caption As String, _visible As Boolean, _index As Integer = -1, _edit As RepositoryItem
        Private _width As Integer = 75, _unbound As UnboundColumnType, _filter As New ColumnFilterInfo()
        Public Property Name As String = ""
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        ''' <summary>
        ''' GridView does no grouping and never reads this value, whereas DevExpress groups rows by
        ''' every column whose GroupIndex is zero or more. Only TileView reads it, taking the lowest
        ''' GroupIndex column for a tile's group text.
        ''' </summary>
        Public Property GroupIndex As Integer = -1
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions()
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)
        Private Sub Changed()
            View?.LayoutChanged()
        End Sub
        Public Property FieldName As String
            Get
                Return _field
            End Get
            Set(value As String)
                _field = If(value, "") : Changed()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return If(_caption, _field)
            End Get
            Set(value As String)
                _caption = value : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value : _visible = value >= 0 : Changed()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed()
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : Changed()
            End Set
        End Property
        Public Property UnboundType As UnboundColumnType
            Get
                Return _unbound
            End Get
            Set(value As UnboundColumnType)
                _unbound = value : Changed()
            End Set
        End Property
        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return _filter
            End Get
            Set(value As ColumnFilterInfo)
                _filter = If(value, New ColumnFilterInfo()) : View?.RefreshData()
            End Set
        End Property
        ' Set by the grid when the user sizes or moves the column (no relayout).
        Friend Sub SetLayout(width As Integer, index As Integer)
            _width = width : _index = index
        End Sub
        ' The text shown in a cell: DisplayFormat first, then the column's editor.
        Friend Function DisplayText(value As Object) As String
            If DisplayFormat.FormatType <> FormatType.None AndAlso DisplayFormat.FormatString <> "" Then
                If DisplayFormat.FormatType = FormatType.Numeric AndAlso TypeOf value Is String AndAlso IsNumeric(value) Then value = CDec(value)
                Return DisplayFormat.GetDisplayText(value)
            End If
            If _edit IsNot Nothing Then Return _edit.GetDisplayText(value)
            Return Nothing
        End Function
    End Class
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class
    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class
    Public Class GridColumnImageOptions
        Public Property Image As Image
        Public Property Alignment As StringAlignment
    End Class
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView
        Friend Sub New(view As ColumnView)
            _view = view
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Sub AddRange(columns As IEnumerable(Of GridColumn))
            For Each c In columns
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view : MyBase.InsertItem(index, item) : _view.LayoutChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing : MyBase.RemoveItem(index) : _view.LayoutChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems() : _view.LayoutChanged()
        End Sub
    End Class
    ' A filter of the form "[field] op 'value'" (op: = <> > < >= <= like) or "Contains([field], 'value')".
    Public Class ColumnFilterInfo
        ''' <summary>
        ''' Only one comparison of this shape is understood, and a filter string that does not match
        ''' keeps every row, because Fits gives True. DevExpress criteria also combine conditions
        ''' with And, Or and Not and offer many more operators and functions. For example, "[Qty]
        ''' &gt; '5' And [Qty] &lt; '9'" fails the pattern here and filters nothing.
        ''' </summary>
        Private Shared ReadOnly Pattern As New Regex("^\s*(\[(?<f>[^\]]+)\]\s*(?<op><>|>=|<=|=|>|<|like)|(?<op>contains)\(\[(?<f>[^\]]+)\],)\s*'(?<v>(?:[^']|'')*)'\)?\s*$", RegexOptions.IgnoreCase)
        Public ReadOnly Property FilterString As String
        Public Sub New()
            Me.New("")
        End Sub
        Public Sub New(filterString As String)
            Me.FilterString = If(filterString, "")
        End Sub
        Friend Function Fits(view As ColumnView, row As Object) As Boolean
            Dim m = Pattern.Match(FilterString)
            If Not m.Success Then Return True
            Dim v = view.ValueOf(row, m.Groups("f").Value), s = m.Groups("v").Value.Replace("''", "'")
            Dim op = m.Groups("op").Value.ToLowerInvariant()
            If op = "like" Then Return Convert.ToString(v) Like s.Replace("%", "*").Replace("_", "?")
            If op = "contains" Then Return Convert.ToString(v).IndexOf(s, StringComparison.OrdinalIgnoreCase) >= 0
            Dim c As Integer, d As Decimal, t As Date
            If v Is Nothing OrElse IsDBNull(v) Then
                Return op = "<>"
            ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String AndAlso Decimal.TryParse(s, d) Then
                c = CDec(v).CompareTo(d)
            ElseIf TypeOf v Is Date AndAlso Date.TryParse(s, t) Then
                c = CDate(v).CompareTo(t)
            Else
                c = String.Compare(Convert.ToString(v), s, StringComparison.OrdinalIgnoreCase)
            End If
            Select Case op
                Case "=" : Return c = 0
                Case "<>" : Return c <> 0
                Case ">" : Return c > 0
                Case "<" : Return c < 0
                Case ">=" : Return c >= 0
                Case Else : Return c <= 0
            End Select
        End Function
    End Class
    Public Enum AutoFilterCondition
        [Default]
        [Like]
        [Equals]
        Contains
    End Enum
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property GridControl As GridControl
        Friend MustOverride ReadOnly Property Display As Control
        Friend MustOverride Sub SetDataSource(src As Object)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Rows and columns of a view. A row handle is the index of the row among the rows shown (after filter and sort).
    Public MustInherit Class ColumnView
        Inherits BaseView
        Private _source As Object, _linq As LinqInstantFeedbackSource, _list As IList = New ArrayList()
        Private _rows As New List(Of Object), _focus As Integer = XtraGrid.GridControl.InvalidRowHandle, _dirty, _refreshQueued As Boolean, _update As Integer
        Friend FindText As String = ""
        Private _filter As String = ""
        Public Property ActiveFilterString As String
            Get
                Return _filter
            End Get
            Set(value As String)
                _filter = If(value, "") : RefreshData()
            End Set
        End Property
        Public Event AsyncCompleted As EventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event CustomRowFilter As RowFilterEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Friend Event DataLoaded As EventHandler
        Public ReadOnly Property Columns As New GridColumnCollection(Me)
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection(Me)

        Friend ReadOnly Property List As IList
            Get
                Return _list
            End Get
        End Property
        ' Binds a DataTable, DataView, DataSet, list or LinqInstantFeedbackSource (which loads, then raises AsyncCompleted).
        Friend Overrides Sub SetDataSource(src As Object)
            If _linq IsNot Nothing Then RemoveHandler _linq.Loaded, AddressOf LinqLoaded
            _source = src : _linq = TryCast(src, LinqInstantFeedbackSource)
            If _linq Is Nothing Then
                SetList(ListOf(src))
            Else
                AddHandler _linq.Loaded, AddressOf LinqLoaded
                SetList(New ArrayList())
                _linq.Refresh()
            End If
        End Sub
        Private Shared Function ListOf(src As Object) As IList
            If TypeOf src Is DataSet Then src = If(CType(src, DataSet).Tables.Count > 0, CType(src, DataSet).Tables(0), Nothing)
            If TypeOf src Is IListSource Then Return CType(src, IListSource).GetList()
            If TypeOf src Is IList Then Return CType(src, IList)
            If TypeOf src Is IEnumerable Then Return New ArrayList(CType(src, IEnumerable).Cast(Of Object)().ToList())
            Return New ArrayList()
        End Function
        Private Sub LinqLoaded(sender As Object, e As EventArgs)
            If sender IsNot _source Then Return
            Dim key = _linq.KeyExpression, old = If(key <> "", GetFocusedRowCellValue(key), Nothing)
            SetList(_linq.Rows)
            Dim i = If(old Is Nothing, -1, _rows.FindIndex(Function(r) Object.Equals(ValueOf(r, key), old)))
            If i >= 0 Then FocusedRowHandle = i
            RaiseEvent AsyncCompleted(Me, EventArgs.Empty)
        End Sub
        Private Sub SetList(l As IList)
            If TypeOf _list Is IBindingList Then RemoveHandler CType(_list, IBindingList).ListChanged, AddressOf ListChanged
            _list = If(l, New ArrayList())
            If TypeOf _list Is IBindingList Then AddHandler CType(_list, IBindingList).ListChanged, AddressOf ListChanged
            If Columns.Count = 0 Then PopulateColumns()
            _focus = XtraGrid.GridControl.InvalidRowHandle
            RefreshData()
            LayoutChanged()
            RaiseEvent DataLoaded(Me, EventArgs.Empty)
        End Sub
        ' Changes of the bound table are applied on the next tick (or at once when rows are read before).
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then Display.Invalidate(True) : Return
            _dirty = True
            If _refreshQueued Then Return
            _refreshQueued = True
            Later.Run(Sub()
                          _refreshQueued = False
                          EnsureRows()
                      End Sub)
        End Sub
        Friend Sub EnsureRows()
            If _dirty Then RefreshData()
        End Sub
        Friend ReadOnly Property Rows As List(Of Object)
            Get
                EnsureRows()
                Return _rows
            End Get
        End Property

        Public Sub PopulateColumns()
            PopulateColumns(ListBindingHelper.GetListItemProperties(_list).Cast(Of PropertyDescriptor)().
                Where(Function(p) p.PropertyType Is GetType(Byte()) OrElse Not GetType(IList).IsAssignableFrom(p.PropertyType)).Select(Function(p) p.Name))
        End Sub
        Public Sub PopulateColumns(table As DataTable)
            PopulateColumns(table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        End Sub
        Private Sub PopulateColumns(fields As IEnumerable(Of String))
            BeginUpdate()
            Columns.Clear()
            For Each f In fields
                Columns.Add(New GridColumn() With {.FieldName = f, .Name = "col" & f, .VisibleIndex = Columns.Count})
            Next
            EndUpdate()
        End Sub
        Public Sub BeginUpdate()
            _update += 1
        End Sub
        Public Sub EndUpdate()
            _update = Math.Max(0, _update - 1)
            If _update = 0 Then LayoutChanged()
        End Sub
        Friend Sub LayoutChanged()
            If _update = 0 Then OnLayoutChanged()
        End Sub
        Friend MustOverride Sub OnLayoutChanged()
        Friend MustOverride Sub OnRowsChanged()

        ' Filters (column filters, find text, CustomRowFilter) and sorts the rows again.
        Public Sub RefreshData()
            _dirty = False
            Dim all = _list.Cast(Of Object)().ToList(), keep As New List(Of Object)
            _rows = all
            Dim filters = Columns.Where(Function(c) c.FilterInfo.FilterString <> "").ToList()
            Dim shown = Columns.Where(Function(c) c.Visible).ToList()
            For i = 0 To all.Count - 1
                Dim r = all(i)
                Dim vis = filters.All(Function(c) c.FilterInfo.Fits(Me, r)) AndAlso New ColumnFilterInfo(_filter).Fits(Me, r)
                If vis AndAlso FindText <> "" Then vis = shown.Any(Function(c) CellText(r, c).IndexOf(FindText, StringComparison.OrdinalIgnoreCase) >= 0)
                Dim e As New RowFilterEventArgs(i, vis)
                RaiseEvent CustomRowFilter(Me, e)
                If If(e.Handled, e.Visible, vis) Then keep.Add(r)
            Next
            Dim sorted As IOrderedEnumerable(Of Object) = Nothing, cmp = Comparer(Of Object).Create(AddressOf CompareValues)
            For Each s In SortInfo.Where(Function(x) x.SortOrder <> ColumnSortOrder.None)
                Dim f = s.Column.FieldName, desc = s.SortOrder = ColumnSortOrder.Descending
                Dim key As Func(Of Object, Object) = Function(r) ValueOf(r, f)
                If sorted Is Nothing Then
                    sorted = If(desc, keep.OrderByDescending(key, cmp), keep.OrderBy(key, cmp))
                Else
                    sorted = If(desc, sorted.ThenByDescending(key, cmp), sorted.ThenBy(key, cmp))
                End If
            Next
            _rows = If(sorted Is Nothing, keep, sorted.ToList())
            _focus = If(_rows.Count = 0, XtraGrid.GridControl.InvalidRowHandle, Math.Min(Math.Max(_focus, 0), _rows.Count - 1))
            OnRowsChanged()
        End Sub
        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim na = a Is Nothing OrElse IsDBNull(a), nb = b Is Nothing OrElse IsDBNull(b)
            If na OrElse nb Then Return If(na, 0, 1) - If(nb, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String Then Return CDec(a).CompareTo(CDec(b))
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
        End Function
        Friend Function CellText(row As Object, c As GridColumn) As String
            Dim v = ValueOf(row, c.FieldName)
            Return If(c.DisplayText(v), If(IsDBNull(v), "", Convert.ToString(v)))
        End Function

        ' The value of a field of a row object: a DataRowView column, a property, or an unbound column's CustomUnboundColumnData.
        Friend Function ValueOf(row As Object, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim c = Columns.ColumnByFieldName(field)
            If c IsNot Nothing AndAlso c.UnboundType <> UnboundColumnType.Bound Then
                Dim e As New CustomColumnDataEventArgs(c, row, Nothing, True, _list)
                RaiseEvent CustomUnboundColumnData(Me, e)
                Return e.Value
            End If
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.RowState <> DataRowState.Deleted AndAlso drv.Row.Table.Columns.Contains(field), drv(field), Nothing)
            Return TypeDescriptor.GetProperties(row).Find(field, True)?.GetValue(row)
        End Function
        Friend Sub SetValue(row As Object, field As String, value As Object)
            If row Is Nothing Then Return
            Dim c = Columns.ColumnByFieldName(field), drv = TryCast(row, DataRowView)
            If c IsNot Nothing AndAlso c.UnboundType <> UnboundColumnType.Bound Then
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(c, row, value, False, _list))
            ElseIf drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(field) Then drv.Row(field) = If(value Is Nothing OrElse (TypeOf value Is String AndAlso value = "" AndAlso drv.Row.Table.Columns(field).DataType IsNot GetType(String)), DBNull.Value, value)
            Else
                Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
                If p IsNot Nothing AndAlso Not p.IsReadOnly Then p.SetValue(row, If(value Is Nothing OrElse IsDBNull(value), Nothing, Convert.ChangeType(value, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))))
            End If
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property
        ''' <summary>
        ''' Always equal to RowCount here, since no group rows exist. In DevExpress, RowCount also
        ''' counts group rows and DataRowCount counts only data rows.
        ''' </summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property
        Public Property FocusedRowHandle As Integer
            Get
                EnsureRows()
                Return _focus
            End Get
            Set(value As Integer)
                Dim n = Rows.Count
                value = If(value < 0 OrElse n = 0, XtraGrid.GridControl.InvalidRowHandle, Math.Min(value, n - 1))
                If value = _focus Then Return
                _focus = value
                OnFocusedRowChanged()
            End Set
        End Property
        Friend Overridable Sub OnFocusedRowChanged()
        End Sub
        Public Function GetRow(rowHandle As Integer) As Object
            Dim r = Rows
            Return If(rowHandle >= 0 AndAlso rowHandle < r.Count, r(rowHandle), Nothing)
        End Function
        ' The row as last filtered, without applying pending changes (for painting).
        Friend Function ShownRow(rowHandle As Integer) As Object
            Return If(rowHandle >= 0 AndAlso rowHandle < _rows.Count, _rows(rowHandle), Nothing)
        End Function
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function
        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return ValueOf(GetRow(rowHandle), fieldName)
        End Function
        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Return ValueOf(_list(listSourceRowIndex), fieldName)
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            SetValue(row, fieldName, value)
            Display.Invalidate(True)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, Columns.ColumnByFieldName(fieldName), value))
        End Sub
        Public Sub DeleteRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            If TypeOf row Is DataRowView Then CType(row, DataRowView).Delete() Else If Not _list.IsFixedSize Then _list.Remove(row)
            RefreshData()
        End Sub
        Public Sub ClearColumnsFilter()
            For Each c In Columns
                c.FilterInfo = Nothing
            Next
            RefreshData()
        End Sub
        Friend Function RaiseShowingEditor() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function
        Friend Sub RaiseCellValueChanged(rowHandle As Integer, c As GridColumn, value As Object)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, c, value))
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
        Public Sub New(column As GridColumn, order As ColumnSortOrder)
            Me.Column = column : SortOrder = order
        End Sub
    End Class
    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Private ReadOnly _view As ColumnView
        Friend Sub New(view As ColumnView)
            _view = view
        End Sub
        Public Overloads Sub Add(column As GridColumn, order As ColumnSortOrder)
            If column IsNot Nothing Then Add(New GridColumnSortInfo(column, order))
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item) : _view.RefreshData()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : _view.RefreshData()
        End Sub
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Private ReadOnly _list As IList
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Row As Object
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
        Public Property Value As Object
        Friend Sub New(column As GridColumn, row As Object, value As Object, isGet As Boolean, list As IList)
            Me.Column = column : Me.Row = row : Me.Value = value : IsGetData = isGet : IsSetData = Not isGet : _list = list
        End Sub
        Public ReadOnly Property ListSourceRowIndex As Integer
            Get
                Return _list.IndexOf(Row)
            End Get
        End Property
    End Class
    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)
    Public Class RowFilterEventArgs
        Inherits EventArgs
        Public ReadOnly Property ListSourceRow As Integer
        Public Property Visible As Boolean
        Public Property Handled As Boolean
        Public Sub New(listSourceRow As Integer, visible As Boolean)
            Me.ListSourceRow = listSourceRow : Me.Visible = visible
        End Sub
    End Class
    Public Delegate Sub RowFilterEventHandler(sender As Object, e As RowFilterEventArgs)
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    ' A table of the rows on a DataGridView in virtual mode, a find box, a summary footer and a pane for the details of an expanded row.
    Public Class GridView
        Inherits ColumnView
        Private ReadOnly _grid As New DataGridView() With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AutoGenerateColumns = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersWidth = 24,
            .BackgroundColor = SystemColors.Window, .AllowUserToOrderColumns = True}
        Private ReadOnly _panel As New Panel(), _find As New TextBox() With {.Dock = DockStyle.Top, .Visible = False}
        Private ReadOnly _footer As New Label() With {.Dock = DockStyle.Bottom, .Height = 18, .Visible = False, .BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly _split As New Splitter() With {.Dock = DockStyle.Bottom, .Visible = False}
        Private ReadOnly _detail As New TabControl() With {.Dock = DockStyle.Bottom, .Visible = False, .Height = 220}
        Private ReadOnly _details As New Dictionary(Of Integer, BaseView), _detailViews As New Dictionary(Of String, GridView)
        Private _expanded As Integer = XtraGrid.GridControl.InvalidRowHandle, _expandedRow As Object, _layoutQueued, _building, _syncing As Boolean
        Friend AlwaysShowFind As Boolean
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property DetailHeight As Integer = 350
        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsFind As New GridOptionsFind()
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        ''' <summary>
        ''' Stored but never read, since GridView makes no group rows. DevExpress shows these
        ''' summaries in group rows and in group footers.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event MasterRowGetRelationCount As MasterRowGetRelationCountEventHandler
        Public Event MasterRowGetRelationName As MasterRowGetRelationNameEventHandler
        Public Event MasterRowGetChildList As MasterRowGetChildListEventHandler
        Public Event MasterRowExpanded As CustomMasterRowEventHandler
        Friend Event RowActivated As EventHandler

        Public Sub New()
            _panel.Controls.AddRange(New Control() {_grid, _footer, _split, _detail, _find})
            AddHandler _find.TextChanged, Sub()
                                              FindText = _find.Text.Trim()
                                              RefreshData()
                                          End Sub
            AddHandler _grid.CellValueNeeded, AddressOf CellValueNeeded
            AddHandler _grid.CellValuePushed, Sub(s, e) SetRowCellValue(e.RowIndex, ColumnAt(e.ColumnIndex).FieldName, e.Value)
            AddHandler _grid.CellFormatting, AddressOf CellFormatting
            AddHandler _grid.CellBeginEdit, AddressOf CellBeginEdit
            AddHandler _grid.CellEndEdit, Sub(s, e) ColumnAt(e.ColumnIndex).ColumnEdit?.RaiseLeave(ColumnAt(e.ColumnIndex).ColumnEdit)
            AddHandler _grid.CellContentClick, AddressOf CellContentClick
            AddHandler _grid.CellPainting, AddressOf CellPainting
            AddHandler _grid.CurrentCellDirtyStateChanged, Sub() If TypeOf _grid.CurrentCell Is DataGridViewCheckBoxCell Then _grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.CurrentCellChanged, Sub() If Not _syncing AndAlso _grid.CurrentCell IsNot Nothing Then FocusedRowHandle = _grid.CurrentCell.RowIndex
            AddHandler _grid.CellMouseDown, Sub(s, e) If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then FocusedRowHandle = e.RowIndex
            AddHandler _grid.MouseUp, AddressOf GridMouseUp
            AddHandler _grid.CellClick, Sub(s, e)
                                            If e.RowIndex < 0 Then Return
                                            FocusedRowHandle = e.RowIndex
                                            RaiseEvent RowActivated(Me, EventArgs.Empty)
                                        End Sub
            AddHandler _grid.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter AndAlso FocusedRowHandle >= 0 AndAlso RowActivatedEvent IsNot Nothing Then RaiseEvent RowActivated(Me, EventArgs.Empty) : e.Handled = True
            AddHandler _grid.RowHeaderMouseClick, Sub(s, e) ToggleDetail(e.RowIndex)
            AddHandler _grid.RowPostPaint, AddressOf RowPostPaint
            AddHandler _grid.ColumnHeaderMouseClick, AddressOf HeaderClick
            AddHandler _grid.ColumnWidthChanged, Sub(s, e) ColumnMoved()
            AddHandler _grid.ColumnDisplayIndexChanged, Sub(s, e) ColumnMoved()
        End Sub
        Public Sub New(grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub
        Friend Overrides ReadOnly Property Display As Control
            Get
                Return _panel
            End Get
        End Property
        Friend Sub ResetFind()
            _find.Text = ""
        End Sub
        Private Function ColumnAt(index As Integer) As GridColumn
            Return CType(_grid.Columns(index).Tag, GridColumn)
        End Function

        ' Column changes are shown on the next tick, so a run of changes rebuilds the table once.
        Friend Overrides Sub OnLayoutChanged()
            If _layoutQueued Then Return
            _layoutQueued = True
            Later.Run(AddressOf BuildLayout)
        End Sub
        Private Sub BuildLayout()
            _layoutQueued = False
            If _panel.IsDisposed Then Return
            EnsureRows()
            _building = True
            _grid.Columns.Clear()
            Dim cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
            ' Without a CheckBoxSelectorField, no checkbox column appears at all. With one, the
            ' column only shows and edits that Boolean field. DevExpress adds its own selector
            ' column in CheckBoxRowSelect mode, which selects rows.
            If OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect AndAlso OptionsSelection.CheckBoxSelectorField <> "" Then
                cols.Insert(0, New GridColumn() With {.FieldName = OptionsSelection.CheckBoxSelectorField, .Caption = "", .Width = 30})
            End If
            For Each c In cols
                _grid.Columns.Add(MakeColumn(c))
            Next
            _grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            _grid.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            _grid.MultiSelect = OptionsSelection.MultiSelect
            ' ShowAutoFilterRow only shows the find box here. DevExpress instead shows a row of
            ' filter editors, one under each column header. OptionsFind.ShowClearButton and
            ' ShowFindButton are never read, and typing filters at once on each change of text.
            _find.Visible = AlwaysShowFind OrElse OptionsView.ShowAutoFilterRow OrElse OptionsFind.AlwaysVisible
            _building = False
            OnRowsChanged()
        End Sub
        Private Function MakeColumn(c As GridColumn) As DataGridViewColumn
            Dim ri = c.ColumnEdit, t = FieldType(c), dc As DataGridViewColumn
            If ri IsNot Nothing AndAlso ri.GetType() Is GetType(RepositoryItemButtonEdit) Then
                Dim b = CType(ri, RepositoryItemButtonEdit).Buttons.FirstOrDefault()
                dc = New DataGridViewButtonColumn() With {.Text = If(b?.ImageOptions?.Image IsNot Nothing, "", If(b?.Caption <> "", b.Caption, c.Caption)), .UseColumnTextForButtonValue = True}
            ElseIf TypeOf ri Is RepositoryItemCheckEdit OrElse t Is GetType(Boolean) Then
                dc = New DataGridViewCheckBoxColumn()
            ElseIf TypeOf ri Is RepositoryItemPictureEdit OrElse t Is GetType(Byte()) Then
                dc = New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
            Else
                dc = New DataGridViewTextBoxColumn() With {.ValueType = t}
            End If
            dc.Tag = c : dc.Name = c.Name : dc.HeaderText = c.Caption : dc.MinimumWidth = Math.Max(2, c.MinWidth)
            dc.Width = Math.Max(dc.MinimumWidth, If(c.MaxWidth > 0, Math.Min(c.Width, c.MaxWidth), c.Width))
            dc.SortMode = DataGridViewColumnSortMode.Programmatic
            Dim s = SortInfo.FirstOrDefault(Function(x) x.Column Is c)
            If s IsNot Nothing Then dc.HeaderCell.SortGlyphDirection = If(s.SortOrder = ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.Ascending)
            Return dc
        End Function
        Private Function FieldType(c As GridColumn) As Type
            Select Case c.UnboundType
                Case UnboundColumnType.Bound
                Case UnboundColumnType.Integer : Return GetType(Integer)
                Case UnboundColumnType.Decimal : Return GetType(Decimal)
                Case UnboundColumnType.DateTime : Return GetType(Date)
                Case UnboundColumnType.Boolean : Return GetType(Boolean)
                Case UnboundColumnType.String : Return GetType(String)
                Case Else : Return GetType(Object)
            End Select
            Dim p = ListBindingHelper.GetListItemProperties(List).Find(c.FieldName, True)
            Return If(p Is Nothing, GetType(Object), If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
        End Function

        Friend Overrides Sub OnRowsChanged()
            If _building OrElse _layoutQueued Then Return
            If _grid.Columns.Count = 0 AndAlso Columns.Any(Function(c) c.Visible) Then OnLayoutChanged() : Return
            _syncing = True
            If _grid.RowCount <> Rows.Count Then _grid.RowCount = If(_grid.Columns.Count = 0, 0, Rows.Count)
            _syncing = False
            If _expandedRow IsNot Nothing Then _expanded = Rows.IndexOf(_expandedRow)
            If _expandedRow IsNot Nothing AndAlso _expanded < 0 Then CloseDetail()
            OnFocusedRowChanged()
            _grid.Invalidate()
            Dim items = Columns.SelectMany(Function(c) c.Summary.Select(Function(s) Tuple.Create(c, s))).ToList()
            _footer.Visible = OptionsView.ShowFooter AndAlso items.Count > 0
            _footer.Text = String.Join("    ", items.Select(Function(x) x.Item1.Caption & ": " & x.Item2.Text(Rows.Select(Function(r) ValueOf(r, If(x.Item2.FieldName <> "", x.Item2.FieldName, x.Item1.FieldName))))))
        End Sub
        Friend Overrides Sub OnFocusedRowChanged()
            Dim h = FocusedRowHandle
            If _grid.Columns.Count = 0 OrElse h < 0 OrElse h >= _grid.RowCount Then Return
            If _grid.CurrentCell IsNot Nothing AndAlso _grid.CurrentCell.RowIndex = h Then Return
            Dim col = _grid.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(x) x.Visible)
            If col Is Nothing Then Return
            _syncing = True
            Try
                _grid.CurrentCell = _grid(col.Index, h)
            Catch ex As InvalidOperationException
            End Try
            _syncing = False
        End Sub

        Private Sub CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim v = ValueOf(ShownRow(e.RowIndex), ColumnAt(e.ColumnIndex).FieldName)
            If TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then v = RepositoryItemPictureEdit.GetImage(v)
            If TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso Not TypeOf v Is Boolean Then v = False
            e.Value = v
        End Sub
        Private Sub CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then Return
            Dim t = ColumnAt(e.ColumnIndex).DisplayText(e.Value)
            If t IsNot Nothing Then e.Value = t : e.FormattingApplied = True
        End Sub
        Private Sub CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            FocusedRowHandle = e.RowIndex
            e.Cancel = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly OrElse Not RaiseShowingEditor()
            If e.Cancel OrElse Not TypeOf c.ColumnEdit Is RepositoryItemSearchLookUpEdit Then Return
            ' A lookup cell is edited by a lookup editor laid over the cell.
            e.Cancel = True
            Dim ed = DevExpress.XtraEditors.SearchLookUpEdit.InPlace(CType(c.ColumnEdit, RepositoryItemSearchLookUpEdit))
            Dim h = e.RowIndex
            ed.Bounds = _grid.GetCellDisplayRectangle(e.ColumnIndex, h, False)
            ed.EditValue = GetRowCellValue(h, c.FieldName)
            _grid.Controls.Add(ed)
            AddHandler ed.EditValueChanged, Sub() SetRowCellValue(h, c.FieldName, ed.EditValue)
            AddHandler ed.Leave, Sub() ed.Dispose()
            ed.Focus()
            ed.ShowPopup()
        End Sub
        ' A button cell focuses its row, then raises the Click of its RepositoryItemButtonEdit.
        Private Sub CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim c = ColumnAt(e.ColumnIndex)
            FocusedRowHandle = e.RowIndex
            If c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly Then c.ColumnEdit.RaiseClick(c.ColumnEdit)
        End Sub
        Private Sub CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim img = CType(ColumnAt(e.ColumnIndex).ColumnEdit, RepositoryItemButtonEdit).Buttons.FirstOrDefault()?.ImageOptions?.Image
            If img Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim sz = Math.Min(img.Height, e.CellBounds.Height - 4)
            e.Graphics.DrawImage(img, New Rectangle(e.CellBounds.X + (e.CellBounds.Width - sz) \ 2, e.CellBounds.Y + (e.CellBounds.Height - sz) \ 2, sz, sz))
            e.Handled = True
        End Sub
        Private Sub GridMouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim hit = _grid.HitTest(e.X, e.Y)
            Dim info As New GridHitInfo() With {.InRow = hit.RowIndex >= 0, .RowHandle = If(hit.RowIndex >= 0, hit.RowIndex, XtraGrid.GridControl.InvalidRowHandle),
                .Column = If(hit.ColumnIndex >= 0, ColumnAt(hit.ColumnIndex), Nothing)}
            ' Allow is never read after the event, because the stub shows no menu of its own. In
            ' DevExpress, setting Allow to False stops the built-in column or row menu.
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(info, e.Location))
        End Sub
        Private Sub HeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse Not OptionsCustomization.AllowSort Then Return
            Dim c = ColumnAt(e.ColumnIndex)
            Dim s = SortInfo.FirstOrDefault(Function(x) x.Column Is c)
            Dim order = If(s IsNot Nothing AndAlso s.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            ' Each left click replaces all sorting with this one column, toggling Ascending and
            ' Descending. Shift and Ctrl are not checked, so there is no click to add a second
            ' sort column or to clear sorting, as DevExpress offers.
            SortInfo.Clear()
            SortInfo.Add(c, order)
            OnLayoutChanged()
        End Sub
        Private Sub ColumnMoved()
            If _building Then Return
            For Each dc As DataGridViewColumn In _grid.Columns
                If Columns.Contains(ColumnAt(dc.Index)) Then ColumnAt(dc.Index).SetLayout(dc.Width, dc.DisplayIndex)
            Next
        End Sub

        ' Master-detail: the row header of a row with details toggles a pane of its detail views under the table.
        Private ReadOnly Property HasDetails As Boolean
            Get
                Return MasterRowGetRelationCountEvent IsNot Nothing OrElse (TypeOf List Is DataView AndAlso CType(List, DataView).Table.ChildRelations.Count > 0)
            End Get
        End Property
        Private Sub RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If Not HasDetails Then Return
            Dim r As New Rectangle(e.RowBounds.X + 6, e.RowBounds.Y + (e.RowBounds.Height - 9) \ 2, 9, 9)
            e.Graphics.DrawRectangle(Pens.Gray, r)
            e.Graphics.DrawLine(Pens.Black, r.X + 2, r.Y + 4, r.Right - 2, r.Y + 4)
            If e.RowIndex <> _expanded Then e.Graphics.DrawLine(Pens.Black, r.X + 4, r.Y + 2, r.X + 4, r.Bottom - 2)
        End Sub
        Private Sub ToggleDetail(h As Integer)
            If h = _expanded OrElse Not HasDetails Then CloseDetail() : Return
            Dim drv = TryCast(GetRow(h), DataRowView)
            Dim rels = If(drv Is Nothing, New List(Of DataRelation), drv.Row.Table.ChildRelations.Cast(Of DataRelation)().ToList())
            Dim ce As New MasterRowGetRelationCountEventArgs(h) With {.RelationCount = rels.Count}
            RaiseEvent MasterRowGetRelationCount(Me, ce)
            If ce.RelationCount <= 0 Then Return
            CloseDetail()
            FocusedRowHandle = h
            _expanded = h : _expandedRow = GetRow(h)
            For i = 0 To ce.RelationCount - 1
                Dim ne As New MasterRowGetRelationNameEventArgs(h, i) With {.RelationName = If(i < rels.Count, rels(i).RelationName, "")}
                RaiseEvent MasterRowGetRelationName(Me, ne)
                Dim le As New MasterRowGetChildListEventArgs(h, i) With {.ChildList = If(i < rels.Count, drv.CreateChildView(rels(i)), Nothing)}
                RaiseEvent MasterRowGetChildList(Me, le)
                Dim v = DetailViewFor(ne.RelationName)
                v.SetDataSource(le.ChildList)
                Dim page As New TabPage(ne.RelationName)
                v.Display.Dock = DockStyle.Fill
                page.Controls.Add(v.Display)
                _detail.TabPages.Add(page)
                _details(i) = v
            Next
            _detail.Height = Math.Max(120, Math.Min(_panel.Height \ 2, DetailHeight))
            ' DevExpress shows detail views inline, under their master row. Here they appear in
            ' one tab pane docked under the whole table, one tab per relation. Because CloseDetail
            ' runs first, only one master row is ever open, whatever
            ' OptionsDetail.AllowOnlyOneMasterRowExpanded holds.
            _detail.Visible = True : _split.Visible = True
            _grid.InvalidateRow(h)
            For i = 0 To ce.RelationCount - 1
                RaiseEvent MasterRowExpanded(Me, New CustomMasterRowEventArgs(h, i))
            Next
        End Sub
        ' The LevelTree view named after the relation, else a plain view made for it.
        Private Function DetailViewFor(relationName As String) As BaseView
            Dim v = GridControl?.LevelTree.Find(relationName)?.LevelTemplate
            If v IsNot Nothing AndAlso v IsNot Me Then Return v
            If Not _detailViews.ContainsKey(relationName) Then _detailViews(relationName) = New GridView()
            Return _detailViews(relationName)
        End Function
        Private Sub CloseDetail()
            Dim h = _expanded
            _expanded = XtraGrid.GridControl.InvalidRowHandle : _expandedRow = Nothing
            _details.Clear()
            For Each p As TabPage In _detail.TabPages
                p.Controls.Clear()
            Next
            _detail.TabPages.Clear()
            _detail.Visible = False : _split.Visible = False
            If h >= 0 AndAlso h < _grid.RowCount Then _grid.InvalidateRow(h)
        End Sub
        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            Return If(rowHandle = _expanded AndAlso _details.ContainsKey(relationIndex), _details(relationIndex), Nothing)
        End Function

        Public Sub BestFitColumns()
            If _layoutQueued Then BuildLayout()
            If Not OptionsView.ColumnAutoWidth Then _grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            ColumnMoved()
        End Sub
        ' Column order, width and visibility under HKEY_CURRENT_USER\path.
        Public Sub SaveLayoutToRegistry(path As String)
            If _layoutQueued Then BuildLayout()
            ' Only VisibleIndex, Width and Visible of each column are kept, as
            ' "index;width;visible" under the column's Name, else its FieldName. DevExpress
            ' layouts also hold sorting, filtering, grouping and view options, and none of these
            ' are saved or restored here.
            Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(path)
                For Each c In Columns
                    k.SetValue(If(c.Name <> "", c.Name, c.FieldName), String.Join(";", c.VisibleIndex, c.Width, c.Visible))
                Next
            End Using
        End Sub
        Public Sub RestoreLayoutFromRegistry(path As String)
            Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path)
                If k Is Nothing Then Return
                BeginUpdate()
                For Each c In Columns
                    ' A missing value or one without exactly three parts leaves that column as it
                    ' is. A part that does not convert makes CInt or CBool throw.
                    Dim p = Convert.ToString(k.GetValue(If(c.Name <> "", c.Name, c.FieldName), "")).Split(";"c)
                    If p.Length <> 3 Then Continue For
                    c.VisibleIndex = CInt(p(0)) : c.Width = CInt(p(1)) : c.Visible = CBool(p(2))
                Next
                EndUpdate()
            End Using
        End Sub
    End Class

    Public Class GridOptionsView
        Public Property ShowAutoFilterRow As Boolean
        ''' <summary>
        ''' Never read; there is no group panel.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' Never read; rows keep the DataGridView's fixed row height instead of growing to fit
        ''' their text.
        ''' </summary>
        Public Property RowAutoHeight As Boolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        ''' <summary>
        ''' Never read; the DataGridView row headers, which also carry the detail toggle, are always
        ''' shown, unlike DevExpress, where False hides the indicator column.
        ''' </summary>
        Public Property ShowIndicator As Boolean = True
    End Class
    Public Class GridOptionsSelection
        Public Property EnableAppearanceHotTrackedRow As DefaultBoolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property CheckBoxSelectorField As String = ""
        Public Property ShowCheckBoxSelectorInColumnHeader As DefaultBoolean
        Public Property ShowCheckBoxSelectorInGroupRow As DefaultBoolean
        Public Property ShowCheckBoxSelectorInPrintExport As DefaultBoolean
    End Class
    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowConditionalFormattingItem As Boolean
        Public Property ShowGroupSummaryEditorItem As Boolean
        Public Property ShowGroupSortSummaryItems As Boolean = True
    End Class
    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowColumnMoving As Boolean = True
    End Class
    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property ShowClearButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class
    Public Class GridOptionsLayout
        Public Property StoreFormatRules As Boolean
    End Class
    Public Class GridOptionsDetail
        Public Property AllowOnlyOneMasterRowExpanded As Boolean
    End Class

    Public Class GridHitInfo
        Public Property InRow As Boolean
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
    End Class
    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property Point As Point
        Public Property Allow As Boolean = True
        Public Sub New(hitInfo As GridHitInfo, point As Point)
            Me.HitInfo = hitInfo : Me.Point = point
        End Sub
    End Class
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)
    Public Class CustomMasterRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property RelationIndex As Integer
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            Me.RowHandle = rowHandle : Me.RelationIndex = relationIndex
        End Sub
    End Class
    Public Delegate Sub CustomMasterRowEventHandler(sender As Object, e As CustomMasterRowEventArgs)
    Public Class MasterRowGetRelationCountEventArgs
        Inherits CustomMasterRowEventArgs
        Public Property RelationCount As Integer
        Public Sub New(rowHandle As Integer)
            MyBase.New(rowHandle, -1)
        End Sub
    End Class
    Public Delegate Sub MasterRowGetRelationCountEventHandler(sender As Object, e As MasterRowGetRelationCountEventArgs)
    Public Class MasterRowGetRelationNameEventArgs
        Inherits CustomMasterRowEventArgs
        Public Property RelationName As String
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            MyBase.New(rowHandle, relationIndex)
        End Sub
    End Class
    Public Delegate Sub MasterRowGetRelationNameEventHandler(sender As Object, e As MasterRowGetRelationNameEventArgs)
    Public Class MasterRowGetChildListEventArgs
        Inherits CustomMasterRowEventArgs
        Public Property ChildList As IList
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            MyBase.New(rowHandle, relationIndex)
        End Sub
    End Class
    Public Delegate Sub MasterRowGetChildListEventHandler(sender As Object, e As MasterRowGetChildListEventArgs)
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile
    ' One tile per row: the group text, the template's elements (a picture or a text) and the context buttons.
    Public Class TileView
        Inherits ColumnView
        Private ReadOnly _flow As New FlowLayoutPanel() With {.AutoScroll = True, .BackColor = SystemColors.Window}
        Private _queued As Boolean
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles()
        Public ReadOnly Property Appearance As New TileViewAppearances()
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)
        Public ReadOnly Property ContextButtons As New List(Of ContextItem)
        Public Event ContextButtonClick As ContextItemClickEventHandler
        Friend Overrides ReadOnly Property Display As Control
            Get
                Return _flow
            End Get
        End Property
        Friend Overrides Sub OnLayoutChanged()
            OnRowsChanged()
        End Sub
        Friend Overrides Sub OnRowsChanged()
            If _queued Then Return
            _queued = True
            Later.Run(AddressOf BuildTiles)
        End Sub
        Private Sub BuildTiles()
            _queued = False
            If _flow.IsDisposed Then Return
            For Each c As Control In _flow.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            Dim o = OptionsTiles, size = If(o.ItemSize.Width > 0 AndAlso o.ItemSize.Height > 0, o.ItemSize, New Size(200, 150))
            Dim groupCol = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).FirstOrDefault()
            _flow.Padding = o.Padding
            For h = 0 To Rows.Count - 1
                Dim handle = h
                Dim tile As New Panel() With {.Size = size, .Padding = o.ItemPadding, .Margin = New Padding(o.IndentBetweenItems \ 2), .BorderStyle = BorderStyle.FixedSingle}
                For Each el In TileTemplate.Where(Function(x) x.Column IsNot Nothing)
                    Dim v = GetRowCellValue(h, el.Column.FieldName)
                    Dim img = RepositoryItemPictureEdit.GetImage(v)
                    Dim ctl As Control = If(img IsNot Nothing, New PictureBox() With {.Image = img, .SizeMode = PictureBoxSizeMode.Zoom},
                        New Label() With {.Text = CellText(GetRow(h), el.Column), .TextAlign = ContentAlignment.MiddleCenter})
                    ctl.Dock = DockStyle.Fill
                    AddHandler ctl.Click, Sub() FocusedRowHandle = handle
                    tile.Controls.Add(ctl)
                Next
                For Each cb In ContextButtons
                    Dim item = cb, img = TryCast(cb, ContextButton)?.ImageOptionsCollection.ItemNormal.Image
                    Dim b As New Button() With {.Image = img, .Text = If(img Is Nothing, "X", ""), .Size = New Size(28, 28), .Dock = DockStyle.None, .Location = New Point(size.Width - 34, 2)}
                    AddHandler b.Click, Sub()
                                            FocusedRowHandle = handle
                                            RaiseEvent ContextButtonClick(Me, New ContextItemClickEventArgs(item, New TileViewItem(handle)))
                                        End Sub
                    tile.Controls.Add(b) : b.BringToFront()
                Next
                If groupCol IsNot Nothing AndAlso o.ShowGroupText Then
                    tile.Controls.Add(New Label() With {.Text = CellText(GetRow(h), groupCol), .Dock = DockStyle.Top, .Height = 22, .Padding = o.GroupTextPadding,
                        .Font = If(Appearance.GroupText.Options.UseFont AndAlso Appearance.GroupText.Font IsNot Nothing, Appearance.GroupText.Font, _flow.Font)})
                End If
                _flow.Controls.Add(tile)
            Next
        End Sub
    End Class
    Public Class TileViewItem
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Class TileViewItemElement
        Public Property Column As GridColumn
        ''' <summary>
        ''' ImageScaleMode and ImageAlignment are never read. Each element fills the tile, pictures
        ''' always zoom, and text is always centred.
        ''' </summary>
        Public Property ImageScaleMode As DevExpress.XtraEditors.TileItemImageScaleMode
        Public Property ImageAlignment As DevExpress.XtraEditors.TileItemContentAlignment
    End Class
    Public Class TileViewOptionsTiles
        Public Property GroupTextPadding As Padding
        Public Property ShowGroupText As Boolean = True
        Public Property Padding As Padding
        Public Property IndentBetweenItems As Integer = 8
        Public Property ItemPadding As Padding
        ''' <summary>
        ''' Never read; tiles flow and wrap across the FlowLayoutPanel by their ItemSize rather than
        ''' in a set number of rows.
        ''' </summary>
        Public Property RowCount As Integer
        Public Property ItemSize As Size
    End Class
    Public Class TileViewAppearances
        Public ReadOnly Property GroupText As New AppearanceObject()
    End Class
End Namespace
