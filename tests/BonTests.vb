Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UserDesigner

' Purchase requisitions (BonPermintaan), their approval (AppBon) and the report layouts (CustomReport).
Public Class BonTests
    ''' <summary>
    ''' Requisition numbers are expected to begin with the current four-digit year, read once when
    ''' the class loads. For example, 2026 gives 20260000001 for the first requisition and
    ''' 2026000000101 for its first line.
    ''' </summary>
    Private Shared ReadOnly Year As String = Format(Now, "yyyy")

    ' The text a grid shows in a cell, by column caption.
    Private Shared Function Cell(grid As DevExpress.XtraGrid.GridControl, row As Integer, caption As String) As String
        ' The columns are cast to DataGridViewColumn, and FormattedValue gives the text as
        ' displayed. For example, the seeded estimated date 2026-03-05 reads "05 Mar 2026". First
        ' throws if no column has the given caption.
        Dim g = Ui.Grid(grid)
        Return Convert.ToString(g(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = caption).Index, row).FormattedValue)
    End Function
    ' In the report designer that open() shows: types the given layout and closes it, answering OK to the message shown
    ' then. Gives the layout the designer showed and that message (Nothing when there is none).
    Private Shared Function Design(open As Action, layout As String) As String()
        Dim opened As String = Nothing
        Using d As New Dialogs(DialogResult.None, DialogResult.OK)
            InDialog(Of XRDesignFormEx)(open,
                Sub(x)
                    ' The layout is typed into the designer's first TextBox. The text the box held
                    ' before is kept as the layout the designer opened with.
                    Dim box = All(x).OfType(Of TextBox).First()
                    opened = box.Text : box.Text = layout
                    x.Close()
                End Sub)
            ' Skip(1) drops the first recorded message, so the second is returned. FirstOrDefault
            ' gives Nothing when at most one was recorded, which is how saving an original layout
            ' is shown to give no message.
            Return {opened, d.Shown.Skip(1).FirstOrDefault()}
        End Using
    End Function

    Private Shared Sub Requisition(no As String, Optional tanggal As String = Nothing, Optional app As String = Nothing)
        ' on conflict do nothing lets this run once per requisition in the same test, as when two
        ' requisitions are created before the approval list opens.
        Db.Run("insert into master_barang (kode_barang, nama_barang, satuan) values ('B1','Bolt','PCS') on conflict do nothing")
        ' The single line's id is the number followed by "01", so 20260000001 gives 2026000000101,
        ' with quantity 4 and estimated date 2026-03-05. tanggal falls back to today through
        ' coalesce, so only an explicit old date puts a requisition outside a range ending today.
        Db.Run("insert into bon_permintaan (no_bon, region, tanggal) values (@p0, 'R1', coalesce(@p1::date, current_date));
                insert into detail_bon (id, no_bon, kode_barang, qty, est_tanggal) values (@p0 || '01', @p0, 'B1', 4, '2026-03-05')", no, tanggal)
        ' app chooses the approval state. Nothing leaves the line unapproved. "closed" approves 3
        ' of the 4 and closes the line with nothing outstanding. Any other text approves 3 with 3
        ' outstanding.
        If app = "closed" Then
            Db.Run("insert into detail_bon_app (id_bon, qty, os_bon, close, qty_close) values (@p0 || '01', 3, 0, true, 3)", no)
        ElseIf app IsNot Nothing Then
            Db.Run("insert into detail_bon_app (id_bon, qty, os_bon) values (@p0 || '01', 3, 3)", no)
        End If
    End Sub
    Private Shared Function Entry() As BonPermintaan
        ' Seeds one region, district and warehouse and two items, B1 in PCS and B2 in SET, for the
        ' form's lookups to show.
        Db.Run("insert into region values ('R1','North'); insert into eq_district values ('D1','Dist'); insert into warehouse values ('W1','Main')")
        Db.Run("insert into master_barang (kode_barang, nama_barang, satuan) values ('B1','Bolt','PCS'), ('B2','Nut','SET') on conflict do nothing")
        Dim f = Ui.Open(Of BonPermintaan)()
        Dialogs.Pump(200)
        Return f
    End Function
    Private Shared Sub Line(f As BonPermintaan, item As String, qty As String)
        ' Fills every field the input button checks, using the same estimated date as the seeded
        ' lines, then adds the line to the entry grid.
        f.ITEM_MASTER.EditValue = item : f.QTY.Text = qty : f.REMARKS.Text = "for pump" : f.TGL_ESTIMASI.EditValue = New Date(2026, 3, 5)
        f.tombol_input_grid.PerformClick()
    End Sub
    Private Shared Sub Place(f As BonPermintaan)
        ' Each lookup's popup is opened and closed before its value is set. The rights test takes
        ' the same step before expecting a null data source.
        For Each ed In {f.REGION, f.DISTRICT, f.WAREHOUSE}
            ed.ShowPopup() : ed.ClosePopup()
        Next
        f.REGION.EditValue = "R1" : f.DISTRICT.EditValue = "D1" : f.WAREHOUSE.EditValue = "W1"
    End Sub
    Private Shared Function View(f As BonPermintaan) As BonPermintaan
        ' Tab 1 holds the list of saved requisitions, and the view button loads it for the dates
        ' currently set on the form.
        f.XTC.SelectedTabPageIndex = 1
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        Return f
    End Function

    ' ---- BonPermintaan ----
    <Fact>
    Public Sub ChoosesRegionDistrictAndWarehouse()
        Db.Fresh()
        Dim f = Entry()
        Place(f)
        ' Each lookup shows its code and name joined by " - ", as seeded by Entry.
        Assert.Equal("R1 - North", f.REGION.Text)
        Assert.Equal("D1 - Dist", f.DISTRICT.Text)
        Assert.Equal("W1 - Main", f.WAREHOUSE.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ChoosingAnItemShowsItsUnitAndStock()
        Db.Fresh()
        Dim f = Entry()
        f.ITEM_MASTER.EditValue = "B2"
        Assert.Equal("Nut", f.ITEM_MASTER.Text)
        Assert.Equal("SET", f.TSATUAN.Text)
        ' B2 was seeded as Nut in SET. The stock and available amounts are only required to be
        ' non-empty, since no stock is seeded.
        Assert.NotEqual("", f.SOH.Text)
        Assert.NotEqual("", f.AVAILABLE.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub AddsLinesAndRemovesOne()
        Db.Fresh()
        Dim f = Entry()
        Line(f, "B1", "2") : Line(f, "B2", "5")
        ' Lines are appended in entry order, so B2 is row 1, with its quantity as a Decimal and
        ' its unit taken from the item.
        Assert.Equal("B2", f.D1View.GetRowCellValue(1, "kode_barang"))
        Assert.Equal(5D, f.D1View.GetRowCellValue(1, "qty"))
        Assert.Equal("SET", f.D1View.GetRowCellValue(1, "sat"))
        Using d As New Dialogs(DialogResult.Yes)
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete Purchase Requisition")
        End Using
        ' After row 0 is deleted, that row is expected to read an empty item code, and B2 is
        ' expected to stay at index 1 rather than move up.
        Assert.Equal("", f.D1View.GetRowCellValue(0, "kode_barang").ToString)
        Assert.Equal("B2", f.D1View.GetRowCellValue(1, "kode_barang"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SavesNumberedRequisitions()
        Db.Fresh()
        Dim f = Entry()
        ' One answer per save: each of the two saves is expected to show the success message once.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            For Each item In {"B1", "B2"}
                Place(f) : Line(f, item, "3")
                f.tombol_proses.PerformClick()
            Next
            Assert.Equal({"Requisition has been processed successfully", "Requisition has been processed successfully"}, d.Shown)
        End Using
        Dim rows = Db.Query("select b.no_bon, b.region, b.district, b.warehouse, d.id, d.kode_barang, d.qty, h.keterangan from bon_permintaan b
                             join detail_bon d on d.no_bon = b.no_bon join bon_permintaan_hist h on h.no_bon = b.no_bon order by b.no_bon")
        Assert.Equal(2, rows.Rows.Count)
        ' The first save gets sequence 0000001 after the year, and its only line gets that number
        ' plus "01". The join with the history table yields one "Create Purchase Requisition" row
        ' per requisition, so two rows mean exactly one history entry each.
        Assert.Equal({Year & "0000001", "R1", "D1", "W1", Year & "000000101", "B1", 3D, "Create Purchase Requisition"}, rows.Rows(0).ItemArray)
        Assert.Equal(Year & "0000002", rows.Rows(1)("no_bon"))
        ' After the last save, the entry grid's first row reads empty again.
        Assert.Equal("", f.D1View.GetRowCellValue(0, "kode_barang").ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub ListsRequisitionsBetweenDatesAndExpandsOne()
        Db.Fresh()
        ' Dated 2020-01-10, this requisition lies outside the yesterday-to-today range and must
        ' not be listed. Its 2020 prefix also leaves the new requisition at sequence 0000001 for
        ' the current year.
        Requisition("20200000001", "2020-01-10")
        Dim f = Entry()
        Using d As New Dialogs(DialogResult.OK)
            Place(f) : Line(f, "B2", "7")
            f.tombol_proses.PerformClick()
        End Using
        f.DARI_TANGGAL.EditValue = Date.Today.AddDays(-1) : f.SD_TANGGAL.EditValue = Date.Today
        View(f)
        Assert.Equal(1, f.D2View.RowCount)
        Assert.Equal(Year & "0000001", f.D2View.GetRowCellValue(0, "purchase_requisition_no"))
        Expand(f.D2, 0)
        ' Detail view 0 holds the requisition's lines, and detail view 1 holds its history.
        Dim items = CType(f.D2View.GetDetailView(0, 0), GridView), history = CType(f.D2View.GetDetailView(0, 1), GridView)
        Assert.Equal({"B2", "Nut"}, {items.GetRowCellValue(0, "item_code"), items.GetRowCellValue(0, "item")})
        Assert.Equal(7D, items.GetRowCellValue(0, "qty"))
        Assert.Equal("Create Purchase Requisition", history.GetRowCellValue(0, "description"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CancelsARequisition()
        Db.Fresh()
        Requisition("20260000007")
        Dim f = View(Entry())
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            MenuOnRow(f.D2, 0, f.PU_Option, "Delete Purchase Requisition")
            Assert.Equal({"Do you want to cancel Requisition No : 20260000007?", "The data was canceled successfully"}, d.Shown)
        End Using
        Dialogs.Pump(300)
        ' Cancelling removes both the header and its line, and the form's list no longer shows the
        ' requisition.
        Assert.Equal(0L, Db.Value("select count(*) from bon_permintaan"))
        Assert.Equal(0L, Db.Value("select count(*) from detail_bon"))
        Assert.Equal(0, f.D2View.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub ChoosesAReportLayout()
        Db.Fresh()
        Db.Run("insert into custom_laporan (id, reff_table, keterangan, utama) values ('1','Purchase Requisition','Plain',false),
                ('2','Purchase Requisition','Signed',true), ('3','Purchase Order','PO form',true)")
        Dim f = Entry()
        ' Of the two Purchase Requisition layouts, the one marked utama is preselected. The
        ' Purchase Order layout is left out of the list, which is why it has 2 rows.
        Assert.Equal("Signed", f.NamaLaporan.Text)
        f.NamaLaporan.ShowPopup() : f.NamaLaporan.ClosePopup()
        Assert.Equal(2, f.NamaLaporan.Properties.View.RowCount)
        f.NamaLaporan.EditValue = "1"
        Assert.Equal("Plain", f.NamaLaporan.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PreviewsARequisition()
        Db.Fresh()
        Requisition("20260000003")
        ' The layout's query takes @no_bon. The preview fills it with the chosen requisition, so
        ' the preview text is expected to carry the requisition's number and region as
        ' "20260000003 | R1".
        Db.Run("insert into custom_laporan (reff_table, keterangan, utama, q) values ('Purchase Requisition','Std',true,
                'select no_bon, region from bon_permintaan where no_bon = @no_bon')")
        Dim f = View(Entry())
        MenuOnRow(f.D2, 0, f.PU_Option, "Print Purchase Requisition")
        ' Choosing Print moves the form to tab 2, puts the number in NO_BON_CETAK and enables the
        ' print button.
        Assert.Equal(2, f.XTC.SelectedTabPageIndex)
        Assert.Equal("20260000003", f.NO_BON_CETAK.Text)
        Assert.True(f.tmbol_cetak_asli.Enabled)
        Assert.Contains("20260000003 | R1", f.PC.Controls(0).Text)
        f.Close()
    End Sub

    ' No printer is installed where the tests run: the report tool says so (the first OK of each print).
    <Fact>
    Public Sub PrintsThenReprintsWithTheKey()
        Db.Fresh()
        Requisition("20260000004", app:="approved")
        Db.Run("insert into custom_laporan (reff_table, keterangan, utama, q) values ('Purchase Requisition','Std',true,'select 1')")
        Db.Run("insert into pass values ('Reprint Purchase Requisition','k1')")
        Dim f = View(Entry())
        MenuOnRow(f.D2, 0, f.PU_Option, "Print Purchase Requisition")
        ' The first print shows the no-printer message and sets cetak to 1. The second print is a
        ' reprint: "k1" answers the key prompt and OK answers its no-printer message. That leaves
        ' cetak at 2 and one history row for each print.
        Using d As New Dialogs(DialogResult.OK, "k1", DialogResult.OK)
            f.tmbol_cetak_asli.PerformClick()
            Assert.Equal(1, Db.Value("select cetak from bon_permintaan"))
            f.tmbol_cetak_asli.PerformClick()
            Assert.Equal("Please enter the key code:", d.Shown(1))
        End Using
        Assert.Equal(2, Db.Value("select cetak from bon_permintaan"))
        Assert.Equal("Print Purchase Requisition,Reprint Purchase Requisition",
                     Db.Value("select string_agg(keterangan, ',' order by keterangan) from bon_permintaan_hist"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintIsRefusedForUnapprovedLinesAndAWrongKey()
        Db.Fresh()
        Requisition("20260000005")
        Db.Run("insert into custom_laporan (reff_table, keterangan, utama, q) values ('Purchase Requisition','Std',true,'select 1')")
        Db.Run("insert into pass values ('Reprint Purchase Requisition','k1')")
        Dim f = View(Entry())
        MenuOnRow(f.D2, 0, f.PU_Option, "Print Purchase Requisition")
        ' The first click is refused because the line has no approval row (1 item). The approval
        ' is then added under the line's id, 20260000005 followed by "01". The second click
        ' prints, and the third asks for the key, where "bad" is refused.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, "bad", DialogResult.OK)
            f.tmbol_cetak_asli.PerformClick()
            Assert.Equal("Cannot proceed, number of items not approved = 1 item(s)", d.Shown(0))
            Db.Run("insert into detail_bon_app (id_bon, qty, os_bon) values ('2026000000501', 4, 4)")
            f.tmbol_cetak_asli.PerformClick()
            f.tmbol_cetak_asli.PerformClick()
            Assert.Equal("Wrong Password !!!", d.Shown.Last())
        End Using
        ' Only the one successful print counts: the refusal and the wrong key leave cetak at 1 and
        ' add no history.
        Assert.Equal(1, Db.Value("select cetak from bon_permintaan"))
        f.XTC.SelectedTabPageIndex = 1
        Expand(f.D2, 0)
        Dim history = CType(f.D2View.GetDetailView(0, 1), GridView)
        Assert.Equal({1, "Print Purchase Requisition"}, {history.RowCount, history.GetRowCellValue(0, "description")})
        f.Close()
    End Sub

    <Fact>
    Public Sub RefreshAndF5ReloadTheLayouts()
        Db.Fresh()
        Dim f = Entry()
        Db.Run("insert into custom_laporan (reff_table, keterangan) values ('Purchase Requisition','Wide')")
        f.tombol_refresh.PerformClick()
        ' Neither layout is marked utama. Each reload, by the button or by F5 pressed in a field
        ' such as QTY, is expected to pick up the newly inserted row.
        Assert.Equal(1, CType(f.NamaLaporan.Properties.DataSource, DataTable).Rows.Count)
        Db.Run("insert into custom_laporan (reff_table, keterangan) values ('Purchase Requisition','Narrow')")
        Press(f.QTY, Keys.F5)
        Assert.Equal(2, CType(f.NamaLaporan.Properties.DataSource, DataTable).Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveAndInputGridRequireTheirFields()
        Db.Fresh()
        Dim f = Entry()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            f.QTY.Text = "1" : f.REMARKS.Text = "no item" : f.tombol_input_grid.PerformClick()
            ' This complete line is added without a message. The next click, with no new values,
            ' is expected to report a missing item again, so adding a line leaves the entry fields
            ' empty.
            Line(f, "B1", "1")
            f.tombol_input_grid.PerformClick()
            ' Filling one field per click shows the order of the checks: item, estimated date,
            ' quantity, remarks, and last a repeated item code, since B1 is already in the grid.
            f.ITEM_MASTER.EditValue = "B1" : f.tombol_input_grid.PerformClick()
            f.TGL_ESTIMASI.EditValue = Date.Today : f.tombol_input_grid.PerformClick()
            f.QTY.Text = "1" : f.tombol_input_grid.PerformClick()
            f.REMARKS.Text = "again" : f.tombol_input_grid.PerformClick()
            f.tombol_proses.PerformClick()
            ' Saving checks region, district and warehouse in that order. Each click fills one of
            ' them and meets the next check.
            f.REGION.ShowPopup() : f.REGION.ClosePopup() : f.REGION.EditValue = "R1" : f.tombol_proses.PerformClick()
            f.DISTRICT.ShowPopup() : f.DISTRICT.ClosePopup() : f.DISTRICT.EditValue = "D1" : f.tombol_proses.PerformClick()
            Assert.Equal({"Item Name has not been selected/entered", "Item Name has not been selected/entered", "Estimated Date has not been selected", "Quantity has not been entered",
                          "Remarks has not been entered", "This item already exists", "Region is required", "District is required", "Warehouse is required"}, d.Shown)
        End Using
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' Deleting the only line leaves the list empty, so the save is refused and nothing
            ' reaches bon_permintaan.
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete Purchase Requisition")
            Place(f) : f.tombol_proses.PerformClick()
            Assert.Equal("Item Request List is empty", d.Shown.Last())
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from bon_permintaan"))
        f.Close()
    End Sub

    <Fact>
    Public Sub RequisitionRightsComeFromSja()
        Db.Fresh()
        Requisition("20260000006")
        ' The s_ja row for this user and form sets only view1. Viewing works, but saving and
        ' cancelling each answer "Access Locked", and the seeded requisition stays the only one.
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_bon', 'modulMaintenance.BonPermintaan', true)")
        Db.LoginAs("clerk_bon")
        Dim f = Entry()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            Place(f) : Line(f, "B1", "1")
            f.tombol_proses.PerformClick()
            View(f)
            MenuOnRow(f.D2, 0, f.PU_Option, "Delete Purchase Requisition")
            Assert.Equal({"Access Locked", "Access Locked"}, d.Shown)
        End Using
        Assert.Equal(1L, Db.Value("select count(*) from bon_permintaan"))
        f.Close()
        ' With view1 false the form still opens, but its lookups get no data source even after the
        ' popup has opened.
        Db.Run("update s_ja set view1 = false")
        f = Ui.Open(Of BonPermintaan)()
        f.REGION.ShowPopup() : f.REGION.ClosePopup()
        Assert.Null(f.REGION.Properties.DataSource)
        Assert.Null(f.ITEM_MASTER.Properties.DataSource)
        f.Close()
    End Sub

    ' ---- AppBon ----
    Private Shared Function Approvals() As AppBon
        ' Opens the approval form and loads its list with the form's own default dates. Those
        ' dates must include today for requisitions seeded with today's date to appear.
        Dim f = Ui.Open(Of AppBon)()
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        Return f
    End Function

    <Fact>
    Public Sub ListsLinesForApprovalBetweenDates()
        Db.Fresh()
        Requisition("20260000001") : Requisition("20200000001", "2020-01-10")
        Dim f = Ui.Open(Of AppBon)()
        ' Only the requisition dated today is in range. Its line shows "Not Approved" because
        ' Requisition added no approval row.
        f.DARI_TANGGAL.EditValue = Date.Today.AddDays(-1) : f.SD_TANGGAL.EditValue = Date.Today
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        Assert.Equal(1, f.D2View.RowCount)
        Assert.Equal("2026000000101", Cell(f.D2, 0, "ID"))
        Assert.Equal("B1", Cell(f.D2, 0, "ITEM CODE"))
        Assert.Equal("Bolt", Cell(f.D2, 0, "NAME CODE"))
        Assert.Equal("05 Mar 2026", Cell(f.D2, 0, "ESTIMATED DATE OF USE"))
        Assert.Equal("Not Approved", Cell(f.D2, 0, "STATUS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ApprovesALineWithAQuantity()
        Db.Fresh()
        Requisition("20260000001")
        Dim f = Approvals()
        ' The prompt shows the line's quantity 4 as the maximum. Answering 3 creates an approval
        ' with 3 approved and 3 outstanding, logged in detail_bon_hist under the line id.
        Using d As New Dialogs("3", DialogResult.OK)
            MenuOnRow(f.D2, 0, f.PU_Option, "Approve Purchase Requisition")
            Assert.Equal({"Enter Approved Quantity (Max 4):", "Qty updated successfully."}, d.Shown)
        End Using
        Assert.Equal({3D, 3D, False}, Db.Query("select qty, os_bon, close from detail_bon_app where id_bon = '2026000000101'").Rows(0).ItemArray)
        Assert.Equal("Approve Purchase Requisition", Db.Value("select keterangan from detail_bon_hist where no_transaksi = '2026000000101'"))
        Dialogs.Pump(200)
        Assert.Equal("Approved", Cell(f.D2, 0, "STATUS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CancelsAnApprovalWithQuantityZero()
        Db.Fresh()
        Requisition("20260000001", app:="approved")
        Dim f = Approvals()
        ' Approving quantity 0 on an approved line removes its approval row and logs a
        ' cancellation, so the status falls back to "Not Approved".
        Using d As New Dialogs("0", DialogResult.OK)
            MenuOnRow(f.D2, 0, f.PU_Option, "Approve Purchase Requisition")
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from detail_bon_app"))
        Assert.Equal("Cancel Approve Purchase Requisition", Db.Value("select keterangan from detail_bon_hist"))
        Dialogs.Pump(200)
        Assert.Equal("Not Approved", Cell(f.D2, 0, "STATUS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClosesALine()
        Db.Fresh()
        Requisition("20260000001", app:="approved")
        Dim f = Approvals()
        f.XTC.SelectedTabPageIndex = 1 : f.tombol_view_data.PerformClick() : f.XTC.SelectedTabPageIndex = 0
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            MenuOnRow(f.D2, 0, f.PU_Option, "Close Purchase Requisition")
            Assert.Equal({"Close Purchase Requisition: 2026000000101?", "Purchase Requisition closed successfully."}, d.Shown)
        End Using
        ' Closing moves the 3 outstanding into qty_close, sets os_bon to 0 and records "postgres"
        ' in nk_close.
        Assert.Equal({True, 0D, 3D, "postgres"}, Db.Query("select close, os_bon, qty_close, nk_close from detail_bon_app").Rows(0).ItemArray)
        Assert.Equal("Close Purchase Requisition", Db.Value("select keterangan from detail_bon_hist"))
        Dialogs.Pump(200)
        Assert.Equal("Closed", Cell(f.D2, 0, "STATUS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReopensAClosedLine()
        Db.Fresh()
        Requisition("20260000001", app:="closed")
        Dim f = Approvals()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            MenuOnRow(f.D2, 0, f.PU_Option, "Cancel Close Purchase Requisition")
            Assert.Equal("Purchase Requisition reopened successfully.", d.Shown.Last())
        End Using
        ' Reopening reverses the close: the 3 closed return to os_bon, and qty_close goes back to
        ' 0.
        Assert.Equal({False, 3D, 0D}, Db.Query("select close, os_bon, qty_close from detail_bon_app").Rows(0).ItemArray)
        Assert.Equal("Reopen Purchase Requisition", Db.Value("select keterangan from detail_bon_hist"))
        Dialogs.Pump(200)
        Assert.Equal("Approved", Cell(f.D2, 0, "STATUS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ShowsTheApprovalHistory()
        Db.Fresh()
        Db.Run("insert into detail_bon_hist (keterangan, no_transaksi) values ('Approve Purchase Requisition', '2026000000101');
                insert into detail_bon_hist (keterangan, no_transaksi, tanggal) values ('Close Purchase Requisition', '2020000000101', '2020-01-10')")
        Dim f = Ui.Open(Of AppBon)()
        f.XTC.SelectedTabPageIndex = 1
        f.tombol_view_data.PerformClick()
        Dialogs.Pump(300)
        ' The entry dated 2020-01-10 falls outside the form's default date range, so only today's
        ' entry is listed, with its date shown as dd MMM yyyy.
        Assert.Equal(1, f.D1View.RowCount)
        Assert.Equal("Approve Purchase Requisition", Cell(f.D1, 0, "DESCRIPTION"))
        Assert.Equal("2026000000101", Cell(f.D1, 0, "TRANSACTION NO"))
        Assert.Equal(Format(Now, "dd MMM yyyy"), Cell(f.D1, 0, "TRANSACTION DATE"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ApprovalRefusesWrongQuantitiesAndStates()
        Db.Fresh()
        Requisition("20260000001") : Requisition("20260000002", app:="approved")
        Dim f = Approvals()
        Dim open = If(Cell(f.D2, 0, "ID") = "2026000000101", 0, 1)
        ' Eight answers cover four actions, and only positions 1, 3, 5 and 7 are checked. The four
        ' expected refusals are: 9 exceeds the maximum of 4, "x" is not a number, an unapproved
        ' line cannot be closed, and an approved line that is still open cannot be reopened.
        Using d As New Dialogs("9", DialogResult.OK, "x", DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            MenuOnRow(f.D2, open, f.PU_Option, "Approve Purchase Requisition")
            MenuOnRow(f.D2, open, f.PU_Option, "Approve Purchase Requisition")
            MenuOnRow(f.D2, open, f.PU_Option, "Close Purchase Requisition")
            MenuOnRow(f.D2, 1 - open, f.PU_Option, "Cancel Close Purchase Requisition")
            Assert.Equal({"Approved quantity cannot exceed 4.", "Invalid number.", "Cannot close. Purchase Requisition has not been approved yet.",
                          "Cannot reopen. Purchase Requisition is not closed."}, {d.Shown(1), d.Shown(3), d.Shown(5), d.Shown(7)})
        End Using
        ' Nothing changed: the one approval row is still open, and no history was written.
        Assert.Equal(1L, Db.Value("select count(*) from detail_bon_app where not close"))
        Assert.Equal(0L, Db.Value("select count(*) from detail_bon_hist"))
        f.Close()
    End Sub

    ' ---- CustomReport ----
    Private Shared Sub Layouts()
        ' Each table gets two layouts, with ids 1 and 3 as the defaults (utama). Only id 4 is an
        ' original (asli), and only ids 1 and 4 have a design and a query.
        Db.Run("insert into custom_laporan (id, reff_table, keterangan, utama, asli, design, q) values
                ('1','Purchase Requisition','Plain',true,false,'<a/>','select 1'), ('2','Purchase Requisition','Signed',false,false,null,null),
                ('3','Purchase Order','PO form',true,false,null,null), ('4','Purchase Order','Original',false,true,'<o/>','select 2')")
    End Sub
    Private Shared Function Row(f As CustomReport, id As String) As Integer
        ' Finds a layout's grid row by its id, so the tests need no fixed row order within a
        ' table. First throws if the id is missing.
        Return Enumerable.Range(0, f.D1View.RowCount).First(Function(i) f.D1View.GetRowCellValue(i, "id").ToString = id)
    End Function

    <Fact>
    Public Sub ListsTheReportLayouts()
        Db.Fresh()
        Layouts()
        Dim f = Ui.Open(Of CustomReport)()
        Assert.Equal(4, f.D1View.RowCount)
        ' The list is expected to be sorted by reference table, with Purchase Order before
        ' Purchase Requisition.
        Assert.Equal({"Purchase Order", "Purchase Order", "Purchase Requisition", "Purchase Requisition"},
                     Enumerable.Range(0, 4).Select(Function(i) f.D1View.GetRowCellValue(i, "reff_table")))
        f.Close()
    End Sub

    <Fact>
    Public Sub DesignsANewLayout()
        Db.Fresh()
        Dim f = Ui.Open(Of CustomReport)()
        f.REFF_TABLE.Text = "Purchase Order" : f.NAMA_REPORT.Text = "PO signed"
        ' Design returns the message as its second element. A new layout is saved as neither
        ' original nor default, with the typed design.
        Assert.Equal("The custom report was created successfully", Design(AddressOf f.tombol_simpan.PerformClick, "<po/>")(1))
        Assert.Equal({"Purchase Order", "PO signed", False, False, "<po/>"}, Db.Query("select reff_table, keterangan, asli, utama, design from custom_laporan").Rows(0).ItemArray)
        Assert.Equal(1, f.D1View.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub EditsALayoutsDesign()
        Db.Fresh()
        Layouts()
        Dim f = Ui.Open(Of CustomReport)()
        ' The designer opens with layout 1's stored design, and the typed design replaces it in
        ' place, leaving four rows.
        Assert.Equal({"<a/>", "The custom report was edited successfully"}, Design(Sub() MenuOnRow(f.D1, Row(f, "1"), f.PU_Option, "Edit Custom Report"), "<b/>"))
        Assert.Equal("<b/>", Db.Value("select design from custom_laporan where id = '1'"))
        Assert.Equal(4L, Db.Value("select count(*) from custom_laporan"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletesALayout()
        Db.Fresh()
        Layouts()
        Dim f = Ui.Open(Of CustomReport)()
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            MenuOnRow(f.D1, Row(f, "2"), f.PU_Option, "Delete Custom Report")
            Assert.Equal("Erase Data Successfully", d.Shown.Last())
        End Using
        ' Only layout 2 is gone, and the grid reloads to the remaining three rows.
        Assert.Equal("1,3,4", Db.Value("select string_agg(id, ',' order by id) from custom_laporan"))
        Assert.Equal(3, f.D1View.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub MakesALayoutTheDefaultOfItsTable()
        Db.Fresh()
        Layouts()
        Dim f = Ui.Open(Of CustomReport)()
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            MenuOnRow(f.D1, Row(f, "2"), f.PU_Option, "Set To Default")
            Assert.Equal("Success", d.Shown.Last())
        End Using
        ' Making layout 2 the default clears utama on layout 1 of the same table, while Purchase
        ' Order's default, layout 3, is untouched.
        Assert.Equal("2,3", Db.Value("select string_agg(id, ',' order by id) from custom_laporan where utama"))
        f.Close()
    End Sub

    <Fact>
    Public Sub EditsALayoutsDataQuery()
        Db.Fresh()
        Layouts()
        Dim f = Ui.Open(Of CustomReport)()
        MenuOnRow(f.D1, Row(f, "1"), f.PU_Option, "Edit Query")
        Assert.Equal("select 1", f.MMQuery.Text)
        Assert.True(f.tombol_simpan_query.Enabled)
        f.MMQuery.Text = "select * from bon_permintaan where no_bon = @no_bon"
        Using d As New Dialogs(DialogResult.OK)
            f.tombol_simpan_query.PerformClick()
        End Using
        Assert.Equal("select * from bon_permintaan where no_bon = @no_bon", Db.Value("select q from custom_laporan where id = '1'"))
        ' After saving, the query box is cleared and its save button is disabled.
        Assert.Equal("", f.MMQuery.Text)
        Assert.False(f.tombol_simpan_query.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub LayoutsNeedTableAndNameAndOriginalsStayUnchanged()
        Db.Fresh()
        Layouts()
        Dim f = Ui.Open(Of CustomReport)()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK)
            f.tombol_simpan.PerformClick()
            f.REFF_TABLE.Text = "Purchase Order" : f.tombol_simpan.PerformClick()
            ' The reference table is checked before the report name, so the second click, with the
            ' table filled, meets the name check.
            Assert.Equal({"Chosee Refference Table !", "Please Fill Report Name !"}, d.Shown)
        End Using
        MenuOnRow(f.D1, Row(f, "4"), f.PU_Option, "Edit Query")
        ' For the original layout 4, the query is shown read-only with saving disabled, and
        ' editing its design shows no message and keeps "<o/>".
        Assert.Equal({"select 2", "True", "False"}, {f.MMQuery.Text, f.MMQuery.ReadOnly.ToString, f.tombol_simpan_query.Enabled.ToString})
        Assert.Equal({"<o/>", Nothing}, Design(Sub() MenuOnRow(f.D1, Row(f, "4"), f.PU_Option, "Edit Custom Report"), "<changed/>"))
        Assert.Equal("<o/>", Db.Value("select design from custom_laporan where id = '4'"))
        Assert.Equal(4L, Db.Value("select count(*) from custom_laporan"))
        f.Close()
    End Sub

    <Fact>
    Public Sub LayoutRightsComeFromSja()
        Db.Fresh()
        Layouts()
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_bon', 'modulMaintenance.CustomReport', true)")
        Db.LoginAs("clerk_bon")
        Dim f = Ui.Open(Of CustomReport)()
        ' Four locked messages are expected across these menu actions and the query save.
        ' Afterwards the defaults, the row count and layout 2's empty query are all as seeded.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            For Each item In {"Delete Custom Report", "Set To Default", "Edit Custom Report", "Edit Query"}
                MenuOnRow(f.D1, Row(f, "2"), f.PU_Option, item)
            Next
            f.MMQuery.Text = "select 2"
            f.tombol_simpan_query.PerformClick()
            Assert.Equal({"Access Locked", "Access Locked", "Access Locked", "Access Locked"}, d.Shown)
        End Using
        Assert.Equal("1,3", Db.Value("select string_agg(id, ',' order by id) from custom_laporan where utama"))
        Assert.Equal(4L, Db.Value("select count(*) from custom_laporan"))
        Assert.True(IsDBNull(Db.Value("select q from custom_laporan where id = '2'")))
        f.Close()
        ' Without view1, the layout grid loads no rows.
        Db.Run("update s_ja set view1 = false")
        f = Ui.Open(Of CustomReport)()
        Assert.Equal(0, f.D1View.RowCount)
        f.Close()
    End Sub
End Class
