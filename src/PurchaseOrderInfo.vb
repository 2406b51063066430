' Looks up the purchase prices of one item code between two dates and shows them in a
' master-detail grid. The search button runs two PostgreSQL queries through tampungTabel: a
' min/avg/max price summary per supplier and currency, and the individual order lines, newest
' first. The two tables are linked in one DataSet by supplier code and currency text, so each
' summary row expands into its own lines. The Load handler must build the connection before any
' query runs, and every query reopens and then closes it.
Imports DevExpress.Data.Mask
Imports DevExpress.XtraGrid.Views.Grid
Imports MyApp.Shared
Imports Npgsql

Public Class PurchaseOrderInfo
    Inherits DevExpress.XtraEditors.XtraForm

    Private myConnection As NpgsqlConnection
    Private lokasi_data As String
    Dim CMD As NpgsqlCommand
    Dim frm As String = ""

    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Closes an already open connection before reopening it. Only the Open and Closed states are
    ''' handled.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub

    Private Sub po_pembelian_info_Load(sender As Object, e As EventArgs) Handles Me.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Name
        koneksi()

        ' Both dates display like 05-Mar-2024 and start at today, so the first search covers only
        ' today's orders.
        Dt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Dt1.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Dt1.EditValue = DateTime.Now

        Dt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Dt2.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Dt2.EditValue = DateTime.Now

    End Sub

    ''' <summary>
    ''' Restores the two-decimal number mask once editing ends, and refreshes the grid so prices
    ''' redraw with it.
    ''' </summary>
    Private Sub RE_Harga_Leave(sender As Object, e As EventArgs) Handles RE_Harga.Leave
        RE_Harga.MaskSettings.MaskExpression = "n2"
        D11View.RefreshData()
    End Sub

    ''' <summary>
    ''' Clears the mask before a cell editor opens, so the raw price is edited.
    ''' </summary>
    Private Sub D11View_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles D11View.ShowingEditor
        RE_Harga.MaskSettings.MaskExpression = ""
        D11View.RefreshData()
    End Sub

    Public Function tampungTabel(query As String) As DataTable
        Call BukaKoneksi()
        Dim dTable As New DataTable()
        Dim myAdapter As New NpgsqlDataAdapter()
        myAdapter.SelectCommand = New NpgsqlCommand(query, myConnection)
        myAdapter.Fill(dTable)
        myConnection.Close()
        Return dTable
    End Function

    Private Function tampungTabel(query As String, kodeBarang As String) As DataTable
        Call BukaKoneksi()
        Dim dTable As New DataTable()
        Dim myAdapter As New NpgsqlDataAdapter()
        myAdapter.SelectCommand = New NpgsqlCommand(query, myConnection)
        myAdapter.SelectCommand.Parameters.AddWithValue("kode_barang", If(kodeBarang, ""))
        myAdapter.Fill(dTable)
        myConnection.Close()
        Return dTable
    End Function

    Private Sub aturD1()
        Dim sMaster, sDetail As String
        sMaster = ""
        sDetail = ""

        ' Dates go into the text as yyyy/MM/dd, and between includes both ends. Grouping by
        ' supplier and currency means two IDR prices of 100 and 120 from one supplier give min
        ' 100, avg 110 and max 120.
        sMaster = "select po_pembelian.kodesup,
	        supplier.nama,
	        mu.keterangan as mu, 
	        min(detail_po.harga) as min, 
	        avg(detail_po.harga) as avg, 
	        max(detail_po.harga) as max
        from po_pembelian
	        join supplier on po_pembelian.kodesup = supplier.kodesup
	        join detail_po on po_pembelian.no_po = detail_po.no_po
	        join mu on po_pembelian.mu = mu.kode
        where detail_po.kode_barang = @kode_barang and po_pembelian.tanggal between '" & Format(Dt1.EditValue, "yyyy/MM/dd") & "' AND '" & Format(Dt2.EditValue, "yyyy/MM/dd") & "'
        group by po_pembelian.kodesup, supplier.nama, mu.keterangan"

        ' Keeps kodesup and mu so the relation can match these lines to their summary row.
        sDetail = "select po_pembelian.kodesup,
	        mu.keterangan as mu, 
	        po_pembelian.tanggal,
	        detail_po.harga, 
	        detail_po.disc, 
	        detail_po.nama_barang1
        from po_pembelian
	        join detail_po on po_pembelian.no_po = detail_po.no_po
	        join mu on po_pembelian.mu = mu.kode
        where detail_po.kode_barang = @kode_barang and po_pembelian.tanggal between '" & Format(Dt1.EditValue, "yyyy/MM/dd") & "' AND '" & Format(Dt2.EditValue, "yyyy/MM/dd") & "'
        order by po_pembelian.tanggal desc"

        Dim DataSet As New DataSet
        ' Both queries use the current item code text, so the summary and lines always describe
        ' the same item.
        Dim master = tampungTabel(sMaster, KODE_BARANG.Text)
        Dim detail = tampungTabel(sDetail, KODE_BARANG.Text)

        master.TableName = "po"
        detail.TableName = "po_d"

        DataSet.Tables.Add(master)
        DataSet.Tables.Add(detail)

        ' This name must match GridLevelNode1.RelationName, or expanded rows will not use D11View.
        DataSet.Relations.Add("Trancsaction Detail", _
            {master.Columns("kodesup"), master.Columns("mu")}, _
            {detail.Columns("kodesup"), detail.Columns("mu")})
        ' Each search binds a new DataSet and replaces the previous results.
        D1.DataSource = DataSet
        D1.DataMember = "po"

        D1View.BestFitColumns()
    End Sub

    Private Sub tombol_cari_data_Click(sender As Object, e As EventArgs) Handles tombol_cari_data.Click
        aturD1()
    End Sub

    Private Sub D1View_MasterRowExpanded(sender As Object, _
    e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles D1View.MasterRowExpanded
        ' Detail views exist only once a row is expanded, so their columns are fitted here rather
        ' than in aturD1.
        Dim view As GridView = CType(sender, GridView)
        Dim detailView As GridView = CType(view.GetDetailView(e.RowHandle, e.RelationIndex), GridView)
        If detailView IsNot Nothing Then
            detailView.BestFitColumns()
        End If
    End Sub


End Class
