Imports System.Reflection

' Works the forms as their users do: opens them from the main menu, clicks, types and answers their dialogs.
Public Module Ui
    Public Function Open(Of T As Form)() As T
        Dim menu As New MainForm
        menu.Show()
        Dim item = menu.MainMenuStrip.Items.Cast(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)).First(Function(i) i.Text = GetType(T).Name)
        item.PerformClick()
        Dialogs.Pump(100)
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    ' Every control inside c.
    Public Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' The table that shows a grid or a tree, once its rows are shown.
    Public Function Grid(c As Control) As DataGridView
        Dialogs.Pump(100)
        Return All(c).OfType(Of DataGridView).First()
    End Function

    ' Raises a control's own event (its protected On... method), as the mouse or the keyboard would.
    Public Sub Raise(c As Control, name As String, e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ' Clicks, on a row, the in-grid button of the column whose editor is edit.
    Public Sub ClickCell(grid As Control, row As Integer, edit As Object)
        Dim g = Ui.Grid(grid)
        Dim col = g.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).ColumnEdit Is edit)
        Raise(g, "OnCellContentClick", New DataGridViewCellEventArgs(col.Index, row))
        Dialogs.Pump(50)
    End Sub

    ' Clicks the row header of a master row: its details open (or close) under it.
    Public Sub Expand(grid As Control, row As Integer)
        Raise(Ui.Grid(grid), "OnRowHeaderMouseClick", New DataGridViewCellMouseEventArgs(-1, row, 3, 3, New MouseEventArgs(MouseButtons.Left, 1, 3, 3, 0)))
        Dialogs.Pump(50)
    End Sub

    ' Right-clicks a row of a grid or a tree, then clicks the item of the menu that opens.
    Public Sub MenuOnRow(grid As Control, row As Integer, menu As ContextMenuStrip, caption As String)
        Dim g = Ui.Grid(grid)
        Dim r = g.GetCellDisplayRectangle(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index, row, False)
        Dim e As New MouseEventArgs(MouseButtons.Right, 1, r.X + 3, r.Y + 3, 0)
        Raise(g, "OnMouseDown", e)
        Raise(g, "OnMouseUp", e)
        Dim item = menu.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = caption)
        menu.Close()
        item.PerformClick()
        Dialogs.Pump(50)
    End Sub

    ' Opens a lookup's list (its handlers fill it as it opens), closes it and picks the value.
    Public Sub Pick(edit As DevExpress.XtraEditors.TextEdit, value As Object)
        edit.ShowPopup()
        Dialogs.Pump(100)
        edit.ClosePopup()
        edit.EditValue = value
        Dialogs.Pump(50)
    End Sub

    ' Presses a key in a control (in an editor: in its text box), as the message loop delivers it.
    Public Sub Press(target As Control, key As Keys)
        Dim box = If(target.Controls.OfType(Of TextBox).FirstOrDefault(), target)
        Dim m = Message.Create(box.Handle, &H100, CType(key, IntPtr), IntPtr.Zero)
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {m})
        Dialogs.Pump(100)
    End Sub

    ' Does work under the regional settings of a culture, such as "id-ID" (day-first dates, a decimal comma).
    Public Sub InCulture(name As String, work As Action)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            work()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' Does in the modal dialog T what the user does there, while open() runs the job that shows it; the dialog is
    ' closed after work if work left it open. A failure in the dialog is thrown here.
    Public Sub InDialog(Of T As Form)(open As Action, work As Action(Of T))
        Dim done = False, failure As Exception = Nothing
        Application.DoEvents() ' the thread's message queue, which runs the timer
        Using tm As New Timer With {.Interval = 50}
            AddHandler tm.Tick, Sub()
                                    Dim dlg = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                    If dlg Is Nothing OrElse done Then Return
                                    done = True
                                    tm.Stop()
                                    Try
                                        Dialogs.Pump(300) ' lets it load, and Dialogs see it first
                                        work(dlg)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                    If Not dlg.IsDisposed AndAlso dlg.Visible AndAlso dlg.DialogResult = DialogResult.None Then dlg.Close()
                                End Sub
            tm.Start()
            open()
        End Using
        If failure IsNot Nothing Then Throw New Exception("In the dialog: " & failure.Message, failure)
        Assert.True(done, GetType(T).Name & " did not show")
    End Sub
End Module
