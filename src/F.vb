' The wait form that CustomReport, MSTCariEQ and SRev show through SplashScreenManager while they load.
Public Class F
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedSingle
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(240, 80)
        Controls.Add(New Label With {.Text = "Please wait ...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub
End Class
