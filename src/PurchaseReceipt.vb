' Lets a user pick a warehouse and a date range, then lists the purchase orders whose requisitions
' belong to that warehouse in a lookup popup. Form load must run first: it builds the shared
' PostgreSQL connection and sets frm, the permission key that the warehouse popup checks.
' BukaKoneksi reopens that connection before each query. The view and new-entry buttons switch G1
' and the new-entry button in opposite directions.
Imports Npgsql
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports MyApp.Shared

Public Class PurchaseReceipt
    Private myConnection As NpgsqlConnection
    Private lokasi_data As String
    Private CMD As NpgsqlCommand
    Dim frm As String = ""
    Dim mulai As String = "1"
    ''' <summary>
    ''' Only builds the connection object without opening it; BukaKoneksi reads its State, so this
    ''' must run first.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Closing first means each caller gets a freshly opened connection, even if an earlier query
    ''' left it open.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub tombol_view_Click(sender As Object, e As EventArgs) Handles tombol_view.Click
        ' An empty warehouse would match no requisitions, so the PO query is not run.
        If WAREHOUSE.Text = "" Then
            MsgBox("Chosee Warehouse")
            Exit Sub
        End If
        aturPO()
        TDataPO.ShowPopup()
        ' Clears the previous order choice and the grid, so detail lines from an earlier order are
        ' not shown against the new list.
        TDataPO.EditValue = Nothing
        D1.DataSource = Nothing
        G1.Enabled = False
        tombol_new_bbm.Enabled = True
    End Sub

    Private Sub WAREHOUSE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles WAREHOUSE.QueryPopUp
        ' Cleared before the permission check, so a denied user sees an empty list rather than the
        ' last one loaded.
        WAREHOUSE.Properties.DataSource = Nothing
        ' Users other than postgres need a row in s_ja for their database login and frm with view1
        ' true; a missing row or a false view1 leaves the popup empty.
        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            BukaKoneksi()
            ' Shows each warehouse as code and description joined by " - ", while the value stays
            ' the bare code that aturPO sends as @warehouse.
            Dim da As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from warehouse order by kode asc", myConnection)
            Dim ds As New DataSet
            da.Fill(ds, "sales")
            WAREHOUSE.Properties.DataSource = ds.Tables("sales")
            WAREHOUSE.Properties.DisplayMember = "keterangan"
            WAREHOUSE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    Private Sub bbm_ba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The key is the assembly name plus the form name, matched against s_ja.kode2.
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + "." + Name
        koneksi()
        DARI_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True
        DARI_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        DARI_TANGGAL.EditValue = Date.Now
        SD_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True
        SD_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        SD_TANGGAL.EditValue = Date.Now
        TGL_SJ.Properties.Mask.UseMaskAsDisplayFormat = True
        TGL_SJ.Properties.Mask.EditMask = "dd-MMM-yyyy"
        ' DBNull leaves this date empty, unlike the range fields, which default to today.
        TGL_SJ.EditValue = DBNull.Value
        mulai = "2"
    End Sub
    Private Sub aturPO()
        BukaKoneksi()
        ' Distinct collapses the many detail lines of one order into one row. The id_bon less its
        ' last 2 digits is matched to the requisition number to find the warehouse.
        Dim da00 As New NpgsqlDataAdapter("select distinct po_pembelian.no_po,
	        po_pembelian.tanggal, 
	        po_pembelian.kodesup, 
	        supplier.nama, 
	        po_pembelian.pembayaran, 
	        po_pembelian.ppn, 
	        po_pembelian.ver_po
        from po_pembelian
	        join supplier on po_pembelian.kodesup = supplier.kodesup 
	        join detail_po on po_pembelian.no_po = detail_po.no_po 
	        join bon_permintaan on left(detail_po.id_bon,-2) = bon_permintaan.no_bon
	        join master_barang on detail_po.kode_barang = master_barang.kode_barang
        where po_pembelian.tanggal between @dari_tanggal 
            AND @sd_tanggal
	        and bon_permintaan.warehouse = @warehouse", myConnection)
        ' Dates are sent as year/month/day text with type Unknown, so the server converts them.
        ' BETWEEN includes both end days, so with both pickers on today, today's orders are still
        ' returned.
        da00.SelectCommand.Parameters.Add("@dari_tanggal", NpgsqlTypes.NpgsqlDbType.Unknown).Value = Format(DARI_TANGGAL.EditValue, "yyyy/MM/dd")
        da00.SelectCommand.Parameters.Add("@sd_tanggal", NpgsqlTypes.NpgsqlDbType.Unknown).Value = Format(SD_TANGGAL.EditValue, "yyyy/MM/dd")
        da00.SelectCommand.Parameters.Add("@warehouse", NpgsqlTypes.NpgsqlDbType.Unknown).Value = Convert.ToString(WAREHOUSE.EditValue)
        Dim ds00 As New DataSet()
        da00.Fill(ds00, "po_pembelian")
        TDataPO.Properties.DataSource = ds00.Tables("po_pembelian")
        TDataPO.Properties.DisplayMember = "no_po"
        ' Display and value are both no_po, so EditValue holds the order number.
        TDataPO.Properties.ValueMember = "no_po"
    End Sub
    Private Sub tombol_new_bbm_Click(sender As Object, e As EventArgs) Handles tombol_new_bbm.Click
        ' Dropping the list means the next view click has to query again through aturPO.
        TDataPO.Properties.DataSource = Nothing
        D1.DataSource = Nothing
        G1.Enabled = True
        tombol_new_bbm.Enabled = False
        ' Blanks the delivery fields so a new entry does not inherit the previous values.
        NO_SJ.Text = ""
        TGL_SJ.EditValue = DBNull.Value
        NO_POL.Text = ""
        SOPIR.Text = ""
    End Sub
End Class
