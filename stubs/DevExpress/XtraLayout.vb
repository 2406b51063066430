' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
' The controls keep the Location/Size the Designer gives them; items add labels, tab headers, hiding and enabling.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Namespace DevExpress.XtraLayout
    Public Class LayoutItemCollection
        Inherits Collection(Of BaseLayoutItem)
        Private ReadOnly owner As BaseLayoutItem
        Friend Sub New(owner As BaseLayoutItem)
            Me.owner = owner
        End Sub
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items : Add(i) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            item.Parent = owner
            MyBase.InsertItem(index, item)
            owner.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            owner.Changed()
        End Sub
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private initCount As Integer
        Private _text As String = ""
        Private _textVisible As Boolean = True
        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property CustomizationFormText As String = ""
        Public Property AllowHotTrack As Boolean = True
        Public Property Parent As BaseLayoutItem
        Friend Label As Label
        Public Property Width As Integer
            Get
                Return Size.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, Size.Height)
            End Set
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "") : Changed()
            End Set
        End Property
        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value : Changed()
            End Set
        End Property
        Friend ReadOnly Property Initializing As Boolean
            Get
                Return initCount > 0
            End Get
        End Property
        Friend Overridable ReadOnly Property Owner As LayoutControl
            Get
                Return Parent?.Owner
            End Get
        End Property
        Friend Sub Changed()
            Owner?.UpdateLayout()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            Changed()
        End Sub
        ' Walks the items under this one (itself included).
        Friend Overridable Iterator Function AllItems() As IEnumerable(Of BaseLayoutItem)
            Yield Me
        End Function
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private _control As Control
        ''' <summary>
        ''' MaxSize, MinSize, SizeConstraintsType, ControlAlignment and TextAlignMode are only
        ''' stored in this stub, and nothing reads them. DevExpress uses them to size and align
        ''' items. Here the controls keep their own designer bounds instead.
        ''' </summary>
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property ControlAlignment As ContentAlignment
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value : Changed()
            End Set
        End Property
    End Class
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class
    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class
    Public Class LayoutGroup
        Inherits BaseLayoutItem
        Private _enabled As Boolean = True
        Friend OwnerControl As LayoutControl
        Public ReadOnly Property Items As LayoutItemCollection
        Public ReadOnly Property OptionsItemText As New OptionsItemText
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        Public Sub New()
            Items = New LayoutItemCollection(Me)
        End Sub
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Changed()
            End Set
        End Property
        Friend Overrides ReadOnly Property Owner As LayoutControl
            Get
                Return If(OwnerControl, MyBase.Owner)
            End Get
        End Property
        Friend Overrides Iterator Function AllItems() As IEnumerable(Of BaseLayoutItem)
            Yield Me
            For Each i In Items.ToList()
                For Each c In i.AllItems() : Yield c : Next
            Next
        End Function
    End Class
    Public Class LayoutControlGroup
        Inherits LayoutGroup
    End Class

    Public Class TabbedGroup
        Inherits BaseLayoutItem
        Private _selected As LayoutGroup
        Friend Header As TabControl
        Public ReadOnly Property TabPages As LayoutItemCollection
        Public Property ShowTabHeader As DefaultBoolean = DefaultBoolean.Default
        Public Event SelectedPageChanged As LayoutTabPageChangedEventHandler
        Public Sub New()
            TabPages = New LayoutItemCollection(Me)
        End Sub
        Public Property SelectedTabPage As LayoutGroup
            Get
                If _selected Is Nothing OrElse Not TabPages.Contains(_selected) Then Return TryCast(TabPages.FirstOrDefault(), LayoutGroup)
                Return _selected
            End Get
            Set(value As LayoutGroup)
                Dim prev = SelectedTabPage
                _selected = value
                If prev IsNot value AndAlso value IsNot Nothing AndAlso TabPages.Contains(value) Then
                    Changed()
                    If Not Initializing Then RaiseEvent SelectedPageChanged(Me, New LayoutTabPageChangedEventArgs(prev, value))
                End If
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TryCast(TabPages(value), LayoutGroup)
            End Set
        End Property
        Friend Overrides Iterator Function AllItems() As IEnumerable(Of BaseLayoutItem)
            Yield Me
            For Each i In TabPages.ToList()
                For Each c In i.AllItems() : Yield c : Next
            Next
        End Function
    End Class
    Public Class TabbedControlGroup
        Inherits TabbedGroup
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class
    Public Class OptionsPrintControl
        Public ReadOnly Property AppearanceItem As New AppearanceObject
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Private _root As LayoutControlGroup
        Private initCount As Integer
        Private updating As Boolean
        Private ReadOnly hiddenByLayout As New HashSet(Of Control)
        Private ReadOnly disabledByLayout As New HashSet(Of Control)
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property OptionsPrint As New OptionsPrintControl
        Public Sub New()
            AutoScroll = True
        End Sub
        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                If _root IsNot Nothing Then _root.OwnerControl = Nothing
                _root = value
                If value IsNot Nothing Then value.OwnerControl = Me
                UpdateLayout()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            UpdateLayout()
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            UpdateLayout()
        End Sub

        ' Labels, tab headers, and the hiding/disabling of controls of hidden pages and disabled groups.
        Friend Sub UpdateLayout()
            If initCount > 0 OrElse updating OrElse _root Is Nothing Then Return
            updating = True
            SuspendLayout()
            Try
                Apply(_root, True, True)
            Finally
                ResumeLayout()
                updating = False
            End Try
        End Sub
        Private Function Apply(item As BaseLayoutItem, visible As Boolean, enabled As Boolean) As Rectangle
            Dim bounds = Rectangle.Empty
            If TypeOf item Is LayoutControlItem Then
                Dim li = DirectCast(item, LayoutControlItem), c = li.Control
                If c Is Nothing Then Return bounds
                SetState(c, visible, enabled)
                bounds = c.Bounds
                If li.TextVisible AndAlso li.Text <> "" Then
                    ' In this stub, captions become real Label controls added to the panel's
                    ' Controls, so they appear among its child controls. DevExpress paints item
                    ' text itself and adds no child controls for it.
                    If li.Label Is Nothing Then li.Label = New Label With {.AutoSize = True} : Controls.Add(li.Label)
                    PlaceLabel(li)
                    li.Label.Visible = visible
                    li.Label.Enabled = enabled
                    bounds = Rectangle.Union(bounds, li.Label.Bounds)
                ElseIf li.Label IsNot Nothing Then
                    li.Label.Visible = False
                End If
            ElseIf TypeOf item Is LayoutGroup Then
                Dim g = DirectCast(item, LayoutGroup)
                For Each i In g.Items.ToList()
                    bounds = Union(bounds, Apply(i, visible, enabled AndAlso g.Enabled))
                Next
                ' A text item is put where it stands relative to a sibling item that holds a control.
                Dim anchor = g.Items.OfType(Of LayoutControlItem)().FirstOrDefault(Function(i) i.Control IsNot Nothing)
                For Each s In g.Items.OfType(Of SimpleLabelItem)()
                    If anchor Is Nothing OrElse s.Text = "" Then Continue For
                    If s.Label Is Nothing Then s.Label = New Label With {.AutoSize = True} : Controls.Add(s.Label)
                    s.Label.Text = s.Text
                    s.Label.Location = anchor.Control.Location - New Size(anchor.Location) + New Size(s.Location)
                    s.Label.Visible = visible
                    bounds = Union(bounds, s.Label.Bounds)
                Next
            ElseIf TypeOf item Is TabbedGroup Then
                Dim t = DirectCast(item, TabbedGroup), sel = t.SelectedTabPage
                For Each p In t.TabPages.ToList()
                    bounds = Union(bounds, Apply(p, visible AndAlso p Is sel, enabled))
                Next
                bounds = Union(bounds, PlaceHeader(t, bounds, visible, enabled))
            End If
            Return bounds
        End Function
        Private Shared Function Union(a As Rectangle, b As Rectangle) As Rectangle
            If a.IsEmpty Then Return b
            If b.IsEmpty Then Return a
            Return Rectangle.Union(a, b)
        End Function
        Private Sub SetState(c As Control, visible As Boolean, enabled As Boolean)
            If Not visible Then
                If Not hiddenByLayout.Contains(c) Then hiddenByLayout.Add(c) : c.Visible = False
            ElseIf hiddenByLayout.Remove(c) Then
                c.Visible = True
            End If
            If Not enabled Then
                ' While a dialog runs Mono disables the form, so every control reads disabled: it counts as enabled then.
                If (c.Enabled OrElse Not Enabled) AndAlso disabledByLayout.Add(c) Then c.Enabled = False
            ElseIf disabledByLayout.Remove(c) Then
                c.Enabled = True
            End If
        End Sub
        Private Shared Sub PlaceLabel(li As LayoutControlItem)
            Dim lb = li.Label, c = li.Control
            lb.Text = li.Text
            Dim sz = lb.PreferredSize, d = li.TextToControlDistance
            Select Case li.TextLocation
                Case Locations.Top : lb.Location = New Point(c.Left, c.Top - sz.Height - d)
                Case Locations.Bottom : lb.Location = New Point(c.Left, c.Bottom + d)
                Case Locations.Right : lb.Location = New Point(c.Right + d, c.Top + (c.Height - sz.Height) \ 2)
                Case Else : lb.Location = New Point(c.Left - sz.Width - d, c.Top + (c.Height - sz.Height) \ 2)
            End Select
        End Sub
        ' A header strip (tab captions only) above the content of the tabbed group.
        Private Function PlaceHeader(t As TabbedGroup, content As Rectangle, visible As Boolean, enabled As Boolean) As Rectangle
            If t.ShowTabHeader = DefaultBoolean.False OrElse content.IsEmpty Then
                If t.Header IsNot Nothing Then t.Header.Visible = False
                Return Rectangle.Empty
            End If
            If t.Header Is Nothing Then
                t.Header = New TabControl()
                Controls.Add(t.Header)
                AddHandler t.Header.SelectedIndexChanged, Sub() If Not updating Then t.SelectedTabPageIndex = t.Header.SelectedIndex
            End If
            Dim h = t.Header
            Dim captions = t.TabPages.Select(Function(p) p.Text).ToList()
            If h.TabPages.Count <> captions.Count OrElse Enumerable.Range(0, captions.Count).Any(Function(i) h.TabPages(i).Text <> captions(i)) Then
                h.TabPages.Clear()
                For Each cap In captions : h.TabPages.Add(cap) : Next
            End If
            If t.SelectedTabPageIndex >= 0 AndAlso h.SelectedIndex <> t.SelectedTabPageIndex Then h.SelectedIndex = t.SelectedTabPageIndex
            Dim hh = Math.Max(h.ItemSize.Height, 18) + 4
            Dim w = Math.Max(content.Width, Math.Min(captions.Sum(Function(c) TextRenderer.MeasureText(c, h.Font).Width + 16), ClientSize.Width - content.Left))
            h.Bounds = New Rectangle(content.Left, content.Top - hh - 4, w, hh)
            h.Visible = visible
            h.Enabled = enabled
            h.BringToFront()
            Return h.Bounds
        End Function

        ' Keeps the place and size of every control of the layout under HKCU\<path>.
        Public Sub SaveLayoutToRegistry(path As String)
            ' This stub writes only the bounds of each named control of an item, as
            ' "left,top,width,height" under the control's Name. DevExpress instead saves the
            ' arrangement of the layout items, not the bounds of the hosted controls.
            Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(path)
                For Each c In LayoutControls()
                    key.SetValue(c.Name, String.Join(",", c.Left, c.Top, c.Width, c.Height))
                Next
            End Using
        End Sub
        Public Sub RestoreLayoutFromRegistry(path As String)
            Using key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path)
                If key Is Nothing Then Return
                For Each c In LayoutControls()
                    Dim v = TryCast(key.GetValue(c.Name), String)
                    If v Is Nothing Then Continue For
                    Dim n = v.Split(","c).Select(Function(s) CInt(s)).ToArray()
                    If n.Length = 4 Then c.Bounds = New Rectangle(n(0), n(1), n(2), n(3))
                Next
            End Using
            UpdateLayout()
        End Sub
        Private Function LayoutControls() As IEnumerable(Of Control)
            If _root Is Nothing Then Return Enumerable.Empty(Of Control)()
            Return _root.AllItems().OfType(Of LayoutControlItem)().Select(Function(i) i.Control).Where(Function(c) c IsNot Nothing AndAlso c.Name <> "")
        End Function
    End Class

    Public Class LayoutTabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As LayoutGroup
        Public ReadOnly Property Page As LayoutGroup
        Public Sub New(prevPage As LayoutGroup, page As LayoutGroup)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
    End Class
    Public Delegate Sub LayoutTabPageChangedEventHandler(sender As Object, e As LayoutTabPageChangedEventArgs)
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum
End Namespace
