' Lists purchase-order lines in a date range and lets a user close or reopen one line from a
' right-click menu, logging each change with a reason. On load the form builds its connection and
' sets both date pickers to today. The view button runs aturD3, which fills grid D1 from one query
' over orders, lines, suppliers, requisitions and items. Both menu actions share one connection
' and one command field. Each checks the user's s_ja permission row for this form, asks for a
' reason, re-reads the focused line, then runs one batch that updates detail_po and writes a
' po_pembelian_hist row before reloading the grid.
Imports System.Deployment.Internal
Imports System.Diagnostics
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql
Imports NpgsqlTypes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Public Class ClosePurchaseOrder
    ''' <summary>
    ''' Single connection shared by every query on the form; it is created in koneksi on load and
    ''' reopened by BukaKoneksi before each command.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim lokasi_data As String
    ''' <summary>
    ''' Reused for each statement; every handler assigns a new command to it rather than clearing
    ''' parameters.
    ''' </summary>
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' Only builds the connection object from the global connection string without opening it, so
    ''' BukaKoneksi must run before any query.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Closing first, then opening, means each query starts on a freshly opened connection,
    ''' whatever state the last query left it in.
    ''' </summary>
    Private Sub BukaKoneksi()
        If (myConnection.State = ConnectionState.Open) Then
            myConnection.Close()
        End If
        If (myConnection.State = ConnectionState.Closed) Then
            myConnection.Open()
        End If
    End Sub
    ''' <summary>
    ''' The menu appears only for a click inside a data row with a non-negative handle, so it does
    ''' not open over empty space or special rows.
    ''' </summary>
    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PUP.ShowPopup(Control.MousePosition)
        End If
    End Sub
    ''' <summary>
    ''' Key for the s_ja permission lookup: assembly name, a dot, then the form name, e.g. assembly
    ''' App and form ClosePurchaseOrder give App.ClosePurchaseOrder.
    ''' </summary>
    Dim frm As String = ""
    Private Sub po_pembelian_Load(sender As Object, e As EventArgs) Handles Me.Load
        frm = Reflection.Assembly.GetExecutingAssembly().GetName.Name + "." + Me.Name
        koneksi()
        ' Both pickers show dd-MMM-yyyy and start at today, so viewing straight away lists only
        ' today's orders.
        Dt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Dt1.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Dt1.EditValue = Date.Now
        Dt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Dt2.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Dt2.EditValue = Date.Now
    End Sub
    ''' <summary>
    ''' Restores the two-decimal n2 mask that D1View_ShowingEditor removes, then refreshes and
    ''' refits the columns to the formatted width.
    ''' </summary>
    Private Sub RE_Harga_Leave(sender As Object, e As EventArgs)
        RE_Harga.MaskSettings.MaskExpression = "n2"
        D1View.RefreshData()
        D1View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Clears the price mask whenever any cell editor opens, so the raw number is edited without n2
    ''' formatting.
    ''' </summary>
    Private Sub D1View_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles D1View.ShowingEditor
        RE_Harga.MaskSettings.MaskExpression = ""
        D1View.RefreshData()
        D1View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Reloads the grid for the Dt1 to Dt2 range. Both ends are inclusive through between on date
    ''' casts, so the same day on both pickers returns that day's orders.
    ''' </summary>
    Private Sub aturD3()
        BukaKoneksi()
        ' t_cur is jumlah × harga − disc, so disc is an amount, not a percent. With ppn = 'Ya' and
        ' set_ppn as a fraction: 10 × 1,500 − 1,000 = 14,000, set_ppn 0.11 gives t_ppn_cur 1,540,
        ' gt_cur 15,540, and gt_rp 15,540 × nt. The inner joins drop lines with no matching
        ' requisition (id_bon without its last 2 digits) or item.
        Dim DA As New NpgsqlDataAdapter("select res1.*,
	        case when res1.ppn = 'Ya' then res1.set_ppn * res1.t_cur else '0' end AS t_ppn_cur,
	        case when res1.ppn = 'Ya' then res1.set_ppn * res1.t_cur + res1.t_cur else res1.t_cur end AS gt_cur,
	        case when res1.ppn = 'Ya' then (res1.set_ppn * res1.t_cur + res1.t_cur) * res1.nt else res1.t_cur * res1.nt end AS gt_rp
        from (SELECT po_pembelian.no_po,
	        po_pembelian.tanggal,
	        po_pembelian.t_kirim,
	        po_pembelian.pembayaran,
	        po_pembelian.tujuan,
	        po_pembelian.ppn,
	        po_pembelian.nb,
	        po_pembelian.kodesup,
	        supplier.nama,
	        po_pembelian.mu,
	        supplier.telp1,
	        supplier.fax,
	        supplier.alamat,
	        po_pembelian.eta,
	        po_pembelian.ver_po,
	        po_pembelian.tgl_verify,
	        po_pembelian.jam_verify,
	        po_pembelian.nk_verify,
	        po_pembelian.jam_verify,
	        po_pembelian.nk_verify,
	        po_pembelian.nilai_tukar AS nt,
	        detail_po.tgl_close,
	        detail_po.jam_close,
	        detail_po.nk_close, 
	        detail_po.close_po, 
	        detail_po.id_bon, 
	        detail_po.id as id_po, 
	        detail_po.kode_barang, 
	        master_barang.nama_barang, 
	        detail_po.jumlah, 
	        detail_po.harga, 
	        detail_po.disc, 
	        detail_po.satuan, 
	        detail_po.nama_barang1,
	        detail_po.jumlah * detail_po.harga - detail_po.disc AS t_cur,
	        po_pembelian.set_ppn
        FROM po_pembelian
	        JOIN detail_po ON po_pembelian.no_po = detail_po.no_po
	        JOIN supplier ON po_pembelian.kodesup = supplier.kodesup
	        join bon_permintaan on left(detail_po.id_bon,-2) = bon_permintaan.no_bon
	        join master_barang on detail_po.kode_barang = master_barang.kode_barang
        where po_pembelian.tanggal between CAST(@dt1 AS date) 
            AND CAST(@dt2 AS date)) res1
        order by res1.no_po asc", myConnection)
        ' Dates are passed as yyyy/MM/dd text and cast to date in SQL, so only the day part of
        ' each picker value counts.
        DA.SelectCommand.Parameters.AddWithValue("@dt1", Format(Dt1.EditValue, "yyyy/MM/dd"))
        DA.SelectCommand.Parameters.AddWithValue("@dt2", Format(Dt2.EditValue, "yyyy/MM/dd"))
        Dim DS As New DataSet
        ' The table name supplier is only the key used to fetch it back on the next line; its rows
        ' are order lines.
        DA.Fill(DS, "supplier")
        D1.DataSource = DS.Tables("supplier")
        D1View.BestFitColumns()
    End Sub
    Private Sub tombol_view_data_Click(sender As Object, e As EventArgs) Handles tombol_view_data.Click
        aturD3()
    End Sub
    Private Sub po_pembelian_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub
    Private Sub PUP_Close_PO_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PUP_Close_PO.ItemClick
        ' The postgres login skips the lookup. Any other user needs an s_ja row for current_user
        ' and this form with simpan true; a missing row or false stops the action.
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim CEK As NpgsqlDataReader = CMD.ExecuteReader
            If CEK.Read Then
                If CEK.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' Empty or whitespace-only input stops here before anything is read or written, and so
        ' does Cancel, since InputBox then returns an empty string.
        Dim closeReason As String = InputBox("Please enter the reason for closing the PO:", "Close PO Reason")
        If String.IsNullOrWhiteSpace(closeReason) Then
            XtraMessageBox.Show("Close reason must be filled in.")
            Return
        End If

        ' From here on, any runtime error, such as a focused row lacking id_po or no_po, jumps to
        ' L0 and is shown as a message instead of being thrown.
        On Error GoTo L0
        Dim strIDPO As String = D1View.GetFocusedRowCellValue("id_po").ToString
        Dim strNoPO As String = D1View.GetFocusedRowCellValue("no_po").ToString

        BukaKoneksi()
        ' Only open lines with outstanding quantity can be closed. The os_po read here is what the
        ' history row stores as jumlah.
        CMD = New NpgsqlCommand("select detail_po.id as id_po,
                                    detail_po.os_po as qty
                             from detail_po
                             where detail_po.id = @id_po 
                               and detail_po.os_po > 0
                               and detail_po.close_po is not true", myConnection)
        CMD.Parameters.AddWithValue("@id_po", strIDPO)
        Dim R_PO_Pembelian As NpgsqlDataReader = CMD.ExecuteReader
        If R_PO_Pembelian.Read Then
            Dim qty As Decimal = R_PO_Pembelian.Item("qty")
            ' The update and the history insert travel as one command text and run in a single
            ' ExecuteNonQuery. The close date and time come from the client clock, while nk_close
            ' takes the database login.
            Dim sqlUpdateDetailPO As String = "update detail_po set close_po = True, 
                                  tgl_close = '" & Format(Now(), "yyyy-MM-dd") & "',
                                  jam_close = '" & Format(Now(), "HH:mm:ss") & "',
                                  nk_close = current_user
             where id = @id_po;
insert into po_pembelian_hist (no_po, alasan, jumlah, id_po, keterangan) 
             values (@no_po, @alasan, @jumlah, @id_po, 'Close Purchase Order');"
            ' Reopening the connection also closes the R_PO_Pembelian reader still open on it
            ' before the update runs on the same connection.
            BukaKoneksi()
            CMD = New NpgsqlCommand(sqlUpdateDetailPO, myConnection)
            CMD.Parameters.AddWithValue("@id_po", strIDPO)
            CMD.Parameters.AddWithValue("@no_po", strNoPO)
            CMD.Parameters.AddWithValue("@alasan", closeReason)
            CMD.Parameters.AddWithValue("@jumlah", qty)
            CMD.ExecuteNonQuery()

            MsgBox("Purchase Order closed successfully.")
            ' Reloads with the current date range so the line's close fields show the new state.
            aturD3()
        Else
            ' Reached when the line is already closed, has os_po of zero or less, or no longer
            ' exists.
            XtraMessageBox.Show("Cannot process. Outstanding PO is empty.")
            Exit Sub
        End If
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Reverses a close. It requires hapus permission rather than simpan and accepts any line with
    ''' close_po true, whatever its outstanding quantity. It clears the close date, time and user,
    ''' and logs a Reopen history row.
    ''' </summary>
    Private Sub PUP_Cancel_Close_PO_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PUP_Cancel_Close_PO.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim CEK As NpgsqlDataReader = CMD.ExecuteReader
            If CEK.Read Then
                If CEK.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        Dim closeReason As String = InputBox("Please enter the reason for reopen the PO:", "Close PO Reason")
        If String.IsNullOrWhiteSpace(closeReason) Then
            XtraMessageBox.Show("Reopen reason must be filled in.")
            Return
        End If

        On Error GoTo L0
        Dim strIDPO As String = D1View.GetFocusedRowCellValue("id_po").ToString
        Dim strNoPO As String = D1View.GetFocusedRowCellValue("no_po").ToString

        BukaKoneksi()
        ' Unlike closing, there is no os_po filter, so a fully received line that was closed can
        ' still be reopened.
        CMD = New NpgsqlCommand("select detail_po.id as id_po,
                                    detail_po.os_po as qty
                             from detail_po
                             where detail_po.id = @id_po 
                               and detail_po.close_po = True", myConnection)
        CMD.Parameters.AddWithValue("@id_po", strIDPO)
        Dim R_PO_Pembelian As NpgsqlDataReader = CMD.ExecuteReader
        If R_PO_Pembelian.Read Then
            ' Logged as read, so reopening a line with os_po 0 records jumlah 0 in the history.
            Dim qty As Decimal = R_PO_Pembelian.Item("qty")
            Dim sqlUpdateDetailPO As String = "update detail_po set close_po = False, 
                                  tgl_close = null,
                                  jam_close = null,
                                  nk_close = null
             where id = @id_po;
insert into po_pembelian_hist (no_po, alasan, jumlah, id_po, keterangan) 
             values (@no_po, @alasan, @jumlah, @id_po, 'Reopen Purchase Order');"
            BukaKoneksi()
            CMD = New NpgsqlCommand(sqlUpdateDetailPO, myConnection)
            CMD.Parameters.AddWithValue("@id_po", strIDPO)
            CMD.Parameters.AddWithValue("@no_po", strNoPO)
            CMD.Parameters.AddWithValue("@alasan", closeReason)
            CMD.Parameters.AddWithValue("@jumlah", qty)
            CMD.ExecuteNonQuery()

            MsgBox("Reopen Purchase Order successfully.")
            aturD3()
        Else
            ' Reached when the line is still open or no longer exists.
            XtraMessageBox.Show("Cannot process. PO not closed.")
            Exit Sub
        End If
        Exit Sub
L0:
        ' Shows the error text only; statements that ran before the failure are not rolled back
        ' here.
        MsgBox(Err.Description)
    End Sub
End Class
