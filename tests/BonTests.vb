Imports System.Reflection

Public Class BonTests
    ' Right-clicks (or clicks the row header of) a row of a grid, as a user does.
    Private Shared Sub Click(grid As DevExpress.XtraGrid.GridControl, row As Integer, Optional header As Boolean = False)
        Dialogs.Pump(100)
        Dim g = Controls(grid).OfType(Of DataGridView).First()
        Dim r = g.GetCellDisplayRectangle(If(header, -1, 0), row, False)
        Dim e As New MouseEventArgs(If(header, MouseButtons.Left, MouseButtons.Right), 1, r.X + 5, r.Y + r.Height \ 2, 0)
        Dim invoke = Sub(m As String, a As Object) GetType(DataGridView).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {a})
        If header Then invoke("OnRowHeaderMouseClick", New DataGridViewCellMouseEventArgs(-1, row, 5, 5, e)) : Dialogs.Pump(100) : Return
        invoke("OnMouseDown", e) : invoke("OnMouseUp", e)
        Dialogs.Pump(100)
    End Sub
    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function
    Private Shared Sub Menu(popup As ContextMenuStrip, caption As String)
        popup.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = caption).PerformClick()
        popup.Close()
    End Sub

    <Fact>
    Public Sub Probe()
        Db.Fresh()
        Db.Run("insert into region values ('R1','North'); insert into eq_district values ('D1','Dist'); insert into warehouse values ('W1','Main')")
        Db.Run("insert into master_barang (kode_barang, nama_barang, satuan) values ('B1','Bolt','PCS'), ('B2','Nut','PCS')")
        Dim f = Ui.Open(Of BonPermintaan)()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            f.REGION.ShowPopup() : f.REGION.ClosePopup() : f.REGION.EditValue = "R1"
            f.DISTRICT.ShowPopup() : f.DISTRICT.ClosePopup() : f.DISTRICT.EditValue = "D1"
            f.WAREHOUSE.ShowPopup() : f.WAREHOUSE.ClosePopup() : f.WAREHOUSE.EditValue = "W1"
            Console.WriteLine("region text " & f.REGION.Text)
            Dialogs.Pump(300)
            f.ITEM_MASTER.EditValue = "B1"
            Console.WriteLine("unit " & f.TSATUAN.Text & " soh " & f.SOH.Text)
            f.QTY.Text = "3" : f.REMARKS.Text = "need"
            f.TGL_ESTIMASI.EditValue = Date.Today
            f.tombol_input_grid.PerformClick()
            Console.WriteLine("row0 " & f.D1View.GetRowCellValue(0, "kode_barang").ToString)
            f.tombol_proses.PerformClick()
            Dialogs.Pump(200)
            Console.WriteLine(String.Join("|", d.Shown))
        End Using
        Console.WriteLine(Db.Value("select string_agg(no_bon, ',') from bon_permintaan"))
        f.XTC.SelectedTabPageIndex = 1
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(500)
        Console.WriteLine("D2 rows " & f.D2View.RowCount)
        Click(f.D2, 0, True)
        Dim dv = CType(f.D2View.GetDetailView(0, 1), DevExpress.XtraGrid.Views.Grid.GridView)
        Console.WriteLine("hist " & If(dv Is Nothing, "none", dv.RowCount & " " & dv.GetRowCellValue(0, "description")))
        Click(f.D2, 0)
        Console.WriteLine("menu " & String.Join(",", f.PU_Option.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text)))
        f.Close()
    End Sub

    <Fact>
    Public Sub Probe2()
        Db.Fresh()
        Db.Run("insert into master_barang (kode_barang, nama_barang, satuan) values ('B1','Bolt','PCS')")
        Db.Run("insert into bon_permintaan (no_bon, region) values ('20260000001','R1'); insert into detail_bon (id, no_bon, kode_barang, qty, est_tanggal) values ('2026000000101','20260000001','B1',4,current_date)")
        Db.Run("insert into detail_bon_app (id_bon, qty, os_bon) values ('2026000000101',4,4)")
        Db.Run("insert into custom_laporan (reff_table, keterangan, utama, design, q) values ('Purchase Requisition','Std',true,'<x/>','select no_bon, region from bon_permintaan where no_bon = @no_bon')")
        Db.Run("insert into pass values ('Reprint Purchase Requisition','k1')")
        Dim f = Ui.Open(Of BonPermintaan)()
        Console.WriteLine("layout " & f.NamaLaporan.Text)
        f.XTC.SelectedTabPageIndex = 1
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        Click(f.D2, 0)
        Menu(f.PU_Option, "Print Purchase Requisition")
        Console.WriteLine("tab " & f.XTC.SelectedTabPageIndex & " " & f.NO_BON_CETAK.Text & " " & f.PC.Controls(0).Text)
        Using d As New Dialogs(DialogResult.OK, "k1", DialogResult.OK, "bad")
            f.tmbol_cetak_asli.PerformClick()
            Console.WriteLine(Db.Value("select cetak from bon_permintaan"))
            f.tmbol_cetak_asli.PerformClick()
            Dialogs.Pump(200)
            f.tmbol_cetak_asli.PerformClick()
            Dialogs.Pump(200)
            Console.WriteLine(Db.Value("select cetak from bon_permintaan") & String.Join("|", d.Shown))
            Click(f.D2, 0, True)
        End Using
        Console.WriteLine(Db.Value("select string_agg(keterangan, ',') from bon_permintaan_hist"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Probe3()
        Db.Fresh()
        Db.Run("insert into master_barang (kode_barang, nama_barang, satuan) values ('B1','Bolt','PCS')")
        Db.Run("insert into bon_permintaan (no_bon, region) values ('20260000001','R1'); insert into detail_bon (id, no_bon, kode_barang, qty, est_tanggal) values ('2026000000101','20260000001','B1',4,'2026-03-05')")
        Dim f = Ui.Open(Of AppBon)()
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        Dim g = Controls(f.D2).OfType(Of DataGridView).First()
        Console.WriteLine("rows " & f.D2View.RowCount & " " & String.Join(",", g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText & "=" & Convert.ToString(g(c.Index, 0).FormattedValue))))
        Using d As New Dialogs("9", DialogResult.OK, "3", DialogResult.OK)
            Click(f.D2, 0)
            Console.WriteLine("menu " & String.Join(",", f.PU_Option.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text)))
            Menu(f.PU_Option, "Approve Purchase Requisition")
            Click(f.D2, 0)
            Menu(f.PU_Option, "Approve Purchase Requisition")
            Dialogs.Pump(300)
            Console.WriteLine(String.Join("|", d.Shown) & " status " & f.D2View.GetRowCellValue(0, "status"))
        End Using
        Console.WriteLine(Db.Value("select qty from detail_bon_app"))
        f.XTC.SelectedTabPageIndex = 1
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        Console.WriteLine("hist " & f.D1View.RowCount & " " & f.D1View.GetRowCellValue(0, "description"))
        f.XTC.SelectedTabPageIndex = 0
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            Click(f.D2, 0)
            Menu(f.PU_Option, "Close Purchase Requisition")
            Dialogs.Pump(300)
            Console.WriteLine(String.Join("|", d.Shown) & " status " & f.D2View.GetRowCellValue(0, "status") & " hist rows " & f.D1View.RowCount)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Probe4()
        Db.Fresh()
        Db.Run("insert into custom_laporan (reff_table, keterangan, design, q) values ('Purchase Requisition','Std','<a/>','select 1')")
        Dim f = Ui.Open(Of CustomReport)()
        Console.WriteLine("rows " & f.D1View.RowCount & " items " & String.Join(",", f.REFF_TABLE.Properties.Items.Cast(Of Object)))
        Using d As New Dialogs("<b/>", DialogResult.OK)
            f.REFF_TABLE.Text = "Purchase Order" : f.NAMA_REPORT.Text = "PO"
            f.tombol_simpan.PerformClick()
            Dialogs.Pump(200)
            Console.WriteLine(String.Join("|", d.Shown))
        End Using
        Console.WriteLine(Db.Value("select string_agg(id || ':' || reff_table || ':' || keterangan || ':' || design, ',') from custom_laporan"))
        Using d As New Dialogs("<c/>", DialogResult.OK)
            Click(f.D1, 1)
            Console.WriteLine("menu " & String.Join(",", f.PU_Option.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text)) & f.D1View.GetFocusedDataRow()("keterangan"))
            Menu(f.PU_Option, "Edit Custom Report")
            Dialogs.Pump(200)
            Console.WriteLine(String.Join("|", d.Shown))
        End Using
        Console.WriteLine(Db.Value("select string_agg(id || ':' || reff_table || ':' || keterangan || ':' || design, ',') from custom_laporan"))
        f.Close()
    End Sub
End Class
