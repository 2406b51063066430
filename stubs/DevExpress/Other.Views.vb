' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
' Gallery (a ListView of its items), splash screens, and plain stand-ins for the report engine, its designer and preview.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils
Namespace DevExpress.XtraBars.Ribbon
    Public Class GalleryItem
        Public Property Image As Image
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property Tag As Object
        Public Sub New()
        End Sub
        Public Sub New(image As Image, caption As String, description As String)
            Me.Image = image : Me.Caption = caption : Me.Description = description
        End Sub
    End Class
    Public Class GalleryItemGroup
        Public ReadOnly Property Items As New ObservedCollection(Of GalleryItem)
        Public Property Caption As String = ""
    End Class
    Public Class GalleryControlGallery
        Private ReadOnly owner As GalleryControl
        Private _imageSize As New Size(64, 64)
        Private _showText As Boolean = True
        Public ReadOnly Property Groups As New ObservedCollection(Of GalleryItemGroup)
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Event ItemClick As GalleryItemClickEventHandler
        Friend Sub New(owner As GalleryControl)
            Me.owner = owner
            Groups.Changed = AddressOf owner.RefreshItems
        End Sub
        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value : owner.RefreshItems()
            End Set
        End Property
        Public Property ShowItemText As Boolean
            Get
                Return _showText
            End Get
            Set(value As Boolean)
                _showText = value : owner.RefreshItems()
            End Set
        End Property
        Friend Sub OnItemClick(item As GalleryItem)
            RaiseEvent ItemClick(Me, New GalleryItemClickEventArgs(item))
        End Sub
    End Class
    ' Shows one icon per item of all groups; a click raises Gallery.ItemClick with the item.
    Public Class GalleryControl
        Inherits Control
        Implements ISupportInitialize
        Friend ReadOnly List As New ListView With {.Dock = DockStyle.Fill, .View = View.LargeIcon, .MultiSelect = False, .ShowItemToolTips = True}
        Public ReadOnly Property Gallery As GalleryControlGallery
        Public Property StyleController As Object
        Public Sub New()
            Gallery = New GalleryControlGallery(Me)
            Controls.Add(List)
            AddHandler List.MouseClick, Sub(s, e)
                                            Dim it = List.GetItemAt(e.X, e.Y)
                                            If it IsNot Nothing Then Gallery.OnItemClick(DirectCast(it.Tag, GalleryItem))
                                        End Sub
        End Sub
        Friend Sub RefreshItems()
            Dim sz = New Size(Math.Min(256, Math.Max(1, Gallery.ImageSize.Width)), Math.Min(256, Math.Max(1, Gallery.ImageSize.Height)))
            Dim images As New ImageList With {.ImageSize = sz, .ColorDepth = ColorDepth.Depth32Bit}
            List.BeginUpdate()
            List.Items.Clear()
            For Each g In Gallery.Groups
                g.Items.Changed = AddressOf RefreshItems
                For Each gi In g.Items
                    Dim lvi As New ListViewItem(If(Gallery.ShowItemText, gi.Caption, "")) With {.Tag = gi, .ToolTipText = gi.Description}
                    If gi.Image IsNot Nothing Then
                        images.Images.Add(Fit(gi.Image, sz))
                        lvi.ImageIndex = images.Images.Count - 1
                    End If
                    List.Items.Add(lvi)
                Next
            Next
            Dim old = List.LargeImageList
            List.LargeImageList = images
            old?.Dispose()
            List.EndUpdate()
        End Sub
        ' The image drawn inside the item box: zoomed to fit, or (Squeeze) only made smaller when too big.
        Private Function Fit(img As Image, box As Size) As Image
            Dim scale = Math.Min(box.Width / img.Width, box.Height / img.Height)
            If Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze Then scale = Math.Min(1.0, scale)
            Dim w = CInt(img.Width * scale), h = CInt(img.Height * scale)
            Dim bmp As New Bitmap(box.Width, box.Height)
            Using gr = Graphics.FromImage(bmp)
                gr.DrawImage(img, (box.Width - w) \ 2, (box.Height - h) \ 2, w, h)
            End Using
            Return bmp
        End Function
        ''' <summary>
        ''' BeginInit and EndInit have empty bodies, so every change to the groups, items, ImageSize
        ''' or ShowItemText rebuilds the list at once, whereas DevExpress defers such updates until
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    ' The client area of a GalleryControl: it hosts the gallery's item list.
    Public Class GalleryControlClient
        Inherits Control
        Private _gallery As GalleryControl
        Public Property GalleryControl As GalleryControl
            Get
                Return _gallery
            End Get
            Set(value As GalleryControl)
                _gallery = value
                If value IsNot Nothing Then Controls.Add(value.List)
            End Set
        End Property
    End Class
    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As GalleryItem
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
    End Class
    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)
End Namespace

Namespace DevExpress.XtraSplashScreen
    ' Shows the given form modeless over its parent until CloseForm.
    Public Class SplashScreenManager
        Private Shared current As Form
        ''' <summary>
        ''' The useFadeIn and useFadeOut arguments are ignored and the form is shown on the calling
        ''' thread, whereas DevExpress fades the splash form in and out when these are true and runs
        ''' it on a separate thread of its own.
        ''' </summary>
        Public Shared Sub ShowForm(parentForm As Form, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            If current IsNot Nothing AndAlso Not current.IsDisposed Then
                If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("Splash Form has already been opened.")
                Return
            End If
            current = DirectCast(Activator.CreateInstance(splashFormType), Form)
            current.StartPosition = If(parentForm Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)
            current.ShowInTaskbar = False
            current.Show(parentForm)
            current.Refresh()
        End Sub
        ''' <summary>
        ''' The throwExceptionIfAlreadyClosed argument is ignored, so closing when no form is open
        ''' just returns, whereas DevExpress throws when it is true and the splash form is already
        ''' closed.
        ''' </summary>
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            CloseForm()
        End Sub
        Public Shared Sub CloseForm()
            If current Is Nothing Then Return
            If Not current.IsDisposed Then current.Close() : current.Dispose()
            current = Nothing
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI
    ' Keeps its layout XML and data source; its document is the data as plain text lines.
    Public Class XtraReport
        Inherits Component
        Friend LayoutXml As String = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<XtraReportsLayoutSerializer />"
        Friend Lines As List(Of String)
        Friend Event DocumentCreated As EventHandler
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        ''' <summary>
        ''' The XML is only stored as text and never parsed, and throwOnError is ignored, whereas
        ''' DevExpress deserializes the layout into report bands and controls and throws on an
        ''' invalid layout when throwOnError is true.
        ''' </summary>
        Public Sub LoadLayoutFromXml(stream As Stream, Optional throwOnError As Boolean = True)
            Using r As New StreamReader(stream, Text.Encoding.UTF8, True, 4096, True)
                LayoutXml = r.ReadToEnd()
            End Using
        End Sub
        Public Sub SaveLayoutToXml(stream As Stream)
            Dim b = New Text.UTF8Encoding(False).GetBytes(LayoutXml)
            stream.Write(b, 0, b.Length)
        End Sub
        Private Function SourceTable() As DataTable
            If TypeOf DataSource Is DataTable Then Return DirectCast(DataSource, DataTable)
            If TypeOf DataSource Is DataView Then Return DirectCast(DataSource, DataView).ToTable()
            Dim ds = TryCast(DataSource, DataSet)
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then Return If(DataMember <> "" AndAlso ds.Tables.Contains(DataMember), ds.Tables(DataMember), ds.Tables(0))
            Return Nothing
        End Function
        ' Lays the rows out as text columns: a header line, a rule, then one line per row.
        Public Sub CreateDocument()
            ' The stored layout XML plays no part here: the columns come straight from the data
            ' table, whereas DevExpress builds the pages from the report's bands and controls.
            Lines = New List(Of String)
            Dim t = SourceTable()
            If t IsNot Nothing Then
                Dim cols = t.Columns.Cast(Of DataColumn)().ToList()
                Dim cells = t.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) cols.Select(Function(c) Convert.ToString(r(c))).ToArray()).ToList()
                Dim widths = cols.Select(Function(c, i) Math.Min(40, Math.Max(c.ColumnName.Length, If(cells.Count = 0, 0, cells.Max(Function(v) v(i).Length))))).ToArray()
                Dim fmt = Function(v As IEnumerable(Of String)) String.Join(" | ", v.Select(Function(s, i) If(s.Length > widths(i), s.Substring(0, widths(i)), s.PadRight(widths(i))))).TrimEnd()
                Lines.Add(fmt(cols.Select(Function(c) c.ColumnName)))
                Lines.Add(New String("-"c, Lines(0).Length))
                For Each v In cells : Lines.Add(fmt(v)) : Next
            End If
            RaiseEvent DocumentCreated(Me, EventArgs.Empty)
        End Sub
        ' Sends the document to the default printer.
        Public Sub Print()
            If Lines Is Nothing Then CreateDocument()
            Dim index = 0
            Using doc As New System.Drawing.Printing.PrintDocument(), f As New Font(FontFamily.GenericMonospace, 8)
                AddHandler doc.PrintPage, Sub(s, e)
                                              Dim y = e.MarginBounds.Top
                                              While index < Lines.Count AndAlso y + f.Height <= e.MarginBounds.Bottom
                                                  e.Graphics.DrawString(Lines(index), f, Brushes.Black, e.MarginBounds.Left, y)
                                                  y += f.Height : index += 1
                                              End While
                                              e.HasMorePages = index < Lines.Count
                                          End Sub
                Try
                    doc.Print()
                Catch ex As System.Drawing.Printing.InvalidPrinterException
                    MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Preview
    ' Shows the document of its report (XtraReport) as text.
    Public Class DocumentViewer
        Inherits TextBox
        Private _source As Object
        Public Sub New()
            Multiline = True : [ReadOnly] = True : ScrollBars = ScrollBars.Both : WordWrap = False
            Font = New Font(FontFamily.GenericMonospace, 9)
        End Sub
        Public Property DocumentSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                Dim old = TryCast(_source, DevExpress.XtraReports.UI.XtraReport)
                If old IsNot Nothing Then RemoveHandler old.DocumentCreated, AddressOf ShowDocument
                _source = value
                Dim rpt = TryCast(value, DevExpress.XtraReports.UI.XtraReport)
                If rpt IsNot Nothing Then AddHandler rpt.DocumentCreated, AddressOf ShowDocument
                ShowDocument(Me, EventArgs.Empty)
            End Set
        End Property
        Private Sub ShowDocument(sender As Object, e As EventArgs)
            Dim rpt = TryCast(_source, DevExpress.XtraReports.UI.XtraReport)
            Text = If(rpt?.Lines Is Nothing, "", String.Join(vbCrLf, rpt.Lines))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraReports.UserDesigner
    Public Class XRDesignPanel
        Public Property Report As DevExpress.XtraReports.UI.XtraReport
    End Class
    ' Edits the report's layout XML as text; the text goes back into the report when the form closes.
    Public Class XRDesignFormEx
        Inherits Form
        Private ReadOnly editor As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .AcceptsTab = True, .AcceptsReturn = True}
        Public ReadOnly Property DesignPanel As New XRDesignPanel
        Public Sub New()
            Text = "Report Designer"
            Size = New Size(900, 650)
            editor.Font = New Font(FontFamily.GenericMonospace, 9)
            Controls.Add(editor)
        End Sub
        Public Sub OpenReport(report As DevExpress.XtraReports.UI.XtraReport)
            DesignPanel.Report = report
            editor.Text = If(report Is Nothing, "", report.LayoutXml)
        End Sub
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If DesignPanel.Report IsNot Nothing Then DesignPanel.Report.LayoutXml = editor.Text
            ' Mono disables the other forms while a dialog runs; closing handlers read their controls' Enabled.
            If Modal Then
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Me AndAlso Not x.Enabled).ToList()
                    f.Enabled = True
                Next
            End If
            MyBase.OnFormClosing(e)
        End Sub
    End Class
    Public Class XRDesignMdiController
        Inherits Component
    End Class
End Namespace
