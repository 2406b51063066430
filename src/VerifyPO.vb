' A form that lists purchase order lines within a date range, with supplier, item and requisition
' data and computed totals. It also lets a user mark the focused order as verified or unverified
' from a right-click menu. The connection object is built once on load, and each action then
' reopens it through BukaKoneksi. Verify and unverify first check the s_ja permission table by
' current_user and this form's identifier, and skip the check for the user "postgres". Each then
' updates the order, writes a history row and reloads the grid.
Imports MyApp.Shared
Imports DevExpress.XtraEditors
Imports System.Data.Sql
Imports Npgsql
Imports DevExpress.Data
Imports DevExpress.XtraBars

Public Class VerifyPO
    ''' <summary>
    ''' Created only in koneksi, so BukaKoneksi and FormClosed assume the form has loaded first.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim lokasi_data As String
    Dim CMD As Npgsql.NpgsqlCommand
    ''' <summary>
    ''' Holds "&lt;assembly name&gt;.&lt;form name&gt;" and is matched against s_ja.kode2 to find
    ''' this form's permission row.
    ''' </summary>
    Dim frm As String = ""

    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New Npgsql.NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Always closes an open connection before reopening it, so every caller starts on a fresh
    ''' connection. If opening fails, the message is shown and the connection stays closed, which is
    ''' why callers check State afterwards.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            Try
                myConnection.Open()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    Private Sub po_pembelian_Load(sender As Object, e As EventArgs) Handles Me.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        Call koneksi()
        ' Both date editors start at today, so viewing data before changing them lists only
        ' today's orders.
        Me.Dt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Dt1.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.Dt1.EditValue = DateTime.Now
        Me.Dt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Dt2.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.Dt2.EditValue = DateTime.Now

    End Sub
    Private Sub aturD3()
        ' Returns silently after the error message if the database cannot be reached, and the grid
        ' keeps its old rows.
        Call BukaKoneksi()
        If myConnection.State <> ConnectionState.Open Then Exit Sub
        ' Disc is an amount, not a percent. With jumlah 2, harga 100 and disc 20, t_cur is 180.
        ' When ppn is 'Ya', t_ppn_cur is 18 and gt_cur is 198. With nt 15000, gt_rp is 2,970,000,
        ' and a null nt counts as 1. Only lines whose id_bon without its last 2 digits matches a
        ' requisition are listed. Both dates are inclusive.
        Dim da3 As New NpgsqlDataAdapter("select res1.*,
	        res1.jumlah * res1.harga - res1.disc AS t_cur,
	        case when res1.ppn = 'Ya' then '0.1' * (res1.jumlah * res1.harga - res1.disc) else '0' end AS t_ppn_cur,
	        case when res1.ppn = 'Ya' then '0.1' * (res1.jumlah * res1.harga - res1.disc) + (res1.jumlah * res1.harga - res1.disc) 
	        else res1.jumlah * res1.harga - res1.disc end AS gt_cur,
	        case when res1.ppn = 'Ya' then ('0.1' * (res1.jumlah * res1.harga - res1.disc) + (res1.jumlah * res1.harga - res1.disc)) * COALESCE(res1.nt, 1) 
	        else (res1.jumlah * res1.harga - res1.disc) * COALESCE(res1.nt, 1) end AS gt_rp
        from (SELECT distinct po_pembelian.no_po,
	        po_pembelian.tanggal,
	        po_pembelian.t_kirim,
	        po_pembelian.pembayaran,
	        po_pembelian.tujuan,
	        po_pembelian.ppn,
	        po_pembelian.nb,
	        po_pembelian.kodesup,
	        supplier.nama,
	        po_pembelian.mu,
	        po_pembelian.nilai_tukar as nt,
	        supplier.telp1,
	        supplier.fax,
	        supplier.alamat,
	        po_pembelian.eta,
	        detail_po.id_bon, 
	        detail_po.id as id_po, 
	        po_pembelian.ver_po,
	        detail_po.close_po,
	        po_pembelian.tgl_verify,
	        po_pembelian.jam_verify,
	        po_pembelian.jam_verify,
	        po_pembelian.nk_verify,
	        detail_po.no_po, 
	        detail_po.id, 
	        detail_po.kode_barang, 
	        master_barang.nama_barang, 
	        detail_po.jumlah, 
	        detail_po.harga, 
	        detail_po.disc, 
	        detail_po.satuan, 
	        detail_po.nama_barang1
        FROM po_pembelian
	        JOIN detail_po ON po_pembelian.no_po = detail_po.no_po
	        JOIN supplier ON po_pembelian.kodesup = supplier.kodesup
	        join bon_permintaan on left(detail_po.id_bon,-2) = bon_permintaan.no_bon
	        join master_barang on detail_po.kode_barang = master_barang.kode_barang
        where po_pembelian.tanggal between '" & Format(Dt1.EditValue, "yyyy/MM/dd") & "' 
	        AND '" & Format(Dt2.EditValue, "yyyy/MM/dd") & "' ) res1", myConnection)

        Dim ds3 As New DataSet
        ' The table is named "supplier" but holds one row per order line. The same name must be
        ' used when binding.
        da3.Fill(ds3, "supplier")
        D1.DataSource = ds3.Tables("supplier")
        ' The fixed widths are set after BestFitColumns so the long text columns stay at 300
        ' instead of the fitted width.
        D1View.BestFitColumns()
        D1NamaBarang.Width = 300
        D1NamaBarang1.Width = 300

        D1NamaSupplier.Width = 300
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles tombol_view_data.Click
        Call aturD3()
    End Sub

    Private Sub po_pembelian_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

    Private Sub PUP_Verify_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PUP_Verify.ItemClick
        Dim cek As NpgsqlDataReader
        ' Non-"postgres" users need an s_ja row for this form with simpan true. A missing row
        ' counts as locked too.
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            If myConnection.State <> ConnectionState.Open Then Exit Sub
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            cek = CMD.ExecuteReader(CommandBehavior.Default)
            If cek.Read Then
                If cek("simpan") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' From here on, any runtime error jumps to L0 and only its description is shown. This
        ' includes a null focused row when nothing is selected.
        On Error GoTo L0
        ' Reopening closes the connection the permission reader was using, so the update can run
        ' on it.
        Call BukaKoneksi()
        ' The verify date and time come from the client clock, while nk_verify comes from the
        ' database login.
        Dim sqlnya As String = "update po_pembelian set ver_po = True, 
            tgl_verify = '" & Format(Now, "yyyy-MM-dd") & "',
            jam_verify = '" & Format(Now, "HH:mm:ss") & "',
            nk_verify = current_user 
        where no_po = @no_po;"

        ' Both statements go in one command and share the single @no_po parameter, so the history
        ' row names the same order.
        sqlnya = sqlnya & vbCrLf & "insert into po_pembelian_hist (no_po, keterangan) 
            values (@no_po,'Verify Purchase Order');"

        Call BukaKoneksi()

        CMD = New NpgsqlCommand(sqlnya, myConnection)
        CMD.Parameters.AddWithValue("@no_po", D1View.GetFocusedDataRow()("no_po").ToString)
        CMD.ExecuteNonQuery()
        MsgBox("Purchase Order has been successfully verified.")
        Call aturD3()
        Exit Sub
L0:
        MsgBox(Err.Description)

    End Sub

    Private Sub PUP_Cancel_Verify_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PUP_Cancel_Verify.ItemClick
        Dim cek As NpgsqlDataReader
        ' Revoking a verification needs the hapus flag in the same s_ja row that verify checks for
        ' simpan.
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            If myConnection.State <> ConnectionState.Open Then Exit Sub
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            cek = CMD.ExecuteReader(CommandBehavior.Default)
            If cek.Read Then
                If cek("hapus") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        On Error GoTo L0
        Call BukaKoneksi()
        ' Clearing the date, time and user fields returns the order to its unverified state, and
        ' the history table records the change.
        Dim sqlnya As String = "update po_pembelian set ver_po = False, 
            tgl_verify = null,
            jam_verify = null,
            nk_verify = null 
        where no_po = @no_po;"

        sqlnya = sqlnya & vbCrLf & "insert into po_pembelian_hist (no_po, keterangan) 
            values (@no_po,'Unverify Purchase Order');"

        Call BukaKoneksi()

        CMD = New NpgsqlCommand(sqlnya, myConnection)
        CMD.Parameters.AddWithValue("@no_po", D1View.GetFocusedDataRow()("no_po").ToString)
        CMD.ExecuteNonQuery()
        MsgBox("Purchase Order verification has been revoked.")
        Call aturD3()
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' The menu opens only over a data row. Negative handles, such as group rows, get no menu,
        ' so the verify actions always have a focused order row.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            Me.PUP.ShowPopup(MousePosition)
        End If
    End Sub
    Private Sub RE_Harga_Leave(sender As Object, e As EventArgs) Handles RE_Harga1.Leave
        ' Puts back the two-decimal display mask that the ShowingEditor handler below removes
        ' while a cell is being edited.
        Me.RE_Harga1.MaskSettings.MaskExpression = "n2"
        Me.D1View.RefreshData()
        Me.D1View.BestFitColumns()
    End Sub

    Private Sub D1View_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles D1View.ShowingEditor
        ' Fires before any cell editor opens. Clearing the mask lets the price be typed without
        ' the n2 formatting until RE_Harga1 loses focus.
        Me.RE_Harga1.MaskSettings.MaskExpression = ""
        Me.D1View.RefreshData()
        Me.D1View.BestFitColumns()
    End Sub

End Class
