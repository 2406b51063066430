' Lists purchase orders in a master grid filtered by a date range, lets each order expand into two
' detail lists (line items and history), and lets a permitted user delete the focused order. The
' load handler builds the shared Npgsql connection and sets both dates to today. The view button
' then binds the grid to an instant-feedback LINQ source, whose query reads v_po_pembelian through
' a linq2db connection. Detail lists and the delete path run plain Npgsql commands on the shared
' connection, so they depend on the load handler having created it first.
Imports DevExpress.Data.Linq
Imports DevExpress.XtraGrid.Views.Grid
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.Mapping
Imports Npgsql

Public Class PurchaseOrderView

    ''' <summary>
    ''' Created once in koneksi and reopened by BukaKoneksi before each command; the detail adapters
    ''' also use it.
    ''' </summary>
    Private myConnection As NpgsqlConnection
    ''' <summary>
    ''' Connection string, kept so that every grid query can build its own linq2db connection from
    ''' it.
    ''' </summary>
    Dim lokasi_data As String
    Dim CMD As NpgsqlCommand
    Dim KODE_PO As String
    Dim STATUS As String

    Dim mulai As String = "1"



    Dim kode_Perusahaan As String
    Dim settings As Settings = New Settings
    Dim ifs As LinqInstantFeedbackSource
    ''' <summary>
    ''' Assembly name, a dot and the form's Name; used as kode2 when looking up delete rights in
    ''' s_ja.
    ''' </summary>
    Private frm As String = ""

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Closes an open connection before reopening it, so a reader left open by an earlier command
    ''' on this connection cannot block the next command.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()

        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub

    ''' <summary>
    ''' Puts the n2 mask back after editing, so prices show with two decimals and group separators
    ''' again.
    ''' </summary>
    Private Sub RE_Harga_Leave(sender As Object, e As EventArgs) Handles RE_Harga.Leave
        RE_Harga.MaskSettings.MaskExpression = "n2"
        D2View.RefreshData()
        D2View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Clears the price mask while an editor opens so the raw number can be typed; the Leave
    ''' handler restores it.
    ''' </summary>
    Private Sub D2View_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles D2View.ShowingEditor
        RE_Harga.MaskSettings.MaskExpression = ""
        D2View.RefreshData()
        D2View.BestFitColumns()
    End Sub


    Private Sub po_pembelian_Load(sender As Object, e As EventArgs) Handles Me.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + "." + Me.Name


        Call Koneksi()
        Dt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Dt1.Properties.Mask.EditMask = "dd-MMM-yyyy"
        ' Both dates default to today, so the first view lists only orders dated today.
        Dt1.EditValue = Date.Now
        Dt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Dt2.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Dt2.EditValue = Date.Now
    End Sub

    Private Sub PUP_Del_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PUP_Del.ItemClick
        ' The postgres user skips the rights lookup entirely.
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            ' Finds the rights row for the current database user and this form; a missing row is
            ' denied the same way as hapus = False.
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim LQ = CMD.ExecuteReader(CommandBehavior.Default)

            If LQ.Read() Then
                If LQ("hapus") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' From here any error, such as no focused row making ToString fail, shows its message
        ' instead of throwing.
        On Error GoTo Err_1
        If MsgBox("Do you want to cancel Purchase Order No : " & (D1View.GetFocusedRowCellValue("no_po").ToString()) & "?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Confirmation") = MsgBoxResult.Ok Then
            ' Removes only the po_pembelian row with the focused order number.
            Dim qe As String = "delete from po_pembelian where no_po = @no_po;"
            BukaKoneksi()
            CMD = New NpgsqlCommand(qe, myConnection)
            CMD.Parameters.AddWithValue("@no_po", D1View.GetFocusedRowCellValue("no_po").ToString())
            CMD.ExecuteNonQuery()
            MsgBox("Data has been successfully cancelled.")
            ' Rebinds the grid with a fresh source so the deleted order disappears.
            aturD1()
            Exit Sub
        End If
        Exit Sub
Err_1:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Each call creates a new instant-feedback source keyed on no_po, which matches the mapped
    ''' primary key, and attaches the master-detail handlers.
    ''' </summary>
    Private Sub aturD1()
        ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "no_po"
        AddHandler ifs.GetQueryable, AddressOf ifs_GetQueryable
        D1.DataSource = ifs
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.OptionsView.ShowAutoFilterRow = True

        AddHandler D1View.MasterRowGetRelationCount, AddressOf D1View_MasterRowGetRelationCount
        AddHandler D1View.MasterRowGetRelationName, AddressOf D1View_MasterRowGetRelationName
        AddHandler D1View.MasterRowGetChildList, AddressOf D1View_MasterRowGetChildList
        AddHandler D1View.MasterRowExpanded, AddressOf D1View_MasterRowExpanded

    End Sub

    Private Sub D1View_MasterRowGetRelationCount(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.MasterRowGetRelationCountEventArgs)
        ' Every order row offers two relations: index 0 is the line items, index 1 the history.
        e.RelationCount = 2
    End Sub


    Private Sub D1View_MasterRowGetRelationName(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.MasterRowGetRelationNameEventArgs)
        If e.RelationIndex = 0 Then
            e.RelationName = "Purchase Order Detail"
        ElseIf e.RelationIndex = 1 Then
            e.RelationName = "Purchase Order History"
        End If
    End Sub

    Private Sub D1View_MasterRowGetChildList(ByVal sender As Object, ByVal e As MasterRowGetChildListEventArgs)
        ' The order number of the expanding row is the parameter for both detail queries.
        Dim currentId As String = D1View.GetRowCellValue(e.RowHandle, "no_po").ToString()

        Select Case e.RelationIndex
            Case 0
                Dim Qe = "SELECT detail_po.close_po, 
	                    detail_po.id_bon, 
	                    detail_po.no_po, 
	                    detail_po.id as id_po, 
	                    detail_po.kode_barang, 
	                    master_barang.nama_barang, 
	                    detail_po.jumlah, 
	                    detail_po.harga, 
	                    detail_po.disc, 
	                    detail_po.satuan, 
	                    detail_po.nama_barang1,
	                    detail_po.os_po
                    FROM detail_po
	                    join master_barang on detail_po.kode_barang = master_barang.kode_barang
                    where detail_po.no_po = @eqNum"
                ' Fill opens the connection if it is closed and restores its earlier state
                ' afterwards, so no BukaKoneksi call is needed here.
                Dim da As NpgsqlDataAdapter = New NpgsqlDataAdapter(Qe, myConnection)
                da.SelectCommand.Parameters.AddWithValue("@eqNum", currentId)
                Dim willBeMasterTable As DataTable = New DataTable()
                da.Fill(willBeMasterTable)
                e.ChildList = willBeMasterTable.DefaultView
            Case 1
                Dim Qe = "select tanggal,
                        jam,
                        nk,
                        keterangan,
                        jumlah as qty,
                        id_po,
                        alasan
                    from po_pembelian_hist
                    where no_po = @eqNum"
                Dim da As NpgsqlDataAdapter = New NpgsqlDataAdapter(Qe, myConnection)
                da.SelectCommand.Parameters.AddWithValue("@eqNum", currentId)
                Dim willBeDetailTable As DataTable = New DataTable()
                da.Fill(willBeDetailTable)
                e.ChildList = willBeDetailTable.DefaultView
        End Select
    End Sub

    Private Sub D1View_MasterRowExpanded(ByVal sender As Object, ByVal e As CustomMasterRowEventArgs)
        ' Sizes columns only when the expanded detail is a GridView.
        Dim detailView As GridView = TryCast(D1View.GetDetailView(e.RowHandle, e.RelationIndex), GridView)
        If detailView IsNot Nothing Then
            detailView.BestFitColumns()
        End If
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' Negative row handles (group rows, auto-filter row) are excluded, so the delete menu only
        ' opens on real order rows.
        If e.HitInfo.InRow = True And e.HitInfo.RowHandle >= 0 Then
            PUP.ShowPopup(MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' The instant-feedback source loads rows asynchronously, so columns are fitted once loading
    ''' completes.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub

    Private Sub tombol_view_data_Click(sender As Object, e As EventArgs) Handles tombol_view_data.Click
        aturD1()
    End Sub

    Private Sub ifs_GetQueryable(s As Object, eargs As GetQueryableEventArgs)
        ' A new linq2db connection is built for each query request from the stored connection
        ' string.
        Dim db As PgDbPOPembelian = New PgDbPOPembelian(lokasi_data)
        Dim tgl_awal As Date = CDate(Dt1.EditValue).Date
        ' Only the start date is cut to midnight; the end keeps its time of day. With the
        ' defaults, the range runs from today at 00:00 to the moment the form loaded.
        Dim tgl_akhir As Date = Dt2.EditValue


        eargs.QueryableSource = db.po_pembelians.Where(Function(x) x.tanggal >= tgl_awal AndAlso x.tanggal <= tgl_akhir)

    End Sub

    ''' <summary>
    ''' Read-only mapping of the v_po_pembelian view; no_po is the key the grid source uses to
    ''' identify rows.
    ''' </summary>
    <Table("v_po_pembelian")>
    Public Class po_pembelian
        <Column("no_po"), PrimaryKey, Identity>
        Public Property no_po() As String
        <Column("tanggal")>
        Public Property tanggal() As Date
        <Column("t_kirim")>
        Public Property t_kirim() As Date
        <Column("tujuan")>
        Public Property tujuan() As String
        <Column("ppn")>
        Public Property ppn() As String
        <Column("nb")>
        Public Property nb() As String
        <Column("kodesup")>
        Public Property kodesup() As String
        <Column("nama")>
        Public Property nama() As String
        <Column("eta")>
        Public Property eta() As Date
        <Column("ver_po")>
        Public Property ver_po() As Boolean
        <Column("subtotal")>
        Public Property subtotal() As Decimal
        <Column("total_disc")>
        Public Property total_disc() As Decimal
        <Column("total_ppn")>
        Public Property total_ppn() As Decimal
        <Column("grandtotal")>
        Public Property grandtotal() As Decimal
        <Column("pembayaran")>
        Public Property pembayaran() As Integer
        <Column("syarat_pembayaran")>
        Public Property syarat_pembayaran() As String
        <Column("mu")>
        Public Property mu() As String
    End Class

    ''' <summary>
    ''' linq2db connection using the PostgreSQL provider, exposing the mapped view as a queryable
    ''' table.
    ''' </summary>
    Public Class PgDbPOPembelian
        Inherits DataConnection

        Public Sub New(ByVal connStr As String)
            MyBase.New("PostgreSQL", connStr)
        End Sub

        Public ReadOnly Property po_pembelians() As ITable(Of po_pembelian)
            Get
                Return Me.GetTable(Of po_pembelian)()
            End Get
        End Property
    End Class

End Class
