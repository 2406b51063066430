' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class GridLevelNode
    End Class
    Public Class GridSummaryItem
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
    End Class
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
    End Class
End Namespace
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits Component
    End Class
    Public Class ColumnFilterInfo
    End Class
    Public Enum AutoFilterCondition
        [Default]
        [Like]
        [Equals]
        Contains
    End Enum
End Namespace
Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class ColumnView
        Inherits BaseView
        Public Event PopupMenuShowing As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventHandler
        Public Event AsyncCompleted As EventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event CustomRowFilter As RowFilterEventHandler
        Public Event MasterRowExpanded As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventHandler
        Public Event ContextButtonClick As DevExpress.Utils.ContextItemClickEventHandler
    End Class
    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)
    Public Class RowFilterEventArgs
        Inherits EventArgs
    End Class
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum
End Namespace
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView
    End Class
    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
    End Class
    Public Class CustomMasterRowEventArgs
        Inherits EventArgs
    End Class
    Public Class MasterRowGetRelationNameEventArgs
        Inherits CustomMasterRowEventArgs
    End Class
    Public Class MasterRowGetRelationCountEventArgs
        Inherits CustomMasterRowEventArgs
    End Class
    Public Class MasterRowGetChildListEventArgs
        Inherits CustomMasterRowEventArgs
    End Class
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
    Public Class TileView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView
    End Class
    Public Class TileViewItemElement
    End Class
End Namespace
Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub RowFilterEventHandler(sender As Object, e As RowFilterEventArgs)
End Namespace
Namespace DevExpress.XtraGrid.Views.Grid
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)
    Public Delegate Sub CustomMasterRowEventHandler(sender As Object, e As CustomMasterRowEventArgs)
End Namespace
