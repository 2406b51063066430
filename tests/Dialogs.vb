Imports System.Reflection

' Answers the modal message boxes, input boxes and file dialogs that a job shows, in order, and keeps their texts.
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private WithEvents timer As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly seen As New HashSet(Of Form)

    ' Each answer is a DialogResult for a message box, the text to type into an input box, or the path to open in a file dialog.
    Public Sub New(ParamArray replies As Object())
        For Each r In replies
            answers.Enqueue(r)
        Next
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse seen.Contains(f) Then Continue For
            seen.Add(f)
            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim controls = All(f).ToList()
            Dim label = controls.OfType(Of Label).FirstOrDefault()
            Shown.Add(If(field IsNot Nothing, CStr(field.GetValue(f)), If(label IsNot Nothing, label.Text, f.Text)))
            Dim answer = If(answers.Count > 0, answers.Dequeue(), Nothing)
            Dim box = controls.OfType(Of TextBox).FirstOrDefault()
            Dim fileName = controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
            If TypeOf answer Is String AndAlso box Is Nothing AndAlso fileName IsNot Nothing Then
                fileName.Text = CStr(answer)
                controls.OfType(Of Button).First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                Continue For
            End If
            If box IsNot Nothing AndAlso TypeOf answer Is String Then box.Text = CStr(answer)
            f.DialogResult = If(TypeOf answer Is DialogResult, CType(answer, DialogResult), If(fileName IsNot Nothing, DialogResult.Cancel, DialogResult.OK))
        Next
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
