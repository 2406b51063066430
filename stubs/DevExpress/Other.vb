' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum
    Public Class SerializableAppearanceObject
    End Class
    Public Class KeyShortcut
    End Class
    Public Class ContextButton
    End Class
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class ImageCollectionStreamer
    End Class
    Public Class ContextItemClickEventArgs
        Inherits EventArgs
    End Class
End Namespace
Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        ZoomInside
        Squeeze
    End Enum
End Namespace
Namespace DevExpress.Data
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
Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
End Namespace
Namespace DevExpress.Data.Mask.Internal
    Public Class MaskSettings
    End Class
End Namespace
Namespace DevExpress.Data.Linq
    Public Class LinqInstantFeedbackSource
        Inherits Component
    End Class
    Public Class GetQueryableEventArgs
        Inherits EventArgs
    End Class
End Namespace
Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class BarItem
        Inherits Component
        Public Event ItemClick As ItemClickEventHandler
    End Class
    Public Class BarButtonItem
        Inherits BarItem
    End Class
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class BarDockControl
        Inherits Control
    End Class
    Public Class LinkPersistInfo
    End Class
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
End Namespace
Namespace DevExpress.XtraBars.Ribbon
    Public Class GalleryControl
        Inherits Control
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class GalleryControlClient
        Inherits Control
    End Class
    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
    End Class
End Namespace
Namespace DevExpress.XtraTreeList
    Public Class TreeList
        Inherits UserControl
        Implements ISupportInitialize
        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler
        Public Event CustomDrawColumnHeader As CustomDrawColumnHeaderEventHandler
        Public Event ShownEditor As EventHandler
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace
Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
    End Class
End Namespace
Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
    End Class
End Namespace
Namespace DevExpress.XtraGantt
    Public Class GanttControl
        Inherits DevExpress.XtraTreeList.TreeList
    End Class
End Namespace
Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
    End Class
End Namespace
Namespace DevExpress.XtraReports.UI
    Public Class XtraReport
        Inherits Component
    End Class
End Namespace
Namespace DevExpress.XtraReports.UserDesigner
    Public Class XRDesignMdiController
        Inherits Component
    End Class
End Namespace
Namespace DevExpress.XtraBars
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)
End Namespace
Namespace DevExpress.Utils
    Public Delegate Sub ContextItemClickEventHandler(sender As Object, e As ContextItemClickEventArgs)
End Namespace
Namespace DevExpress.XtraTreeList
    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)
    Public Delegate Sub CustomDrawColumnHeaderEventHandler(sender As Object, e As CustomDrawColumnHeaderEventArgs)
    Public Class CustomDrawColumnHeaderEventArgs
        Inherits EventArgs
    End Class
End Namespace
