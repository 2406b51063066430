' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
' DevExpress.Utils (appearance, formats, images, context buttons) and XtraBars (bar manager, popup menus).
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Namespace DevExpress.Utils
    ''' <summary>
    ''' Imitates DevExpress utility types and bar menus with far less behavior: most classes only
    ''' hold property values, the BeginInit and EndInit pairs do nothing, and PopupMenu is a
    ''' WinForms ContextMenuStrip that is filled with its links' captions and images each time
    ''' ShowPopup is called, instead of the bar-based popup DevExpress provides.
    ''' </summary>
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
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

    ' A list that tells its owner when it changes.
    Public Class ObservedCollection(Of T)
        Inherits Collection(Of T)
        Friend Changed As Action
        Public Sub AddRange(items As IEnumerable(Of T))
            For Each i In items : Add(i) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : Changed?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed?.Invoke()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item) : Changed?.Invoke()
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
    End Class
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class
    Public Class AppearanceObject
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        ' The text of a value under this format ("n2", "dd MMM yyyy" or "{0:n2}").
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            If TypeOf value Is TimeSpan AndAlso FormatType = FormatType.DateTime Then
                Try
                    Return CType(value, TimeSpan).ToString(FormatString) ' a TimeSpan format ("hh\:mm\:ss")
                Catch ex As FormatException
                    value = Date.MinValue.Add(CType(value, TimeSpan))
                End Try
            End If
            If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
            Dim f = TryCast(value, IFormattable)
            Return If(f Is Nothing, Convert.ToString(value), f.ToString(FormatString, Nothing))
        End Function
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ContextItemImageOptions
        Public Property Image As Image
    End Class
    Public Class ContextItemImageOptionsCollection
        Public ReadOnly Property ItemNormal As New ContextItemImageOptions
    End Class
    Public Class ContextItem
        Public Property Id As Guid
        Public Property Name As String = ""
    End Class
    Public Class ContextButton
        Inherits ContextItem
        Public ReadOnly Property ImageOptionsCollection As New ContextItemImageOptionsCollection
    End Class
    Public Class ContextItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As ContextItem
        Public ReadOnly Property DataItem As Object
        Public Sub New(item As ContextItem, dataItem As Object)
            Me.Item = item : Me.DataItem = dataItem
        End Sub
    End Class
    Public Delegate Sub ContextItemClickEventHandler(sender As Object, e As ContextItemClickEventArgs)

    Public Class ImageCollectionStreamer
    End Class
    ' Images by index and by key name.
    Public Class ImageCollectionImages
        Private ReadOnly list As New List(Of Image)
        Private ReadOnly keys As New List(Of String)
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Image
            Get
                Return list(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As Image
            Get
                Dim i = keys.IndexOf(key)
                Return If(i >= 0 AndAlso i < list.Count, list(i), Nothing)
            End Get
        End Property
        Public Sub Add(image As Image)
            list.Add(image)
        End Sub
        Public Sub SetKeyName(index As Integer, key As String)
            While keys.Count <= index : keys.Add(Nothing) : End While
            keys(index) = key
        End Sub
        Friend Sub Clear()
            list.Clear()
        End Sub
    End Class
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Private _stream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As New Size(16, 16)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ' The designer's image stream; without one (no image in the .resx) the collection is empty.
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return _stream
            End Get
            Set(value As ImageCollectionStreamer)
                ' Assigning a stream here only empties Images, whereas the DevExpress
                ' ImageCollection loads the images stored in that stream.
                _stream = value
                Images.Clear()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        ZoomInside
        Squeeze
    End Enum
    Public Class HeaderObjectInfoArgs
        Public Property Caption As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property DockingEnabled As Boolean = True
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class
    Public Class BarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Visibility As BarItemVisibility = BarItemVisibility.Always
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Event ItemClick As ItemClickEventHandler
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub
    End Class
    Public Class BarButtonItem
        Inherits BarItem
    End Class
    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
    End Class
    ' A context menu of its bar items; items with Visibility Never are left out.
    Public Class PopupMenu
        Inherits ContextMenuStrip
        Implements ISupportInitialize
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Sub ShowPopup(p As Point)
            Items.Clear()
            For Each l In LinksPersistInfo
                Dim bi = l.Item
                If bi Is Nothing OrElse bi.Visibility = BarItemVisibility.Never OrElse bi.Visibility = BarItemVisibility.OnlyInCustomizing Then Continue For
                If l.BeginGroup AndAlso Items.Count > 0 Then Items.Add(New ToolStripSeparator())
                Items.Add(New ToolStripMenuItem(bi.Caption, bi.ImageOptions.Image, Sub() bi.PerformClick()))
            Next
            If Items.Count > 0 Then Show(p)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As LinkPersistInfo
        Public Sub New(item As BarItem, link As LinkPersistInfo)
            Me.Item = item : Me.Link = link
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
End Namespace
