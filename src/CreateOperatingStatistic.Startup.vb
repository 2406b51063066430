' Sets up the form on load by building a PostgreSQL connection from the shared connection string,
' recording a form identifier, defaulting the entry date to now, and locking filtering and column
' moving on the three grids. BukaKoneksi reads myConnection, so koneksi must run first.
Imports Npgsql
Imports MyApp.Shared

Partial Public Class CreateOperatingStatistic
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' An open connection is closed and then reopened, so the method always ends with a freshly
    ''' opened connection.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    Private Sub CreateOperatingStatistic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        koneksi()
        ' An assembly named "MyApp" and a form named "CreateOperatingStatistic" give
        ' "MyApp.CreateOperatingStatistic".
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name

        ' The mask is also used as the display format, so the date shows as dd-MMM-yyyy when not
        ' being edited.
        Me.ENTRY_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ENTRY_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.ENTRY_DATE.EditValue = DateTime.Now

        With Me.D1View
            .OptionsCustomization.AllowFilter = False
            .OptionsView.ShowAutoFilterRow = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With

        With Me.D2View
            .OptionsCustomization.AllowFilter = False
            .OptionsView.ShowAutoFilterRow = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With

        With Me.D3View
            .OptionsCustomization.AllowFilter = False
            .OptionsView.ShowAutoFilterRow = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With

        Me.D1View.OptionsCustomization.AllowColumnMoving = False
        Me.D2View.OptionsCustomization.AllowColumnMoving = False
        Me.D3View.OptionsCustomization.AllowColumnMoving = False

        mulai = "2"
    End Sub

End Class
