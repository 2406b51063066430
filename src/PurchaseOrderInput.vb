' A dialog that looks up earlier purchase-order lines for an item in PostgreSQL, checks an order
' quantity and unit price, and closes with OK when the checks pass. On load it builds the
' connection, fills grid D1 with matching supplier, item and price rows, and reads the tax rate
' into set_ppn1. That rate turns the tax-inclusive price into HARGA_SAT.
Imports Npgsql

Public Class PurchaseOrderInput
    Dim myConnection As NpgsqlConnection
    Dim lokasi_data As String

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub BukaKoneksi()
        ' An already open connection is closed and reopened, so each query starts on a freshly
        ' opened connection; myConnection must already exist from koneksi.
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub tombol_copy_Click(sender As Object, e As EventArgs) Handles tombol_copy.Click
        NAMA_BARANG1.Text = NAMA_BARANG.Text
    End Sub

    Dim CMD As NpgsqlCommand
    Dim set_ppn1 As Decimal
    Private Sub po_pembelian_input_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' koneksi must run first because aturD1 and BukaKoneksi both use myConnection.
        koneksi()
        aturD1()

        BukaKoneksi()
        CMD = New NpgsqlCommand("select set_ppn from set_ppn", myConnection)
        Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        ' If set_ppn has no row, set_ppn1 stays 0 and the inclusive price is copied to HARGA_SAT
        ' unchanged.
        If DR.Read Then
            set_ppn1 = DR.Item("set_ppn")
        End If
        DR.Close()

    End Sub

    Private Sub aturD1()
        Call BukaKoneksi()
        ' NAMA_BARANG must match exactly, while NAMA_BARANG1 is a case-insensitive substring, so
        ' an empty NAMA_BARANG1 matches any non-null nama_barang1.
        Dim da As New NpgsqlDataAdapter("SELECT distinct po_pembelian.kodesup,
	        supplier.nama,
	        detail_po.kode_barang,
	        master_barang.nama_barang,
	        detail_po.nama_barang1,
	        detail_po.harga,
            mu.keterangan as mu
        from po_pembelian 
	        join detail_po ON po_pembelian.no_po = detail_po.no_po
	        join supplier on po_pembelian.kodesup = supplier.kodesup
	        join master_barang on detail_po.kode_barang = master_barang.kode_barang
            join mu on po_pembelian.mu = mu.kode
        WHERE detail_po.nama_barang1 ilike '%' || @nama_barang1 || '%' and master_barang.nama_barang = @nama_barang limit 1000", myConnection)
        da.SelectCommand.Parameters.AddWithValue("@nama_barang1", NAMA_BARANG1.Text)
        da.SelectCommand.Parameters.AddWithValue("@nama_barang", NAMA_BARANG.Text)
        Dim ds As New DataSet
        da.Fill(ds, "v_po_pembelian")
        D1.DataSource = ds.Tables("v_po_pembelian")
        D1View.BestFitColumns()
    End Sub

    Private Sub input_grid()
        ' Commas are removed before Val, so "1,250" is read as 1250; checks run in order and the
        ' first failure leaves the dialog open.
        If Val(JML_ORDER.Text.Replace(",", "")) <= 0 Then
            MsgBox("Order quantity has not been entered")
            Exit Sub
        ElseIf Val(HARGA_SAT.EditValue) <= 0 Then
            MsgBox("Unit price has not been entered")
            Exit Sub
        ElseIf Val(JML_ORDER.Text.Replace(",", "")) > Val(KEKURANGAN.Text.Replace(",", "")) Then
            MsgBox("Order quantity exceeds the remaining request")
            Exit Sub
        ElseIf NAMA_BARANG1.Text = "" Then
            MsgBox("Item name # has not been entered")
            Exit Sub
        End If

        ' Setting DialogResult on a modal form closes it and returns OK to its caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub tombol_input_grid_Click(sender As Object, e As EventArgs) Handles tombol_input_grid.Click
        input_grid()
    End Sub

    Private Sub HARGA_SAT_Enter(sender As Object, e As EventArgs) Handles HARGA_SAT.Enter
        ' The mask is cleared while typing and restored to n2, two decimals, on leave.
        Me.HARGA_SAT.Properties.MaskSettings.MaskExpression = ""
    End Sub

    Private Sub HARGA_SAT_Leave(sender As Object, e As EventArgs) Handles HARGA_SAT.Leave
        Me.HARGA_SAT.Properties.MaskSettings.MaskExpression = "n2"
    End Sub

    Private Sub RE_Harga_Leave(sender As Object, e As EventArgs)
        RE_Harga.MaskSettings.MaskExpression = "n2"
        D1View.RefreshData()
        D1View.BestFitColumns()
    End Sub

    Private Sub D1View_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles D1View.ShowingEditor
        RE_Harga.MaskSettings.MaskExpression = ""
        D1View.RefreshData()
        D1View.BestFitColumns()
    End Sub

    Private Sub HARGA_SAT_INC_PPn_EditValueChanged(sender As Object, e As EventArgs) Handles HARGA_SAT_INC_PPn.EditValueChanged
        ' The rate is a fraction: with set_ppn1 = 0.11, an inclusive 111 gives 111 / 1.11 = 100.
        HARGA_SAT.Text = Val(HARGA_SAT_INC_PPn.EditValue) / Convert.ToDouble(set_ppn1 + 1)
    End Sub
End Class
