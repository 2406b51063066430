' Prepares the form when it loads. It builds the shared myConnection from
' GlobalConfig.KoneksiString, sets up the tab controls and the D1 grid view, then runs
' lihatJobCard, map_code and IsiControlDariGrid. Next it walks the whole control tree to attach a
' blank-value handler to every SearchLookUpEdit, and finally runs the new-revision click handler.
' BukaKoneksi reopens the connection, and it is closed when the form closes.
Imports Npgsql
Imports DevExpress.XtraEditors
Imports MyApp.Shared

Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents tombol_edit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Closes an open connection before opening it, so the caller always gets a fresh open state;
    ''' other states, such as Connecting, pass through unchanged.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + "." + Name
        ' Creates myConnection before any of the loading calls below.
        koneksi()

        Me.XTC.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTC.SelectedTabPageIndex = 0
        Me.XTC1.SelectedTabPageIndex = 0

        lihatJobCard()
        map_code()
        IsiControlDariGrid()

        D1.OptionsView.ShowColumns = False
        D1.OptionsView.ShowIndicator = False
        D1.OptionsView.ShowHorzLines = False
        D1.OptionsView.ShowVertLines = False

        Me.KeyPreview = True
        ' Only top-level controls are iterated here; TambahkanHandler recurses into nested
        ' containers.
        For Each c As Control In Me.Controls
            TambahkanHandler(c)
        Next
        ' Passes Nothing as the sender, so that handler must not depend on it.
        tombol_new_rev_Click(Nothing, EventArgs.Empty)
    End Sub

    Private Sub TambahkanHandler(ctrl As Control)
        If TypeOf ctrl Is SearchLookUpEdit Then
            AddHandler CType(ctrl, SearchLookUpEdit).EditValueChanged, AddressOf SearchLookupEdit_EditValueChanged
        End If

        For Each child As Control In ctrl.Controls
            TambahkanHandler(child)
        Next
    End Sub

    Private Sub SearchLookupEdit_EditValueChanged(sender As Object, e As EventArgs)
        Dim slk As SearchLookUpEdit = TryCast(sender, SearchLookUpEdit)
        If slk IsNot Nothing Then
            ' Treats Nothing and whitespace-only values alike.
            If slk.EditValue Is Nothing OrElse slk.EditValue.ToString().Trim() = "" Then
                slk.Properties.NullText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only constructs the connection; it stays closed until BukaKoneksi opens it.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

End Class
