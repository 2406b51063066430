' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
' TreeList: a DataGridView showing a DataTable as a tree (KeyFieldName/ParentFieldName), indented in its first column.
' GanttControl lists its rows the same way (no chart).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Namespace DevExpress.XtraTreeList
    Public Class TreeListOptionsView
        Friend Changed As Action
        Private _autoWidth As Boolean = True, _showColumns As Boolean = True, _showIndicator As Boolean = True
        Private _showHorzLines As Boolean = True, _showVertLines As Boolean = True
        ''' <summary>
        ''' Only stored here; nothing reads it, so no auto-filter row ever appears, unlike
        ''' DevExpress, which shows a filter row above the nodes when this is True.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
        Public Property AutoWidth As Boolean
            Get
                Return _autoWidth
            End Get
            Set(value As Boolean)
                _autoWidth = value : Changed?.Invoke()
            End Set
        End Property
        Public Property ShowColumns As Boolean
            Get
                Return _showColumns
            End Get
            Set(value As Boolean)
                _showColumns = value : Changed?.Invoke()
            End Set
        End Property
        Public Property ShowIndicator As Boolean
            Get
                Return _showIndicator
            End Get
            Set(value As Boolean)
                _showIndicator = value : Changed?.Invoke()
            End Set
        End Property
        Public Property ShowHorzLines As Boolean
            Get
                Return _showHorzLines
            End Get
            Set(value As Boolean)
                _showHorzLines = value : Changed?.Invoke()
            End Set
        End Property
        Public Property ShowVertLines As Boolean
            Get
                Return _showVertLines
            End Get
            Set(value As Boolean)
                _showVertLines = value : Changed?.Invoke()
            End Set
        End Property
    End Class
    Public Class TreeListOptionsSelection
        ''' <summary>
        ''' Only stored in this stub; no hot-tracked row highlight is drawn, unlike DevExpress,
        ''' which highlights the row under the mouse when this is enabled.
        ''' </summary>
        Public Property EnableAppearanceHotTrackedRow As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class TreeList
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly grid As New DataGridView
        Private _dataSource As Object, _dataMember As String = ""
        Private _keyField As String = "", _parentField As String = ""
        Private roots As New List(Of TreeListNode)
        Private _focused As TreeListNode
        Private initCount As Integer, filling As Boolean
        Public ReadOnly Property Columns As New ObservedCollection(Of TreeListColumn)
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public Property TreeLevelWidth As Integer = 18
        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler
        Public Event CustomDrawColumnHeader As CustomDrawColumnHeaderEventHandler
        ''' <summary>
        ''' Never raised in this stub, since no in-place editor is ever shown.
        ''' </summary>
        Public Event ShownEditor As EventHandler

        Public Sub New()
            grid.Dock = DockStyle.Fill
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grid.MultiSelect = False
            grid.RowHeadersWidth = 24
            grid.BackgroundColor = SystemColors.Window
            Controls.Add(grid)
            Columns.Changed = AddressOf Refill
            OptionsView.Changed = AddressOf ApplyOptions
            AddHandler grid.CurrentCellChanged, Sub() If Not filling Then SetFocused(TryCast(grid.CurrentRow?.Tag, TreeListNode))
            AddHandler grid.CellMouseClick, AddressOf GridCellMouseClick
            AddHandler grid.KeyDown, AddressOf GridKeyDown
            AddHandler grid.CellValueChanged, AddressOf GridCellValueChanged
            AddHandler grid.MouseUp, Sub(s, e) OnMouseUp(New MouseEventArgs(e.Button, e.Clicks, e.X + grid.Left, e.Y + grid.Top, e.Delta))
            AddHandler grid.MouseDown, Sub(s, e) OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, e.X + grid.Left, e.Y + grid.Top, e.Delta))
            AddHandler grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler grid.Click, Sub(s, e) OnClick(e)
            AddHandler grid.KeyDown, Sub(s, e) OnKeyDown(e)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : Rebuild()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "") : Rebuild()
            End Set
        End Property
        Public Property KeyFieldName As String
            Get
                Return _keyField
            End Get
            Set(value As String)
                _keyField = If(value, "") : Rebuild()
            End Set
        End Property
        Public Property ParentFieldName As String
            Get
                Return _parentField
            End Get
            Set(value As String)
                _parentField = If(value, "") : Rebuild()
            End Set
        End Property
        Public ReadOnly Property Nodes As List(Of TreeListNode)
            Get
                Return roots
            End Get
        End Property
        Public Property FocusedNode As TreeListNode
            Get
                Return _focused
            End Get
            Set(value As TreeListNode)
                SelectRow(value)
                SetFocused(value)
            End Set
        End Property
        Public ReadOnly Property FocusedColumn As TreeListColumn
            Get
                If grid.CurrentCell Is Nothing Then Return Nothing
                Return TryCast(grid.Columns(grid.CurrentCell.ColumnIndex).Tag, TreeListColumn)
            End Get
        End Property
        ' No in-place editors are opened, so there is no active editor and no auto-filter node.
        Public ReadOnly Property ActiveEditor As Control
            Get
                Return Nothing
            End Get
        End Property
        ''' <summary>
        ''' Always False here because the stub has no auto-filter row; in DevExpress this is True
        ''' for the node of that filter row.
        ''' </summary>
        Public Function IsAutoFilterNode(node As TreeListNode) As Boolean
            Return False
        End Function
        Public Function GetFocusedDataRow() As DataRow
            Return _focused?.Row
        End Function
        Public Sub ExpandAll()
            For Each n In AllNodes() : n.Expanded = True : Next
            Refill()
        End Sub
        Public Sub CollapseAll()
            For Each n In AllNodes() : n.Expanded = False : Next
            Refill()
        End Sub
        Public Sub BestFitColumns()
            grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub
        Public Sub ForceInitialize()
            Rebuild()
        End Sub
        Public Function CalcHitInfo(pt As Point) As TreeListHitInfo
            Dim h = grid.HitTest(pt.X - grid.Left, pt.Y - grid.Top)
            Dim info As New TreeListHitInfo
            ' Only four hit kinds are told apart, so a click on the [+]/[-] mark comes back as
            ' Cell; DevExpress reports its expand button as a separate hit type.
            Select Case h.Type
                Case DataGridViewHitTestType.Cell
                    info.HitInfoType = ViewInfo.HitInfoType.Cell
                    info.Node = TryCast(grid.Rows(h.RowIndex).Tag, TreeListNode)
                    info.Column = TryCast(grid.Columns(h.ColumnIndex).Tag, TreeListColumn)
                Case DataGridViewHitTestType.RowHeader
                    info.HitInfoType = ViewInfo.HitInfoType.RowIndicator
                    info.Node = TryCast(grid.Rows(h.RowIndex).Tag, TreeListNode)
                Case DataGridViewHitTestType.ColumnHeader
                    info.HitInfoType = ViewInfo.HitInfoType.Column
                    info.Column = TryCast(grid.Columns(h.ColumnIndex).Tag, TreeListColumn)
                Case Else
                    info.HitInfoType = ViewInfo.HitInfoType.None
            End Select
            Return info
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            Rebuild()
        End Sub

        Private Iterator Function AllNodes() As IEnumerable(Of TreeListNode)
            Dim stack As New Stack(Of TreeListNode)(Enumerable.Reverse(roots))
            While stack.Count > 0
                Dim n = stack.Pop()
                Yield n
                For i = n.Nodes.Count - 1 To 0 Step -1 : stack.Push(n.Nodes(i)) : Next
            End While
        End Function
        Private Function SourceTable() As DataTable
            If TypeOf _dataSource Is DataTable Then Return DirectCast(_dataSource, DataTable)
            If TypeOf _dataSource Is DataView Then Return DirectCast(_dataSource, DataView).Table
            Dim ds = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then Return If(_dataMember <> "" AndAlso ds.Tables.Contains(_dataMember), ds.Tables(_dataMember), ds.Tables(0))
            Return Nothing
        End Function
        Private Function SourceRows() As IEnumerable(Of DataRow)
            If TypeOf _dataSource Is DataView Then Return DirectCast(_dataSource, DataView).Cast(Of DataRowView)().Select(Function(v) v.Row)
            Dim t = SourceTable()
            If t Is Nothing Then Return Enumerable.Empty(Of DataRow)()
            Return t.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted)
        End Function

        ' Makes the nodes from the rows: a row whose parent field equals another row's key goes under it.
        Private Sub Rebuild()
            If initCount > 0 Then Return
            Dim oldRow = _focused?.Row
            roots = New List(Of TreeListNode)
            Dim t = SourceTable()
            If t IsNot Nothing Then
                If Columns.Count = 0 Then
                    For Each dc As DataColumn In t.Columns
                        ' Every DataColumn gets a visible column here, the key and parent fields
                        ' included, whereas DevExpress leaves those two fields out when it builds
                        ' the columns itself.
                        Columns.Add(New TreeListColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Visible = True, .VisibleIndex = Columns.Count})
                    Next
                End If
                Dim rows = SourceRows().ToList()
                Dim nodes = rows.Select(Function(r) New TreeListNode(Me, r)).ToList()
                Dim hasTree = _keyField <> "" AndAlso _parentField <> "" AndAlso t.Columns.Contains(_keyField) AndAlso t.Columns.Contains(_parentField)
                Dim byKey As New Dictionary(Of String, TreeListNode)
                If hasTree Then
                    For Each n In nodes
                        Dim k = n.Row(_keyField)
                        If Not IsDBNull(k) AndAlso Not byKey.ContainsKey(k.ToString()) Then byKey(k.ToString()) = n
                    Next
                End If
                For Each n In nodes
                    Dim parent As TreeListNode = Nothing
                    If hasTree Then
                        Dim pk = n.Row(_parentField)
                        If Not IsDBNull(pk) Then byKey.TryGetValue(pk.ToString(), parent)
                        ' A parent that is the node itself or one of its own children would make a loop.
                        Dim p = parent
                        While p IsNot Nothing
                            If p Is n Then parent = Nothing : Exit While
                            p = p.ParentNode
                        End While
                    End If
                    n.ParentNode = parent
                    If parent Is Nothing Then roots.Add(n) Else parent.Nodes.Add(n)
                Next
            End If
            Dim old = _focused
            _focused = Nothing
            Refill()
            Dim first = roots.FirstOrDefault()
            If first IsNot Nothing AndAlso first.Row Is oldRow Then
                _focused = first : SelectRow(first) ' the same row stays focused: no event
            Else
                _focused = old
                FocusedNode = first
            End If
        End Sub
        ' Opens the parents of the node and puts the grid's current row on it.
        Private Sub SelectRow(n As TreeListNode)
            If n Is Nothing Then Return
            Dim p = n.ParentNode, hidden = False
            While p IsNot Nothing
                If Not p.Expanded Then p.Expanded = True : hidden = True
                p = p.ParentNode
            End While
            If hidden Then Refill()
            Dim r = grid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(x) x.Tag Is n)
            If r Is Nothing OrElse grid.Columns.Count = 0 Then Return
            filling = True
            Try
                grid.CurrentCell = r.Cells(0)
            Finally
                filling = False
            End Try
        End Sub

        Private Function VisibleColumns() As List(Of TreeListColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        ' Shows the nodes whose parents are all expanded, in tree order.
        Private Sub Refill()
            If initCount > 0 Then Return
            filling = True
            Try
                Dim t = SourceTable()
                grid.Rows.Clear()
                grid.Columns.Clear()
                For Each c In VisibleColumns()
                    Dim isImage = t IsNot Nothing AndAlso t.Columns.Contains(c.FieldName) AndAlso t.Columns(c.FieldName).DataType Is GetType(Byte())
                    Dim gc As DataGridViewColumn = If(isImage, New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}, New DataGridViewTextBoxColumn())
                    If isImage Then gc.DefaultCellStyle.NullValue = Nothing
                    Dim e As New CustomDrawColumnHeaderEventArgs(c)
                    RaiseEvent CustomDrawColumnHeader(Me, e)
                    gc.HeaderText = e.Info.Caption
                    gc.Name = c.FieldName
                    gc.Tag = c
                    gc.SortMode = DataGridViewColumnSortMode.NotSortable
                    gc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse isImage
                    If c.Width > 0 Then gc.Width = c.Width
                    grid.Columns.Add(gc)
                Next
                ApplyOptions()
                If grid.Columns.Count = 0 Then Return
                Dim stack As New Stack(Of TreeListNode)(Enumerable.Reverse(roots))
                While stack.Count > 0
                    Dim n = stack.Pop()
                    Dim vals = grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(gc) n.GetValue(gc.Name)).ToArray()
                    For i = 0 To vals.Length - 1
                        If IsDBNull(vals(i)) Then vals(i) = Nothing
                    Next
                    If Not TypeOf grid.Columns(0) Is DataGridViewImageColumn Then
                        ' The indent is text in the first cell: TreeLevelWidth \ 4 spaces per
                        ' level, then "[+] ", "[-] " or four spaces. With the default of 18 that
                        ' is 4 spaces at level 1 and 8 at level 2. DevExpress instead indents by
                        ' TreeLevelWidth pixels, draws the expand button as a glyph and leaves the
                        ' cell text as the field value.
                        vals(0) = New String(" "c, n.Level * Math.Max(1, TreeLevelWidth \ 4)) & If(n.Nodes.Count = 0, "    ", If(n.Expanded, "[-] ", "[+] ")) & Convert.ToString(vals(0))
                    End If
                    grid.Rows(grid.Rows.Add(vals)).Tag = n
                    If n.Expanded Then
                        For i = n.Nodes.Count - 1 To 0 Step -1 : stack.Push(n.Nodes(i)) : Next
                    End If
                End While
                Dim r = grid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(x) x.Tag Is _focused)
                If r IsNot Nothing Then grid.CurrentCell = r.Cells(0) Else grid.CurrentCell = Nothing
            Finally
                filling = False
            End Try
            If _focused IsNot Nothing AndAlso grid.CurrentRow?.Tag IsNot _focused Then SetFocused(TryCast(grid.CurrentRow?.Tag, TreeListNode))
        End Sub
        Private Sub ApplyOptions()
            grid.ColumnHeadersVisible = OptionsView.ShowColumns
            grid.RowHeadersVisible = OptionsView.ShowIndicator
            grid.CellBorderStyle = If(OptionsView.ShowHorzLines AndAlso OptionsView.ShowVertLines, DataGridViewCellBorderStyle.Single,
                If(OptionsView.ShowHorzLines, DataGridViewCellBorderStyle.SingleHorizontal, If(OptionsView.ShowVertLines, DataGridViewCellBorderStyle.SingleVertical, DataGridViewCellBorderStyle.None)))
            grid.AutoSizeColumnsMode = If(OptionsView.AutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
        End Sub
        Private Sub SetFocused(n As TreeListNode)
            If n Is _focused Then Return
            Dim old = _focused
            _focused = n
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, n))
        End Sub
        Private Sub Toggle(n As TreeListNode)
            If n Is Nothing OrElse n.Nodes.Count = 0 Then Return
            n.Expanded = Not n.Expanded
            Refill()
        End Sub
        ' A click on the [+]/[-] mark opens or closes the node.
        Private Sub GridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 OrElse TypeOf grid.Columns(0) Is DataGridViewImageColumn Then Return
            Dim n = TryCast(grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n Is Nothing Then Return
            Dim prefix = New String(" "c, n.Level * Math.Max(1, TreeLevelWidth \ 4)) & "[-] "
            If e.X <= TextRenderer.MeasureText(prefix, grid.Font).Width + 4 Then Toggle(n)
        End Sub
        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            If _focused Is Nothing Then Return
            If (e.KeyCode = Keys.Right AndAlso Not _focused.Expanded) OrElse (e.KeyCode = Keys.Left AndAlso _focused.Expanded) Then
                Toggle(_focused) : e.Handled = True
            End If
        End Sub
        Private Sub GridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If filling OrElse e.RowIndex < 0 Then Return
            Dim n = TryCast(grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n IsNot Nothing Then n.Row(grid.Columns(e.ColumnIndex).Name) = If(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, DBNull.Value)
        End Sub
    End Class

    Public Class TreeListHitInfo
        Public Property HitInfoType As ViewInfo.HitInfoType
        Public Property Node As TreeListNode
        Public Property Column As TreeListColumn
    End Class
    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            Me.OldNode = oldNode : Me.Node = node
        End Sub
    End Class
    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)
    Public Class CustomDrawColumnHeaderEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Info As New DevExpress.Utils.Drawing.HeaderObjectInfoArgs
        Public Sub New(column As TreeListColumn)
            Me.Column = column
            Info.Caption = If(column.Caption <> "", column.Caption, column.FieldName)
        End Sub
    End Class
    Public Delegate Sub CustomDrawColumnHeaderEventHandler(sender As Object, e As CustomDrawColumnHeaderEventArgs)
End Namespace
Namespace DevExpress.XtraTreeList.ViewInfo
    Public Enum HitInfoType
        None
        Cell
        Column
        RowIndicator
    End Enum
End Namespace
Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class
    Public Class TreeListColumn
        Inherits Component
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
    End Class
End Namespace
Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Public ReadOnly Property TreeList As TreeList
        Public ReadOnly Property Nodes As New List(Of TreeListNode)
        Public Property ParentNode As TreeListNode
        Public Property Expanded As Boolean
        Friend ReadOnly Row As DataRow
        Friend Sub New(tree As TreeList, row As DataRow)
            TreeList = tree : Me.Row = row
        End Sub
        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property
        ' The value of any field of the node's row (a field name or a column).
        Public Function GetValue(field As Object) As Object
            Dim name = If(TypeOf field Is TreeListColumn, DirectCast(field, TreeListColumn).FieldName, Convert.ToString(field))
            If Row Is Nothing OrElse Not Row.Table.Columns.Contains(name) Then Return Nothing
            Return Row(name)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGantt
    Public Class GanttTreeListMappings
        Private ReadOnly owner As GanttControl
        Friend Sub New(owner As GanttControl)
            Me.owner = owner
        End Sub
        Public Property KeyFieldName As String
            Get
                Return owner.KeyFieldName
            End Get
            Set(value As String)
                owner.KeyFieldName = value
            End Set
        End Property
        Public Property ParentFieldName As String
            Get
                Return owner.ParentFieldName
            End Get
            Set(value As String)
                owner.ParentFieldName = value
            End Set
        End Property
        ''' <summary>
        ''' Only stored; nothing in the stub reads it.
        ''' </summary>
        Public Property HierarchyFieldName As String = ""
    End Class
    Public Class GanttChartMappings
        Public Property StartDateFieldName As String = ""
        Public Property FinishDateFieldName As String = ""
        Public Property TextFieldName As String = ""
    End Class
    ' Lists its rows as a tree list; the chart itself is not drawn.
    Public Class GanttControl
        Inherits DevExpress.XtraTreeList.TreeList
        Public ReadOnly Property TreeListMappings As GanttTreeListMappings
        ''' <summary>
        ''' These mappings are only stored, and no task bars are drawn from the start and finish
        ''' fields, unlike DevExpress, which lays out its chart bars from them.
        ''' </summary>
        Public ReadOnly Property ChartMappings As New GanttChartMappings
        Public Sub New()
            TreeListMappings = New GanttTreeListMappings(Me)
        End Sub
    End Class
End Namespace
