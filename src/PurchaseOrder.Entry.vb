Imports MyApp.Shared.GlobalConfig
Imports Npgsql
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class PurchaseOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the item grid as 200 empty slots, dropping every line already entered. The rest of
    ''' the class treats a row with an empty kode as a free slot.
    ''' </summary>
    Private Sub aturD2()
        BukaKoneksi()
        Dim TSQL As String
        Dim DA As NpgsqlDataAdapter
        Dim DS As DataSet


        ' The casts give each column a type even though every value is null. Numeric cells then
        ' accept numbers, and text cells return "" through ToString.
        TSQL = "select null:: text as kode,
            null:: text as nama_barang,
            null:: numeric as qty,
            null:: text as satuan,
            null:: numeric as harga,
            null:: numeric as disc,
            null:: numeric as jml_currency,
            null:: text as id_bon,
            null:: text as nama_barang1,
            null:: numeric as harga_inc_ppn
        from generate_series(1,200)"

        DA = New NpgsqlDataAdapter(TSQL, myConnection)
        DS = New DataSet
        DA.Fill(DS, "photo1")
        D2.DataSource = DS.Tables("photo1")
        D2View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Resets the form for a new order. NO_PO is cleared here and is only assigned by Auto during
    ''' saving. aturD2 must run before RefreshInput so the subtotal drops to 0. aturD1 then reloads
    ''' the requisitions for the chosen period.
    ''' </summary>
    Private Sub bersih()
        NO_PO.Text = ""
        TUJUAN_KIRIM.Text = ""
        TOP1.Text = "0"
        TSupplier.EditValue = ""
        NB.Text = ""
        ETD.EditValue = DBNull.Value
        TGL_PO.EditValue = Date.Now
        ETA.EditValue = DBNull.Value

        aturD2()
        SYARAT_PEMBAYARAN.Text = ""
        RefreshInput()

        aturD1()
    End Sub

    Private Sub tombol_baru_Click(sender As Object, e As EventArgs) Handles tombol_baru.Click
        bersih()
    End Sub

    ''' <summary>
    ''' Recomputes all totals from scratch. The discount is per unit, so it is multiplied by qty.
    ''' For example, one row with qty 2, harga 100 and disc 5 gives subtotal 200 and total_disc 10.
    ''' At a rate of 0.1 with PPN checked, total_ppn is 19 and grandtotal is 209.
    ''' </summary>
    Private Sub hitung()
        subtotal = 0
        total_disc = 0
        total_pph = 0
        total_ppn = 0

        ' DataRowCount and row handles cover only rows that pass the filter. Clearing the filter
        ' first makes the loop see every slot.
        D2View.ClearColumnsFilter()

        For z = 0 To D2View.DataRowCount - 1
            ' Rows with an empty kode are free slots and add nothing.
            If D2View.GetRowCellValue(z, "kode").ToString() = "" Then
            Else
                Dim qty1 As Decimal = Val(D2View.GetRowCellValue(z, "qty"))
                Dim harga1 As Decimal = Val(D2View.GetRowCellValue(z, "harga"))
                Dim disc1 As Decimal = Val(D2View.GetRowCellValue(z, "disc"))

                subtotal = subtotal + (qty1 * harga1)
                total_disc = total_disc + (qty1 * disc1)

            End If
        Next

        ' The tax is computed on the amount after discount. When PPN is unchecked it stays 0.
        If PPN.Checked = True Then
            total_ppn = (subtotal - total_disc) * set_ppn1
        End If

        ' total_pph is reset to 0 above and is never set in this method, so nothing is subtracted
        ' for it here.
        grandtotal = subtotal + total_ppn - total_disc - total_pph
    End Sub
    Private Sub simpan()
        ' Saving is checked against the simpan column of s_ja, not view1. A user who may view the
        ' form can still be refused here.
        If nama_user <> "postgres" Then
            BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            ' When frm is Nothing an empty string is sent, which matches no row unless one exists
            ' with an empty kode2.
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Dim RD2 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If RD2.Read = True Then
                If RD2!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' From here on, any runtime error jumps to tr, shows its message, and leaves the form as
        ' it was. The permission check above is not covered by this handler.
        On Error GoTo tr
        Dim file As String
        Dim cek2 As String
        Dim ppn_x1 As String

        D2View.ClearColumnsFilter()

        ' cek2 stays "1" only when every slot is empty. The loop stops at the first filled one.
        cek2 = "1"

        For z = 0 To D2View.DataRowCount - 1
            If D2View.GetRowCellValue(z, "kode").ToString() = "" Then
            Else
                cek2 = "2"
                Exit For
            End If
        Next

        If cek2 = "1" Then
            MsgBox("Empty Data")
            Exit Sub
        End If

        ' Auto must run first so NO_PO holds the new number before it is written into every
        ' statement below. hitung then refreshes the totals stored in the header.
        Auto()
        hitung()

        ppn_x1 = "Ya"
        If PPN.Checked = False Then
            ppn_x1 = "Tidak"
        End If

        ' The tax flag is stored as the words Ya or Tidak. set_ppn1 is stored as well, so the
        ' header keeps the rate that was used for its total.
        file = "insert into po_pembelian (no_po, kodesup, t_kirim, pembayaran, tujuan, ppn, nb, eta, syarat_pembayaran, 
            subtotal, total_ppn, grandtotal, set_ppn, total_disc, nilai_tukar, mu)
            values ('" & NO_PO.Text.Replace("'", "''") & "','" & Convert.ToString(TSupplier.EditValue).Replace("'", "''") & "','" & Format(ETD.EditValue, "yyyy-MM-dd") & "','" & Val(TOP1.Text.Replace(",", "")) & "','" & TUJUAN_KIRIM.Text.Replace("'", "''") & "','" & ppn_x1 & "','" & NB.Text.Replace("'", "''") & "','" & Format(ETA.EditValue, "yyyy-MM-dd") & "','" & SYARAT_PEMBAYARAN.Text.Replace("'", "''") & "','" & subtotal & "','" & total_ppn & "','" & grandtotal & "','" & set_ppn1 & "','" & total_disc & "','" & Val(NILAI_TUKAR.Text.Replace(",", "")) & "','" & Convert.ToString(TMataUang.EditValue).Replace("'", "''") & "');"

        ' All statements are appended to one string and sent as a single command, so the header,
        ' the history row and the details go to the database together.
        file = file + "
insert into po_pembelian_hist (no_po, keterangan)
            values ('" & NO_PO.Text.Replace("'", "''") & "','Create Purchase Order');"

        For z = 0 To D2View.DataRowCount - 1
            If D2View.GetRowCellValue(z, "kode").ToString() = "" Then
            Else
                Dim qty2 As Decimal = Val(D2View.GetRowCellValue(z, "qty").ToString().Replace(",", ""))

                ' Each detail id is NO_PO followed by the 1-based row number padded to three
                ' digits. For example, the slot at z = 4 gets suffix "005", while urut stores the
                ' 0-based 4. os_po starts equal to the ordered quantity.
                file = file + "
insert into detail_po (id, no_po, urut, kode_barang, satuan, jumlah, harga, id_bon, disc, nama_barang1, os_po)
                        values ('" & NO_PO.Text.Replace("'", "''") & Microsoft.VisualBasic.Right("000" & Microsoft.VisualBasic.Trim$(Str$(z + 1)), 3) & "','" & NO_PO.Text.Replace("'", "''") & "','" & z & "','" & D2View.GetRowCellValue(z, "kode").ToString().Replace("'", "''") & "','" & D2View.GetRowCellValue(z, "satuan").ToString().Replace("'", "''") & "','" & Val(D2View.GetRowCellValue(z, "qty").ToString().Replace(",", "")) & "','" & Val(D2View.GetRowCellValue(z, "harga")) & "','" & D2View.GetRowCellValue(z, "id_bon").ToString().Replace("'", "''") & "','" & Val(D2View.GetRowCellValue(z, "disc").ToString().Replace(",", "")) & "','" & D2View.GetRowCellValue(z, "nama_barang1").ToString().Replace("'", "''") & "','" & qty2 & "');"

            End If
        Next

        ' Reopening drops the reader left open by Auto so the insert can run on the same
        ' connection.
        BukaKoneksi()

        CMD = New NpgsqlCommand(file, myConnection)
        CMD.ExecuteNonQuery()

        MsgBox("Purchase order has been successfully processed")
        ' On success the form is cleared for the next order. This also reloads the requisition
        ' list, which may now show lower outstanding quantities.
        bersih()

        Exit Sub
tr:
        MsgBox(Err.Description)
    End Sub
    Private Sub tombol_proses_Click(sender As Object, e As EventArgs) Handles tombol_proses.Click
        simpan()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The header group is locked while the lines have a positive subtotal. It unlocks once
        ' RefreshInput or bersih brings the subtotal back to 0.
        If Val(subtotal) > "0" Then
            G1.Enabled = False
        Else
            G1.Enabled = True
        End If
    End Sub

    Private Sub po_pembelian_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the connection the loaders and save left open.
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub

    Private Sub BE_D1_Info_Click(sender As Object, e As EventArgs) Handles tombol_info_harga.ItemClick

        ' Fills the default instance of the price info form from the focused requisition row, then
        ' shows it modally.
        PurchaseOrderInfo.KODE_BARANG.Text = D1View.GetFocusedDataRow().Item("kode_barang").ToString()
        PurchaseOrderInfo.NAMA_BARANG.Text = D1View.GetFocusedDataRow().Item("nama_barang").ToString()

        PurchaseOrderInfo.ShowDialog()

    End Sub

    Private Sub BE_D1_Add_Click(sender As Object, e As EventArgs) Handles tombol_proses_pembelian.ItemClick
        ' Adding a line uses the same save right as simpan, not the view right.
        If nama_user <> "postgres" Then
            BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Dim RD2 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If RD2.Read = True Then
                If RD2!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' After the permission check, a failing statement is skipped and execution continues with
        ' the next one.
        On Error Resume Next

        If D1View.GetFocusedDataRow().Item("status_bon").ToString() = "Close" Then
            MsgBox("Unable to process. Purcahse Requisition has already been closed")
            Exit Sub
        End If

        If TSupplier.Text = "" Then
            MsgBox("Vendor name has not been entered")
            Exit Sub
        End If
        If TUJUAN_KIRIM.Text = "" Then
            MsgBox("Delivery destination has not been entered")
            Exit Sub
        End If
        If TOP1.Text = "" Then
            MsgBox("Payment term (TOP) has not been entered")
            Exit Sub
        End If
        If SYARAT_PEMBAYARAN.Text = "" Then
            MsgBox("Payment terms has not been entered")
            Exit Sub
        End If

        If ETD.Text = "" Then
            MsgBox("Estimated Shipping Date has not been filled in")
            Exit Sub
        End If
        If ETA.Text = "" Then
            MsgBox("Estimated Arrival Date has not been filled in")
            Exit Sub
        End If

        ' Commas are removed before Val, so "1,250" counts as 1250. Zero, negative or non-numeric
        ' text is rejected.
        If Val(NILAI_TUKAR.Text.Replace(",", "")) <= 0 Then
            MsgBox("Exchange rate has not been entered")
            Exit Sub
        End If


        D2View.ClearColumnsFilter()

        Dim x As Integer
        Dim x1 As Integer

        ' Each requisition line may appear only once in the order, matched by id_bon.
        For x = 0 To D2View.DataRowCount - 1
            If D2View.GetRowCellValue(x, "id_bon").ToString() = D1View.GetFocusedDataRow().Item("id_bon").ToString() Then
                MsgBox("This record has already been entered")
                Exit Sub
            End If
        Next

        ' Membuat instance baru dari form kedua
        Dim form2 As New PurchaseOrderInput()

        form2.ID_BON.Text = D1View.GetFocusedDataRow().Item("id_bon").ToString()
        form2.KODE_BARANG.Text = D1View.GetFocusedDataRow().Item("kode_barang").ToString()
        form2.NAMA_BARANG.Text = D1View.GetFocusedDataRow().Item("nama_barang").ToString()

        ' If the same item code is already in the order, its alternate name, price and discount
        ' are copied into the dialog and locked. An item then keeps one price across all of its
        ' lines.
        For x = 0 To D2View.DataRowCount - 1
            If D1View.GetFocusedDataRow().Item("kode_barang").ToString() = D2View.GetRowCellValue(x, "kode").ToString() Then
                form2.NAMA_BARANG1.Text = D2View.GetRowCellValue(x, "nama_barang1").ToString()
                form2.HARGA_SAT.Text = D2View.GetRowCellValue(x, "harga").ToString()
                form2.DISC.Text = D2View.GetRowCellValue(x, "disc").ToString()

                form2.NAMA_BARANG1.Enabled = False
                form2.HARGA_SAT.Enabled = False
                form2.DISC.Enabled = False
            End If
        Next

        form2.QTY_BON.Text = D1View.GetFocusedDataRow().Item("qty_bon").ToString()
        form2.SATUAN.Text = D1View.GetFocusedDataRow().Item("satuan").ToString()
        form2.JML_PROSES.Text = D1View.GetFocusedDataRow().Item("qty_po").ToString()
        form2.KEKURANGAN.Text = D1View.GetFocusedDataRow().Item("os_bon").ToString()

        ' Menampilkan form kedua sebagai dialog
        If form2.ShowDialog() <> DialogResult.OK Then
            ' Cancelling the dialog leaves the grid unchanged.
            Exit Sub
        End If

        ' The dialog result goes into the first free slot. If all 200 slots are filled, the loop
        ' ends without storing it.
        For x1 = 0 To D2View.DataRowCount - 1
            If D2View.GetRowCellValue(x1, "kode").ToString() = "" Then
                D2View.SetRowCellValue(x1, "kode", form2.KODE_BARANG.Text)
                D2View.SetRowCellValue(x1, "nama_barang", form2.NAMA_BARANG.Text)
                D2View.SetRowCellValue(x1, "qty", Val(form2.JML_ORDER.Text.Replace(",", "")))
                D2View.SetRowCellValue(x1, "satuan", form2.SATUAN.Text)
                D2View.SetRowCellValue(x1, "harga", Val(form2.HARGA_SAT.EditValue))
                D2View.SetRowCellValue(x1, "harga_inc_ppn", Val(form2.HARGA_SAT_INC_PPn.EditValue))
                D2View.SetRowCellValue(x1, "disc", Val(form2.DISC.Text.Replace(",", "")))
                ' The line amount is quantity times unit price, without the discount. For example,
                ' 3 × 1500 gives 4500.
                Dim usk As Decimal = Val(form2.JML_ORDER.Text.Replace(",", "")) * Val(form2.HARGA_SAT.EditValue)
                D2View.SetRowCellValue(x1, "jml_currency", usk)
                D2View.SetRowCellValue(x1, "id_bon", form2.ID_BON.Text)
                D2View.SetRowCellValue(x1, "nama_barang1", form2.NAMA_BARANG1.Text)

                D2View.BestFitColumns()

                Exit For
            End If

        Next
        ' Updates the subtotal so the timer locks the header group once a line exists.
        RefreshInput()
    End Sub

    ''' <summary>
    ''' Sums qty × harga over the filled slots and rounds to two decimals. Discount and tax are left
    ''' for hitung. For example, lines of 2 × 10.255 and 1 × 5 give 25.51.
    ''' </summary>
    Private Sub RefreshInput()
        Dim awal As Decimal = "0"

        subtotal = 0

        D2View.ClearColumnsFilter()
        For x = 0 To D2View.DataRowCount - 1
            If D2View.GetRowCellValue(x, "kode").ToString() = "" Then
            Else
                awal = awal + Val(D2View.GetRowCellValue(x, "qty")) * Val(D2View.GetRowCellValue(x, "harga"))
            End If
        Next

        subtotal = Math.Round(awal, 2)
    End Sub

    Private Sub BE_D2_DEL_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        Dim y As String

        y = MsgBox("Delete Data?", MsgBoxStyle.YesNo, "Pesan")

        ' MsgBox returns a MsgBoxResult, which is held as text in y and converted back for this
        ' comparison.
        If y = vbYes Then
            ' Setting kode to DBNull makes the row read as "" again, so it counts as a free slot
            ' for the loops and for the next add.
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "kode", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "nama_barang", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "qty", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "satuan", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "harga", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "disc", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "jml_currency", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "id_bon", DBNull.Value)
            D2View.SetRowCellValue(D2View.FocusedRowHandle, "harga_inc_ppn", DBNull.Value)

            RefreshInput()
        End If

    End Sub

    ''' <summary>
    ''' Reloads the destinations, currencies and suppliers, each behind its own view-right check.
    ''' </summary>
    Private Sub tombol_refresh_Click(sender As Object, e As EventArgs) Handles tombol_refresh.Click
        panggilTK()
        panggilMU()
        aturDSup()
    End Sub

    Private Sub TSupplier_QueryPopUp(sender As Object, e As CancelEventArgs) Handles TSupplier.QueryPopUp
        TSupplierView.BestFitColumns()
    End Sub

    Private Sub TMataUang_QueryPopUp(sender As Object, e As CancelEventArgs) Handles TMataUang.QueryPopUp
        TMataUangView.BestFitColumns()
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' PUP is one popup shared by both grids. Over requisition rows it shows only info and add,
        ' and it opens only on real data rows, not on group or header areas.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            tombol_hapus.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            tombol_info_harga.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            tombol_proses_pembelian.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            PUP.ShowPopup(Control.MousePosition)
        End If
    End Sub

    Private Sub D2View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D2View.PopupMenuShowing
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            tombol_hapus.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            tombol_info_harga.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            tombol_proses_pembelian.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            PUP.ShowPopup(Control.MousePosition)
        End If
    End Sub

    Private Sub RE_Harga_Leave(sender As Object, e As EventArgs) Handles RE_Harga.Leave
        ' The two-decimal mask is restored when the price editor loses focus, so the grid displays
        ' prices with two decimals.
        RE_Harga.MaskSettings.MaskExpression = "n2"

        D2View.RefreshData()
        D2View.BestFitColumns()
    End Sub

    Private Sub D2View_ShowingEditor(sender As Object, e As CancelEventArgs) Handles D2View.ShowingEditor
        ' The mask is cleared while a cell is being edited, so the price can be typed freely.
        RE_Harga.MaskSettings.MaskExpression = ""
        D2View.RefreshData()
        D2View.BestFitColumns()
    End Sub

    Private Sub TSupplier_EditValueChanged(sender As Object, e As EventArgs) Handles TSupplier.EditValueChanged
        ' Any supplier change first clears the payment term and the tax flag.
        TOP1.Text = ""
        PPN.EditValue = False

        ' mulai becomes "2" only at the end of Load. Before then, supplier changes only clear
        ' these fields. After that, they copy the term and tax flag from the supplier row focused
        ' in the lookup.
        If mulai = "2" Then
            If TSupplier.Text = "" Then
                Exit Sub
            End If

            TOP1.Text = TSupplier.Properties.View.GetFocusedRowCellValue("top").ToString()
            PPN.EditValue = TSupplier.Properties.View.GetFocusedRowCellValue("ppn")

        End If
    End Sub

End Class
