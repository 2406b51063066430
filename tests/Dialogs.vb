Imports System.Reflection

' Answers the modal message boxes and input boxes that a job shows, in order, and keeps their texts.
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private WithEvents timer As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly seen As New HashSet(Of Form)

    ' Each answer is a DialogResult for a message box, or the text to type into an input box.
    Public Sub New(ParamArray replies As Object())
        For Each r In replies
            answers.Enqueue(r)
        Next
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse f.Tag Is Me OrElse seen.Contains(f) Then Continue For
            seen.Add(f)
            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim box = f.Controls.OfType(Of TextBox).FirstOrDefault()
            Shown.Add(If(field IsNot Nothing, CStr(field.GetValue(f)), f.Text))
            Dim answer = If(answers.Count > 0, answers.Dequeue(), Nothing)
            If box IsNot Nothing AndAlso TypeOf answer Is String Then box.Text = CStr(answer)
            f.DialogResult = If(TypeOf answer Is DialogResult, CType(answer, DialogResult), DialogResult.OK)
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
