' Opens a form as its users do: from the main menu.
Public Module Ui
    Public Function Open(Of T As Form)() As T
        Dim menu As New MainForm
        menu.Show()
        Dim item = menu.MainMenuStrip.Items.Cast(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)).First(Function(i) i.Text = GetType(T).Name)
        item.PerformClick()
        Dialogs.Pump(100)
        Return Application.OpenForms.OfType(Of T).Last()
    End Function
End Module
