Namespace Global.MyApp.Shared
    ' Settings of the larger program that this module reads: set by the start (MainForm) from the config file.
    Public Class GlobalConfig
        Public Shared KoneksiString As String
        Public Shared nama_user As String
    End Class
End Namespace
