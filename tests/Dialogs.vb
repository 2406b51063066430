Imports System.Reflection

' Answers the modal message boxes, input boxes and file dialogs that a job shows, in order, and keeps their texts.
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private ReadOnly timer As New Timer With {.Interval = 50}
    ' The dialogs answered while they show; one that is shown again is answered again.
    Private ReadOnly answered As New HashSet(Of Form)

    ' Each answer is a DialogResult for a message box, the text to type into an input box, or the path to open in a file dialog.
    Public Sub New(ParamArray replies As Object())
        For Each r In replies
            answers.Enqueue(r)
        Next
        Application.DoEvents() ' gives this thread its message queue: a timer started without one never runs
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        answered.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso x.IsHandleCreated AndAlso Not answered.Contains(x)).ToList()
            answered.Add(f)
            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim label = Ui.All(f).OfType(Of Label).FirstOrDefault()
            Shown.Add(If(field IsNot Nothing, CStr(field.GetValue(f)), If(label IsNot Nothing, label.Text, f.Text)))
            Dim answer = If(answers.Count > 0, answers.Dequeue(), Nothing)
            ' Given from the dialog's own message loop, not inside this tick, so that a dialog the answer brings up is answered too.
            f.BeginInvoke(New Action(Sub() Reply(f, answer)))
        Next
    End Sub

    Private Shared Sub Reply(f As Form, answer As Object)
        If f.IsDisposed OrElse Not f.Visible Then Return
        Dim controls = Ui.All(f).ToList()
        Dim box = controls.OfType(Of TextBox).FirstOrDefault()
        Dim fileName = controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
        If TypeOf answer Is String AndAlso box Is Nothing AndAlso fileName IsNot Nothing Then
            fileName.Text = CStr(answer)
            controls.OfType(Of Button).First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
            Return
        End If
        If box IsNot Nothing AndAlso TypeOf answer Is String Then box.Text = CStr(answer)
        f.DialogResult = If(TypeOf answer Is DialogResult, CType(answer, DialogResult), If(fileName IsNot Nothing, DialogResult.Cancel, DialogResult.OK))
    End Sub

    ' Lets the forms handle what is queued for them.
    Public Shared Sub Pump(Optional ms As Integer = 200)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
