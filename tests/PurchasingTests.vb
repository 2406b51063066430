Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class PurchasingTests
    ' Types into the find box over the grid's table.
    Private Shared Sub Search(grid As GridControl, text As String)
        ' Types into the first TextBox among the controls that All returns for the grid, so the
        ' filter applies to whichever grid is passed in.
        All(grid).OfType(Of TextBox).First().Text = text
    End Sub

    ' An approved requisition line of this month (10 x Bolt), a vendor, a destination and the default currency.
    Private Shared Sub PurchaseData()
        Db.Run("INSERT INTO supplier (kodesup, nama, top, ppn) VALUES ('S1', 'Acme', 30, true); INSERT INTO tujuan_kirim VALUES ('Site A');
            INSERT INTO mu (kode, keterangan, mu, is_default) VALUES ('IDR', 'Rupiah', 'IDR', true);
            INSERT INTO master_barang (kode_barang, nama_barang, satuan) VALUES ('000000000001', 'Bolt', 'PCS'), ('000000000002', 'Nut', 'PCS');
            INSERT INTO warehouse VALUES ('W1', 'Main');
            INSERT INTO bon_permintaan (no_bon, warehouse) VALUES ('SP20240000001', 'W1');
            INSERT INTO detail_bon (id, no_bon, kode_barang, qty, satuan) VALUES ('SP2024000000101', 'SP20240000001', '000000000001', 10, 'PCS'),
              ('SP2024000000102', 'SP20240000001', '000000000002', 5, 'PCS');
            INSERT INTO detail_bon_app (id_bon, qty, close) VALUES ('SP2024000000101', 10, false), ('SP2024000000102', 5, true)")
    End Sub

    ' Adds requisition line `row` to the purchase order: qty, and the price with VAT in PurchaseOrderInput.
    Private Shared Sub AddLine(f As PurchaseOrder, row As Integer, qty As String, gross As String)
        ' The row index counts rows in the requisition grid D1 as currently shown, not requisition
        ' line ids.
        InDialog(Of PurchaseOrderInput)(Sub() MenuOnRow(f.D1, row, f.PUP, "Process this Item"),
            Sub(i)
                ' The price is entered with VAT included. For supplier S1, which charges VAT, a
                ' gross of 111 is stored as a net price of 100, as the list/add-line test asserts.
                i.JML_ORDER.Text = qty : i.HARGA_SAT_INC_PPn.EditValue = gross
                ' Copy is needed before input: without it the input button reports "Item name #
                ' has not been entered", as the validation test shows.
                i.tombol_copy.PerformClick()
                i.tombol_input_grid.PerformClick()
            End Sub)
    End Sub

    ' Purchase order P1 of today (its line for requisition line 101, and its history) and P0 of last month.
    Private Shared Sub OrderData()
        PurchaseData()
        ' P1 uses the same figures the add-line test produces: 4 x 100 = 400, plus 11% VAT = 44,
        ' giving a grandtotal of 444. P0 is dated 40 days back so that forms which filter by
        ' recent dates leave it out.
        Db.Run("INSERT INTO po_pembelian (no_po, kodesup, ppn, mu, set_ppn, nilai_tukar, grandtotal, tanggal) VALUES
              ('P1', 'S1', 'Ya', 'IDR', 0.11, 1, 444, current_date), ('P0', 'S1', 'Ya', 'IDR', 0.11, 1, 1, current_date - 40);
            INSERT INTO detail_po (id, no_po, urut, kode_barang, satuan, jumlah, harga, disc, id_bon, nama_barang1, os_po) VALUES
              ('P1001', 'P1', 0, '000000000001', 'PCS', 4, 100, 0, 'SP2024000000101', 'Bolt M8', 4),
              ('P0001', 'P0', 0, '000000000001', 'PCS', 1, 1, 0, 'SP2024000000101', 'Bolt M8', 1);
            INSERT INTO po_pembelian_hist (no_po, keterangan) VALUES ('P1', 'Create Purchase Order')")
    End Sub

    ' Fills the header of a purchase order: vendor S1, destination, payment terms and dates.
    Private Shared Sub PurchaseHeader(f As PurchaseOrder)
        Dialogs.Pump()
        f.TSupplier.EditValue = "S1"
        f.TUJUAN_KIRIM.Text = "Site A" : f.SYARAT_PEMBAYARAN.Text = "Cash"
        ' ETA is a week after ETD; the validation test sets both to today, so equal dates are
        ' accepted too.
        f.ETD.EditValue = Date.Today : f.ETA.EditValue = Date.Today.AddDays(7)
    End Sub

    <Fact>
    Public Sub VendorMasterAddSearchEditDeleteClear()
        Db.Fresh()
        ' V00 has a contract date, so editing it fills TGL_KONTRAK. The Acme edit later checks
        ' that this date does not carry over to a vendor that has none.
        Db.Run("INSERT INTO supplier (kodesup, nama, alamat, cp, telp1, fax, email, keterangan, npwp, t_kontrak) VALUES ('V00', 'Other', '', '', '', '', '', '', '', '2024-01-31')")
        ' The four dialog results line up, in order, with the four messages asserted at the end;
        ' the third one, Yes, confirms the erase prompt.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            Dim f = Ui.Open(Of VendorMaster)()
            f.KODE.Text = "V01" : f.NAMA_SUPPLIER.Text = "Acme" : f.ALAMAT_SUPPLIER.Text = "Street 1"
            f.CONTACT_PERSON.Text = "Ann" : f.NO_TELP.Text = "123" : f.TOP.Text = "30" : f.TGL_KONTRAK.EditValue = Nothing
            f.tombol_simpan_rev.PerformClick()
            ' A cleared contract date must be saved as NULL, and a new vendor is stored as active.
            Assert.Equal(30, Db.Value("SELECT top FROM supplier WHERE kodesup = 'V01' AND t_kontrak IS NULL AND aktif"))
            Dialogs.Pump()
            ' The search is lower case while the name is "Other", so this also checks that the
            ' filter ignores case.
            Search(f.D1, "other")
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            ' Editing V00 loads its contract date into the editor.
            Assert.NotEqual("", f.TGL_KONTRAK.Text)
            Search(f.D1, "acme")
            Assert.Equal(1, f.D1View.RowCount)
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            Assert.Equal("Acme", f.NAMA_SUPPLIER.Text)
            ' Editing Acme afterwards must leave the date empty rather than keep V00's date.
            Assert.Equal("", f.TGL_KONTRAK.Text)
            f.NAMA_SUPPLIER.Text = "Acme Ltd"
            f.tombol_simpan_rev.PerformClick()
            Assert.Equal("Acme Ltd", Db.Value("SELECT nama FROM supplier WHERE kodesup = 'V01' AND t_kontrak IS NULL"))
            Dialogs.Pump()
            MenuOnRow(f.D1, 0, f.PU_Option, "Hapus")
            ' count(*) comes back as a 64-bit integer, so the expected value is 0L; a plain 0
            ' would fail Assert.Equal on type.
            Assert.Equal(0L, Db.Value("SELECT count(*) FROM supplier WHERE kodesup = 'V01'"))
            ' Starting a new entry must clear any text already typed into the code box.
            f.KODE.Text = "X" : f.tombol_new_rev.PerformClick()
            Assert.Equal("", f.KODE.Text)
            f.Close()
            Assert.Equal({"Success", "Success", "Erase Data ?", "Success"}, d.Shown)
        End Using
    End Sub

    ' Hides the first column of the form's grid and saves the layout: it comes back on reopening, until the layout is reset.
    Private Shared Sub SaveAndResetLayout(Of T As Form)(view As Func(Of T, GridView), save As Func(Of T, Button), reset As Func(Of T, Button))
        Dim f = Ui.Open(Of T)()
        view(f).Columns(0).Visible = False
        save(f).PerformClick()
        f.Close()
        f = Ui.Open(Of T)()
        ' The saved layout must survive closing and reopening the form.
        Assert.False(view(f).Columns(0).Visible)
        reset(f).PerformClick()
        ' Resetting closes the form; the message shown tells the user to reopen it.
        Assert.False(f.Visible)
        f = Ui.Open(Of T)()
        ' After the reset, the form opens with the default layout, so the hidden column is visible
        ' again.
        Assert.True(view(f).Columns(0).Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub VendorAndItemMasterSaveAndResetLayout()
        Db.Fresh()
        Using d As New Dialogs()
            SaveAndResetLayout(Of VendorMaster)(Function(f) f.D1View, Function(f) f.tombol_save_layout_rev, Function(f) f.tombol_reset_layout_rev)
            SaveAndResetLayout(Of ItemMaster)(Function(f) f.D1View, Function(f) f.Tombol_Save_Layout, Function(f) f.Tombol_Reset_Layout)
            ' Both forms show the same pair of messages, so only the first two are compared.
            Assert.Equal({"Layout has been saved successfully!", "Layout has been reset. Please close and reopen the form."}, d.Shown.Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub ItemMasterAddSearchEditDeleteRefresh()
        Db.Fresh()
        ' Item 000000000041 is the highest existing code, so the next new item must get
        ' 000000000042.
        Db.Run("INSERT INTO master_barang_jenis (kode0, jenis) VALUES ('J1', 'Spare parts'); INSERT INTO satuan VALUES ('PCS');
            INSERT INTO master_barang (kode_barang, nama_barang, tipe, kode_jenis) VALUES ('000000000041', 'Bolt', 'G - Goods', 'J1')")
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            Dim f = Ui.Open(Of ItemMaster)()
            f.TTAMBAH.PerformClick()
            Assert.Equal("000000000042", f.KODE_BARANG.Text)
            f.NAMA_BARANG.Text = "Filter" : f.TJenis.EditValue = "J1" : f.TYPE1.Text = "G - Goods" : f.TSatuan.EditValue = "PCS"
            ' "1,250" is entered with a thousands separator and must be stored as 1250. Index 1 of
            ' AKTIF_NON stores the item as inactive, which the NOT aktif check confirms.
            f.STOK_MIN.Text = "1,250" : f.AKTIF_NON.SelectedIndex = 1
            f.TSIMPAN.PerformClick()
            Assert.Equal(1250, Db.Value("SELECT stok_min FROM master_barang WHERE kode_barang = '000000000042' AND nama_barang = 'Filter' AND kode_jenis = 'J1' AND satuan = 'PCS' AND NOT aktif"))
            Dialogs.Pump()
            Search(f.D1, "filter")
            Assert.Equal(1, f.D1View.RowCount)
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            ' Edit shows the category and unit by their names, and the minimum stock again
            ' formatted with a separator.
            Assert.Equal("000000000042/Filter/Spare parts/PCS/1,250", String.Join("/", f.KODE_BARANG.Text, f.NAMA_BARANG.Text, f.TJenis.Text, f.TSatuan.Text, f.STOK_MIN.Text))
            f.NAMA_BARANG.Text = "Oil filter"
            f.TSIMPAN.PerformClick()
            Assert.Equal("Oil filter", Db.Value("SELECT nama_barang FROM master_barang WHERE kode_barang = '000000000042'"))
            Dialogs.Pump()
            Search(f.D1, "oil")
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
            Assert.Equal(0L, Db.Value("SELECT count(*) FROM master_barang WHERE kode_barang = '000000000042'"))
            ' Rows added behind the form's back become visible only after the refresh below.
            Db.Run("INSERT INTO master_barang_jenis (kode0, jenis) VALUES ('J2', 'Tools'); INSERT INTO master_barang (kode_barang, nama_barang) VALUES ('000000000050', 'Hammer')")
            f.SimpleButton1.PerformClick()
            Dialogs.Pump()
            Search(f.D1, "")
            ' The two rows are Bolt and the new Hammer; Filter was deleted above.
            Assert.Equal(2, f.D1View.RowCount)
            f.TJenis.EditValue = "J2"
            ' Category J2 was inserted after the form opened, so its name resolving to Tools shows
            ' that the refresh also reloaded the lookup.
            Assert.Equal("Tools", f.TJenis.Text)
            f.Close()
            ' The fourth dialog differs from the vendor form: the item form confirms deletion with
            ' its own message.
            Assert.Equal({"Success", "Success", "Erase Data ?", "Erase Data Successfully"}, d.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrderListVendorAddLineSubmit()
        Db.Fresh()
        PurchaseData()
        ' A purchase order numbered with this year and 000041 already exists, so the next order
        ' number is expected to end in 000042.
        Db.Run("INSERT INTO po_pembelian (no_po) VALUES (@p0)", Date.Today.Year & "000041")
        Using d As New Dialogs(DialogResult.None, DialogResult.None, DialogResult.OK)
            Dim f = Ui.Open(Of PurchaseOrder)()
            f.PERIODE.EditValue = Date.Today
            f.tombol_view_bon.PerformClick()
            ' Of the two requisition lines seeded, only the open one, 101, is counted.
            Assert.Equal(1, f.D1View.RowCount)
            PurchaseHeader(f)
            ' Picking vendor S1 fills its payment terms, 30, and its VAT flag from the supplier
            ' row.
            Assert.Equal({"30", "True"}, {f.TOP1.Text, f.PPN.Checked.ToString()})
            ' The input dialog closed without Process adds no line.
            InDialog(Of PurchaseOrderInput)(Sub() MenuOnRow(f.D1, 0, f.PUP, "Process this Item"), Sub(i) i.JML_ORDER.Text = "4")
            ' Convert.ToString turns the DBNull of the empty order row into "", so this passes
            ' only when no line was added.
            Assert.Equal("", Convert.ToString(f.D2View.GetRowCellValue(0, "kode")))
            AddLine(f, 0, "4", "111")
            ' The gross price 111 is divided back to a net of 100, because S1 charges 11% VAT.
            Assert.Equal({"000000000001", "4", "100"}, {f.D2View.GetRowCellValue(0, "kode"), f.D2View.GetRowCellValue(0, "qty").ToString(), f.D2View.GetRowCellValue(0, "harga").ToString()})
            f.tombol_proses.PerformClick()
            Dim no = Date.Today.Year & "000042"
            ' Totals for 4 at 100: subtotal 400, VAT 44 at 11%, grandtotal 444. The ppn column
            ' reads Ya because S1 charges VAT.
            Assert.Equal("S1/30/Ya/400/44/444", String.Join("/", Db.Query("SELECT kodesup, pembayaran, ppn, subtotal::int, total_ppn::int, grandtotal::int FROM po_pembelian WHERE no_po = @p0 AND mu = 'IDR'", no).Rows(0).ItemArray))
            Assert.Equal("Create Purchase Order", Db.Value("SELECT keterangan FROM po_pembelian_hist WHERE no_po = @p0", no))
            ' Detail ids are the order number plus a three-digit sequence starting at 001.
            ' nama_barang1 takes the item name Bolt copied from the master.
            Assert.Equal("000000000001/4/100/SP2024000000101/Bolt", String.Join("/", Db.Query("SELECT kode_barang, jumlah, harga::int, id_bon, nama_barang1 FROM detail_po WHERE id = @p0", no & "001").Rows(0).ItemArray))
            ' After processing, both the order number and the order lines are cleared.
            Assert.Equal("", f.NO_PO.Text & f.D2View.GetRowCellValue(0, "kode"))
            ' The outstanding requisition quantity drops from the approved 10 by the 4 ordered,
            ' leaving 6.
            Assert.Equal(6D, f.D1View.GetRowCellValue(0, "os_bon"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrderRemoveLineNewRefresh()
        Db.Fresh()
        PurchaseData()
        Using d As New Dialogs(DialogResult.None, DialogResult.Yes)
            Dim f = Ui.Open(Of PurchaseOrder)()
            f.tombol_view_bon.PerformClick()
            PurchaseHeader(f)
            AddLine(f, 0, "4", "111")
            Dialogs.Pump(500)
            ' While an order line is pending, the requisition grid G1 is locked.
            Assert.False(f.G1.Enabled)
            MenuOnRow(f.D2, 0, f.PUP, "Delete Item")
            Dialogs.Pump(500)
            ' Deleting the only line empties D2 and unlocks G1 again.
            Assert.True(IsDBNull(f.D2View.GetRowCellValue(0, "kode")) AndAlso f.G1.Enabled)
            f.tombol_baru.PerformClick()
            ' New clears the vendor, destination, payment term and ETD in one go; the
            ' concatenation is empty only if all four are.
            Assert.Equal("", f.TSupplier.Text & f.TUJUAN_KIRIM.Text & f.SYARAT_PEMBAYARAN.Text & f.ETD.Text)
            Db.Run("INSERT INTO tujuan_kirim VALUES ('Site B'); INSERT INTO supplier (kodesup, nama, top) VALUES ('S2', 'Bolts Inc', 45);
                INSERT INTO mu (kode, keterangan, mu) VALUES ('USD', 'Dollar', 'USD')")
            f.tombol_refresh.PerformClick()
            Dialogs.Pump()
            ' Refresh must reload the destination list so that Site B, inserted after the form
            ' opened, can be chosen.
            Assert.Contains("Site B", f.TUJUAN_KIRIM.Properties.Items.Cast(Of Object).Select(Function(x) x.ToString()))
            f.TSupplier.EditValue = "S2" : f.TMataUang.EditValue = "USD"
            ' S2 brings its own payment term, 45; the currency box shows the keterangan of USD,
            ' Dollar.
            Assert.Equal({"Bolts Inc", "45", "Dollar"}, {f.TSupplier.Text, f.TOP1.Text, f.TMataUang.Text})
            f.Close()
            ' The second dialog is the delete confirmation, answered Yes.
            Assert.Equal("Delete Data?", d.Shown(1))
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrderPriceSummaryAndHistory()
        Db.Fresh()
        PurchaseData()
        ' Prices for item 000000000001: 90 and 110 in IDR, 7 in USD. The summary groups them by
        ' currency into minimum and maximum.
        Db.Run("INSERT INTO mu (kode, keterangan, mu) VALUES ('USD', 'Dollar', 'USD');
            INSERT INTO po_pembelian (no_po, kodesup, mu) VALUES ('P1', 'S1', 'IDR'), ('P2', 'S1', 'IDR'), ('P3', 'S1', 'USD');
            INSERT INTO detail_po (id, no_po, kode_barang, harga, disc, nama_barang1) VALUES ('P1001', 'P1', '000000000001', 90, 0, 'Bolt M8'),
              ('P2001', 'P2', '000000000001', 110, 0, 'Bolt M8'), ('P3001', 'P3', '000000000001', 7, 0, 'Bolt M8')")
        Using d As New Dialogs(DialogResult.None, DialogResult.None)
            Dim f = Ui.Open(Of PurchaseOrder)()
            f.tombol_view_bon.PerformClick()
            Dim summary = "", details = -1
            InDialog(Of PurchaseOrderInfo)(Sub() MenuOnRow(f.D1, 0, f.PUP, "Price History Information"),
                Sub(i)
                    i.tombol_cari_data.PerformClick()
                    Dialogs.Pump()
                    ' Each summary row becomes "currency min max", for example "Rupiah 90 110".
                    Dim rows = Enumerable.Range(0, i.D1View.RowCount).Select(Function(r) String.Join(" ", {"mu", "min", "max"}.Select(Function(c) i.D1View.GetRowCellValue(r, c)))).ToList()
                    ' The rows are sorted before joining, so the assertion does not depend on the
                    ' order the grid uses.
                    summary = i.KODE_BARANG.Text & ": " & String.Join(", ", rows.OrderBy(Function(x) x))
                    ' The Rupiah row is found by its text rather than assumed to be at a fixed
                    ' index.
                    Dim idr = rows.FindIndex(Function(x) x.StartsWith("Rupiah"))
                    Expand(i.D1, idr)
                    ' The detail view of the Rupiah row lists its orders, P1 and P2, so the count
                    ' is 2.
                    details = CType(i.D1View.GetDetailView(idr, 0), GridView).RowCount
                    i.Close()
                End Sub)
            Assert.Equal("000000000001: Dollar 7 7, Rupiah 90 110", summary)
            Assert.Equal(2, details)
            PurchaseHeader(f)
            Dim history = ""
            InDialog(Of PurchaseOrderInput)(Sub() MenuOnRow(f.D1, 0, f.PUP, "Process this Item"),
                Sub(i)
                    history = String.Join("/", i.D1View.RowCount, i.D1View.GetRowCellValue(0, "nama_barang1"))
                    i.Close()
                End Sub)
            ' The history in the input dialog lists all three earlier order lines for the item,
            ' across both currencies, by their order-time name Bolt M8.
            Assert.Equal("3/Bolt M8", history)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrderViewSearchExpandDelete()
        Db.Fresh()
        OrderData()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            Dim f = Ui.Open(Of PurchaseOrderView)()
            f.tombol_view_data.PerformClick()
            Dialogs.Pump()
            ' Only P1 is listed; P0, dated 40 days back, falls outside the rows loaded here. The
            ' grandtotal is the seeded 444.
            Assert.Equal("1 P1 Acme 444", String.Join(" ", f.D1View.RowCount, f.D1View.GetRowCellValue(0, "no_po"), f.D1View.GetRowCellValue(0, "nama"), f.D1View.GetRowCellValue(0, "grandtotal")))
            Expand(f.D1, 0)
            ' Expanding P1 shows its lines in D2 and its history in D3.
            Assert.Equal("Bolt M8", f.D2View.GetRowCellValue(0, "nama_barang1"))
            Assert.Equal("Create Purchase Order", f.D3View.GetRowCellValue(0, "keterangan"))
            MenuOnRow(f.D1, 0, f.PUP, "Delete Purchase Order")
            ' Cancelling the order removes its detail lines.
            Assert.Equal(0L, Db.Value("SELECT count(*) FROM detail_po WHERE no_po = 'P1'"))
            Dialogs.Pump()
            Assert.Equal(0, f.D1View.RowCount)
            f.Close()
            ' The confirmation names the order number being cancelled.
            Assert.Equal({"Do you want to cancel Purchase Order No : P1?", "Data has been successfully cancelled."}, d.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub VerifyPOSearchVerifyRevoke()
        Db.Fresh()
        OrderData()
        Using d As New Dialogs()
            Dim f = Ui.Open(Of VerifyPO)()
            f.tombol_view_data.PerformClick()
            Assert.Equal("1 P1 Bolt", String.Join(" ", f.D1View.RowCount, f.D1View.GetRowCellValue(0, "no_po"), f.D1View.GetRowCellValue(0, "nama_barang")))
            MenuOnRow(f.D1, 0, f.PUP, "Verify PO")
            ' Verifying stamps today's date and the logged-in database user as the verifier.
            Assert.Equal(True, Db.Value("SELECT ver_po AND tgl_verify = current_date AND nk_verify = current_user FROM po_pembelian WHERE no_po = 'P1'"))
            Assert.Equal(True, f.D1View.GetRowCellValue(0, "ver_po"))
            MenuOnRow(f.D1, 0, f.PUP, "Cancel Verify PO")
            Assert.Equal(True, Db.Value("SELECT NOT ver_po AND tgl_verify IS NULL FROM po_pembelian WHERE no_po = 'P1'"))
            ' Sorting descending puts "Verify" before "Unverify", since V sorts after U, so both
            ' entries are checked in a fixed order.
            Assert.Equal("Verify Purchase Order,Unverify Purchase Order", Db.Value("SELECT string_agg(keterangan, ',' ORDER BY keterangan DESC) FROM po_pembelian_hist WHERE no_po = 'P1' AND keterangan LIKE '%erify%'"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClosePurchaseOrderSearchCloseReopen()
        Db.Fresh()
        OrderData()
        ' Strings are reasons typed into the prompts and results close the message boxes,
        ' alternating: a close reason, OK, a second close attempt, OK, then a reopen reason.
        Using d As New Dialogs("Vendor stopped", DialogResult.OK, "Again", DialogResult.OK, "Needed again")
            Dim f = Ui.Open(Of ClosePurchaseOrder)()
            f.tombol_view_data.PerformClick()
            ' t_cur is the line value, 4 x 100 = 400.
            Assert.Equal("1 P1001 400", String.Join(" ", f.D1View.RowCount, f.D1View.GetRowCellValue(0, "id_po"), f.D1View.GetRowCellValue(0, "t_cur")))
            MenuOnRow(f.D1, 0, f.PUP, "Close Purchase Order")
            Assert.Equal(True, Db.Value("SELECT close_po AND tgl_close = current_date FROM detail_po WHERE id = 'P1001'"))
            Assert.Equal(True, f.D1View.GetRowCellValue(0, "close_po"))
            MenuOnRow(f.D1, 0, f.PUP, "Close Purchase Order")
            ' After closing, the line has nothing outstanding, so a second close is refused. The
            ' refusal is the fourth dialog.
            Assert.Equal("Cannot process. Outstanding PO is empty.", d.Shown(3))
            ' The double space in the menu caption is part of the caption text.
            MenuOnRow(f.D1, 0, f.PUP, "Reopen  Purchase Order")
            Assert.Equal(False, Db.Value("SELECT close_po FROM detail_po WHERE id = 'P1001'"))
            ' Each history row records the action, the typed reason, the quantity 4 and the line
            ' id. Ordering by keterangan puts Close before Reopen.
            Assert.Equal("Close Purchase Order Vendor stopped 4 P1001;Reopen Purchase Order Needed again 4 P1001", String.Join(";", Db.Query("SELECT keterangan, alasan, jumlah, id_po FROM po_pembelian_hist WHERE id_po IS NOT NULL ORDER BY keterangan").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseReceiptFindOrdersNewSearch()
        Db.Fresh()
        OrderData()
        Using d As New Dialogs()
            Dim f = Ui.Open(Of PurchaseReceipt)()
            ' The popup is opened before W1 is chosen. In the rights test, the source is still
            ' unset after ShowPopup.
            f.WAREHOUSE.ShowPopup()
            f.WAREHOUSE.EditValue = "W1"
            ' The warehouse box shows code and name together.
            Assert.Equal("W1 - Main", f.WAREHOUSE.Text)
            f.tombol_view.PerformClick()
            Dim found = CType(f.TDataPO.Properties.DataSource, DataTable)
            ' Only P1 is offered for receipt; P0 is not in the list.
            Assert.Equal("P1", String.Join(",", found.Rows.Cast(Of DataRow).Select(Function(r) r("no_po"))))
            f.TDataPO.EditValue = "P1"
            Assert.Equal("P1", f.TDataPO.Text)
            ' While an order is chosen, G1 is locked.
            Assert.False(f.G1.Enabled)
            f.NO_SJ.Text = "SJ1"
            f.tombol_new_bbm.PerformClick()
            ' New receipt resets the form: G1 is unlocked, the button is disabled, the delivery
            ' note is cleared and the order list is dropped.
            Assert.True(f.G1.Enabled AndAlso Not f.tombol_new_bbm.Enabled AndAlso f.NO_SJ.Text = "" AndAlso f.TDataPO.Properties.DataSource Is Nothing)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VendorMasterRequiresFieldsAndUniqueCode()
        Db.Fresh()
        Db.Run("INSERT INTO supplier (kodesup, nama) VALUES ('V01', 'Acme')")
        Using d As New Dialogs()
            Dim f = Ui.Open(Of VendorMaster)()
            ' Each save runs with the current field still empty, then that field is filled. This
            ' yields one message per required field, in the order checked.
            For Each e In {f.KODE, f.NAMA_SUPPLIER, f.ALAMAT_SUPPLIER, f.CONTACT_PERSON, f.NO_TELP}
                f.tombol_simpan_rev.PerformClick()
                e.Text = "1"
            Next
            f.KODE.Text = "V01"
            ' V01 already exists, so the save fails at the database and its duplicate key error is
            ' shown.
            f.tombol_simpan_rev.PerformClick()
            Assert.Equal({"Vendor code cannot be empty!", "Vendor name cannot be empty!", "Address cannot be empty!", "Contact person cannot be empty!",
                "Phone number cannot be empty!"}, d.Shown.Take(5))
            Assert.Contains("duplicate key", d.Shown(5))
            ' The code is kept in the box after the failed save.
            Assert.Equal("V01", f.KODE.Text)
            Assert.Equal("Acme", Db.Value("SELECT string_agg(nama, ',') FROM supplier"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ItemMasterRequiresNameCategoryTypeAndUnitOfGoods()
        Db.Fresh()
        Db.Run("INSERT INTO master_barang_jenis (kode0, jenis) VALUES ('J1', 'Services')")
        Using d As New Dialogs()
            Dim f = Ui.Open(Of ItemMaster)()
            ' Each save lacks one more field: name, then category, then type. Goods also need a
            ' unit, but a service does not, so the last save succeeds.
            f.TSIMPAN.PerformClick()
            f.NAMA_BARANG.Text = "Repair" : f.TSIMPAN.PerformClick()
            f.TJenis.EditValue = "J1" : f.TSIMPAN.PerformClick()
            f.TYPE1.Text = "G - Goods" : f.TSIMPAN.PerformClick()
            f.TYPE1.Text = "V - Service" : f.TSIMPAN.PerformClick()
            Assert.Equal({"Item Master Not Yet Filled", "Item Category Not Yet Filled", "Type Not Yet Filled", "UOM Not Yet Filled", "Success"}, d.Shown)
            ' On an empty table the first item code is 000000000001; the service item is saved
            ' without a unit and as active.
            Assert.Equal(True, Db.Value("SELECT satuan IS NULL AND tipe = 'V - Service' AND aktif FROM master_barang WHERE kode_barang = '000000000001'"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrderRequiresPeriodHeaderAndValidOpenLines()
        Db.Fresh()
        PurchaseData()
        Dim header = Enumerable.Repeat(Of Object)(DialogResult.OK, 9)
        ' Nine OKs for the header checks, then None for the input dialog, then seven OKs for its
        ' checks and the later refusals.
        Using d As New Dialogs(header.Concat({DialogResult.None}).Concat(Enumerable.Repeat(Of Object)(DialogResult.OK, 7)).ToArray())
            Dim f = Ui.Open(Of PurchaseOrder)()
            ' Viewing without a period gives the period message. Processing with nothing chosen
            ' gives "Empty Data".
            f.PERIODE.EditValue = Nothing
            f.tombol_view_bon.PerformClick()
            f.PERIODE.EditValue = Date.Today
            f.tombol_view_bon.PerformClick()
            f.tombol_proses.PerformClick()
            Dim steps As Action() = {Sub() f.TSupplier.EditValue = "S1", Sub() f.TUJUAN_KIRIM.Text = "Site A", Sub() f.TOP1.Text = "30", Sub() f.SYARAT_PEMBAYARAN.Text = "Cash",
                Sub() f.ETD.EditValue = Date.Today, Sub() f.ETA.EditValue = Date.Today, Sub() f.NILAI_TUKAR.Text = "1"}
            Dialogs.Pump()
            ' A zero exchange rate counts as missing, so the last header check fires once the
            ' other fields are filled.
            f.NILAI_TUKAR.Text = "0"
            For Each s In steps
                MenuOnRow(f.D1, 0, f.PUP, "Process this Item")
                s()
                ' Choosing vendor S1 fills TOP1 with 30, so it is cleared here to make the TOP
                ' check fire on the next attempt.
                If s Is steps(1) Then f.TOP1.Text = ""
            Next
            InDialog(Of PurchaseOrderInput)(Sub() MenuOnRow(f.D1, 0, f.PUP, "Process this Item"),
                Sub(i)
                    For Each s As Action In {Sub() i.JML_ORDER.Text = "11", Sub() i.HARGA_SAT.Text = "100", Sub() i.JML_ORDER.Text = "10", Sub() i.tombol_copy.PerformClick()}
                        i.tombol_input_grid.PerformClick()
                        s()
                    Next
                    i.tombol_input_grid.PerformClick()
                End Sub)
            ' Processing the same requisition line again is refused as a duplicate.
            MenuOnRow(f.D1, 0, f.PUP, "Process this Item")
            f.D1View.ClearColumnsFilter()
            MenuOnRow(f.D1, If(f.D1View.GetRowCellValue(0, "status_bon") = "Close", 0, 1), f.PUP, "Process this Item")
            f.Close()
            Assert.Equal({"Chosee Purchase Requisition Period", "Empty Data", "Vendor name has not been entered", "Delivery destination has not been entered",
                "Payment term (TOP) has not been entered", "Payment terms has not been entered", "Estimated Shipping Date has not been filled in",
                "Estimated Arrival Date has not been filled in", "Exchange rate has not been entered"}, d.Shown.Take(9))
            Assert.Equal({"Order quantity has not been entered", "Unit price has not been entered", "Order quantity exceeds the remaining request",
                "Item name # has not been entered", "This record has already been entered", "Unable to process. Purcahse Requisition has already been closed"}, d.Shown.Skip(10))
        End Using
    End Sub

    <Fact>
    Public Sub CloseAndReceiptRefuseMissingReasonStateOrWarehouse()
        Db.Fresh()
        OrderData()
        ' With nothing outstanding on P0001, closing it must be refused.
        Db.Run("UPDATE detail_po SET os_po = 0 WHERE id = 'P0001'")
        Using d As New Dialogs("", DialogResult.OK, "Why", DialogResult.OK, "Why", DialogResult.OK)
            Dim f = Ui.Open(Of ClosePurchaseOrder)()
            ' Moving the start date back 40 days brings P0 into the list along with P1.
            f.Dt1.EditValue = Date.Today.AddDays(-40)
            f.tombol_view_data.PerformClick()
            ' The first reason is empty, so closing is refused for lack of a reason.
            MenuOnRow(f.D1, 1, f.PUP, "Close Purchase Order")
            ' Reopening a line that is not closed is refused after the reason is asked.
            MenuOnRow(f.D1, 1, f.PUP, "Reopen  Purchase Order")
            ' Row 0 is the line with nothing outstanding, so closing it is refused.
            MenuOnRow(f.D1, 0, f.PUP, "Close Purchase Order")
            f.Close()
            Dim r = Ui.Open(Of PurchaseReceipt)()
            ' Viewing without a warehouse is refused.
            r.tombol_view.PerformClick()
            r.Close()
            Assert.Equal({"Please enter the reason for closing the PO:", "Close reason must be filled in.", "Please enter the reason for reopen the PO:",
                "Cannot process. PO not closed.", "Please enter the reason for closing the PO:", "Cannot process. Outstanding PO is empty.", "Chosee Warehouse"}, d.Shown)
            ' None of the attempts closed any line.
            Assert.Equal(0L, Db.Value("SELECT count(*) FROM detail_po WHERE close_po"))
        End Using
    End Sub

    <Fact>
    Public Sub MastersRefuseRolesWithoutRights()
        Db.Fresh()
        Db.Run("INSERT INTO supplier (kodesup, nama) VALUES ('V01', 'Acme'); INSERT INTO master_barang (kode_barang, nama_barang) VALUES ('000000000001', 'Bolt')")
        ' clerk_po has no rows in s_ja yet, so the grids load nothing and saves are refused.
        Db.LoginAs("clerk_po")
        Using d As New Dialogs()
            Dim v = Ui.Open(Of VendorMaster)(), i = Ui.Open(Of ItemMaster)()
            Dialogs.Pump()
            Assert.Equal({0, 0}, {v.D1View.RowCount, i.D1View.RowCount})
            v.KODE.Text = "V02" : v.tombol_simpan_rev.PerformClick()
            i.NAMA_BARANG.Text = "Nut" : i.TSIMPAN.PerformClick()
            v.Close() : i.Close()
            ' Granting only view1 lets the lists load, while edit and delete stay locked.
            Db.Run("INSERT INTO s_ja (kode1, kode2, view1) VALUES ('clerk_po', 'modulMaintenance.VendorMaster', true), ('clerk_po', 'modulMaintenance.ItemMaster', true)")
            v = Ui.Open(Of VendorMaster)() : i = Ui.Open(Of ItemMaster)()
            Dialogs.Pump()
            Assert.Equal({1, 1}, {v.D1View.RowCount, i.D1View.RowCount})
            MenuOnRow(v.D1, 0, v.PU_Option, "Edit")
            MenuOnRow(v.D1, 0, v.PU_Option, "Hapus")
            MenuOnRow(i.D1, 0, i.PU_Option, "Edit")
            MenuOnRow(i.D1, 0, i.PU_Option, "Delete")
            ' Refused edits leave the editors empty.
            Assert.Equal("", v.KODE.Text & i.NAMA_BARANG.Text)
            v.Close() : i.Close()
            ' Six refusals: two saves, then edit and delete on each form.
            Assert.Equal(Enumerable.Repeat("Access Locked", 6), d.Shown)
            ' The one vendor and one item are untouched.
            Assert.Equal(2L, Db.Value("SELECT (SELECT count(*) FROM supplier) + (SELECT count(*) FROM master_barang)"))
        End Using
    End Sub

    <Fact>
    Public Sub OrderFormsRefuseRolesWithoutRights()
        Db.Fresh()
        OrderData()
        Db.LoginAs("clerk_po")
        ' View rights are granted on four forms but not on PurchaseReceipt.
        Db.Run("INSERT INTO s_ja (kode1, kode2, view1) SELECT 'clerk_po', 'modulMaintenance.' || f, true FROM unnest(array['PurchaseOrder', 'PurchaseOrderView', 'VerifyPO', 'ClosePurchaseOrder']) f")
        Using d As New Dialogs()
            Dim f = Ui.Open(Of PurchaseOrder)()
            f.tombol_view_bon.PerformClick()
            MenuOnRow(f.D1, 0, f.PUP, "Process this Item")
            f.tombol_proses.PerformClick()
            f.Close()
            Dim v = Ui.Open(Of PurchaseOrderView)()
            v.tombol_view_data.PerformClick()
            MenuOnRow(v.D1, 0, v.PUP, "Delete Purchase Order")
            v.Close()
            Dim vp = Ui.Open(Of VerifyPO)()
            vp.tombol_view_data.PerformClick()
            MenuOnRow(vp.D1, 0, vp.PUP, "Verify PO")
            MenuOnRow(vp.D1, 0, vp.PUP, "Cancel Verify PO")
            vp.Close()
            Dim c = Ui.Open(Of ClosePurchaseOrder)()
            c.tombol_view_data.PerformClick()
            MenuOnRow(c.D1, 0, c.PUP, "Close Purchase Order")
            MenuOnRow(c.D1, 0, c.PUP, "Reopen  Purchase Order")
            c.Close()
            Dim r = Ui.Open(Of PurchaseReceipt)()
            r.WAREHOUSE.ShowPopup()
            ' Without rights, the warehouse list stays unloaded. This adds no eighth message.
            Assert.Null(r.WAREHOUSE.Properties.DataSource)
            r.Close()
            ' Seven refusals: process item, process order, delete order, verify, cancel verify,
            ' close and reopen.
            Assert.Equal(Enumerable.Repeat("Access Locked", 7), d.Shown)
            ' P1 is still there, unverified and open, with only its seeded history row.
            Assert.Equal("P1 False False 1", String.Join(" ", Db.Query("SELECT no_po, ver_po, close_po, (SELECT count(*) FROM po_pembelian_hist) FROM po_pembelian JOIN detail_po USING (no_po) WHERE no_po = 'P1'").Rows(0).ItemArray))
        End Using
    End Sub
End Class
