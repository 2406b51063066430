Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim frm As String = ""
    Dim kode_awal As String = ""
    Dim ID_TASK As String = ""
    Dim selectedFileId As String = ""
    Dim selectedFileName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer added no container components, so this check
        ' avoids calling Dispose on Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
