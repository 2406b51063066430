''' <summary>
''' Clicks each item under every top-level menu of the main form, expects the open-form count to
''' rise, closes that form, and expects nothing in dialogs.Shown.
''' </summary>
Public Class MainMenuTests
    <Fact>
    Public Sub MainMenuOpensEveryTopLevelForm()
        Db.Fresh()
        Using menu As New MainForm, dialogs As New Dialogs()
            menu.Show()
            For Each top As ToolStripMenuItem In menu.MainMenuStrip.Items
                For Each item As ToolStripItem In top.DropDownItems
                    Dim before = Application.OpenForms.Count
                    item.PerformClick()
                    Dialogs.Pump(100)
                    Assert.True(Application.OpenForms.Count > before, item.Text & " did not open")
                    ' Closes the last opened form so each item is measured from the same count.
                    Application.OpenForms(Application.OpenForms.Count - 1).Close()
                Next
            Next
            Assert.Empty(dialogs.Shown)
        End Using
    End Sub
End Class
