Imports DevExpress.XtraEditors

' Work requests: the new-request form (WORequest) and the search (SWORequest) with its row menu.
Public Class WORequestTests
    ''' <summary>
    ''' Inserts one row into each lookup the request form reads. It also adds three t3 rows for
    ''' 'Work Request', coded WT, WL and WH with kinds TEXT, LOOKUP and TIME, and one t31 row, WLX1,
    ''' under WL. The tests below use these codes as control names in PC1 and as t3 values in
    ''' work_request_reff_code.
    ''' </summary>
    Private Shared Sub Seed()
        Db.Run("insert into eq_custodian values ('E1','Budi'),('E2','Sari'); insert into maintenance_type values ('MT','Repair');
            insert into wr_class values ('WC','Urgent'); insert into priority values ('P1','High'); insert into work_group (kode, keterangan) values ('WG','Mech');
            insert into region values ('RG','North'); insert into eq_district values ('D1','Dist One');
            insert into eq_register (equipment_number, plant_number, desc1, desc2, region) values ('EQ1','PL1','Pump','Main pump','RG');
            insert into standart_job (kode, keterangan, eq_district) values ('SJ1','Overhaul','D1');
            insert into a1 (id, a11) values ('1','Risk'); insert into a11 values ('R1','Low');
            insert into t3 (kode, table_reff, nama_field, tipe_data) values ('WT','Work Request','Note','TEXT'), ('WL','Work Request','Area','LOOKUP'), ('WH','Work Request','Hour','TIME');
            insert into t31 values ('WLX1','WL','Yard')")
    End Sub

    ' A saved request (as the form writes it) with one reference code.
    Private Shared Sub Request(id As String, Optional sj As String = Nothing)
        ' The request gets current_date at 08:15, class WC, equipment EQ1, priority P1 and a11
        ' value R1, so a search by required-by date over today finds it. Its one
        ' work_request_reff_code row holds 'old' under WT, which the edit and search tests read
        ' back.
        Db.Run("insert into work_request (work_request_id, desc1, wr_class, eq_register, region, required_by_date, required_by_time, priority, standart_job, a11)
            values (@p0,'Leak','WC','EQ1','RG',current_date,'08:15','P1',@p1,'R1'); insert into work_request_reff_code (work_request_id, t3, isi_text) values (@p0,'WT','old')", id, sj)
    End Sub

    ' Searches by the given date kind between two days.
    Private Shared Sub Search(f As SWORequest, kind As Integer, from As Date, upto As Date)
        ' kind is the JENIS index. The search test pairs indexes 0 to 4 with required, raised,
        ' creation, closed and last-modified dates, in that order.
        f.JENIS.SelectedIndex = kind
        f.DT1.EditValue = from : f.DT2.EditValue = upto
        f.tombol_cari.PerformClick()
        ' The pump lets the grid refresh before the caller counts rows.
        Dialogs.Pump(100)
    End Sub

    Private Shared Function Image() As String
        ' The path is fixed, so each call overwrites the same blank 4 by 4 PNG. The tests hand
        ' this path to Dialogs as the answer to the upload's file dialog.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "wr_test.png")
        Using b As New Bitmap(4, 4)
            b.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    <Fact>
    Public Sub NewRequestWithListsRiskReferenceCodesAndImageIsSavedThenCleared()
        Db.Fresh()
        Seed()
        ' Ui.Open goes through the main menu, so the form starts the way its users see it.
        Dim f = Ui.Open(Of WORequest)()
        ' The answers are used in order: the image path for the upload's file dialog, then OK for
        ' the messages from the upload and the save.
        Using d As New Dialogs(Image(), DialogResult.OK, DialogResult.OK)
            f.DESC1.Text = "Leak" : f.DESC2.Text = "Valve" : f.DESC3.Text = "Drips"
            Pick(f.EMPLOYE, "E1") : Pick(f.ASSIGNED_TO, "E2") : Pick(f.OWNER_ID, "E1") : Pick(f.REQUEST_TYPE, "MT")
            Pick(f.CLASSIFICATION, "WC") : Pick(f.PRIORITY1, "P1") : Pick(f.WORK_GROUP, "WG")
            Pick(f.EQUIPMENT_REFERENCE, "EQ1")
            ' Picking EQ1 fills the two description boxes and the region from eq_register, with
            ' region RG shown by its description, North.
            Assert.Equal({"Pump", "Main pump", "RG", "North"}, {f.EQUIPMENT_REFERENCE.Text, f.XXX.Text, f.REGION.EditValue, f.REGION.Text})
            Pick(f.STANDART_JOB, "SJ1")
            ' The standard job's eq_district, D1, is copied into the district box, whose text
            ' joins code and description.
            Assert.Equal({"D1", "D1 - Dist One"}, {f.STANDART_JOB_DISTRICT.EditValue, f.STANDART_JOB_DISTRICT.Text})
            ' 14.5 hours after midnight is 14:30, the time expected later both from the database
            ' and from the WH control.
            f.REQUIRED_BY_TIME.EditValue = Date.Today.AddHours(14.5)
            f.XTC.SelectedTabPageIndex = 3
            Assert.True(f.S1.Visible And Not f.S2.Visible)
            Pick(f.S1, "R1")
            f.XTC.SelectedTabPageIndex = 4
            ' A description is typed before the upload because an upload without one is refused,
            ' as the image test below shows.
            f.KETERANGAN_IMAGE.Text = "Photo"
            f.tombol_upload_before.PerformClick()
            Dialogs.Pump(100)
            ' One tile means the image is listed before the request is saved; its
            ' work_request_file row is checked under the new id after the save.
            Assert.Equal(1, f.TileView1.RowCount)
            f.XTC.SelectedTabPageIndex = 5
            ' The controls in PC1 are named after the Seed codes, one each for WT, WL and WH, so
            ' they can be found by those keys.
            f.PC1.Controls("WT").Text = "note 1"
            CType(f.PC1.Controls("WL"), SearchLookUpEdit).EditValue = "WLX1"
            CType(f.PC1.Controls("WH"), TimeEdit).EditValue = Date.Today.AddHours(14.5)
            ' The TIME control shows the 14.5-hour value as 14:30:00.
            Assert.Equal("14:30:00", f.PC1.Controls("WH").Text)
            f.tombol_simpan_rev.PerformClick()
            ' The first shown entry is skipped. The two that follow come from the upload and then
            ' the save, each answered with OK.
            Assert.Equal({"Success", "Success"}, d.Shown.Skip(1))
        End Using
        ' New ids are the current year followed by a six-digit counter, so the first request ends
        ' in 000001 and the next in 000002.
        Dim id = Date.Today.Year & "000001"
        ' concat_ws joins the columns in this order, so each picked code and the 14:30:00 time
        ' must land in its own column. assiged_to is the column name exactly as the table has it.
        Assert.Equal("Leak|Valve|Drips|E1|WC|EQ1|RG|E2|WG|E1|SJ1|D1|MT|P1|R1|14:30:00",
                     Db.Value("select concat_ws('|', desc1, desc2, desc3, employe, wr_class, eq_register, region, assiged_to, work_group, owner_id,
                        standart_job, standart_job_district, request_type, priority, a11, required_by_time) from work_request where work_request_id = @p0", id))
        ' coalesce takes whichever value column a row fills: the t31 code for WL, the text for WT
        ' and the time for WH. Ordering by t3 lists them as WH, WL, WT.
        Assert.Equal("WH:14:30:00,WL:WLX1,WT:note 1", Db.Value("select string_agg(t3 || ':' || coalesce(t31, isi_text, isi_time::text), ',' order by t3) from work_request_reff_code where work_request_id = @p0", id))
        Assert.Equal(id, Db.Value("select work_request_id from work_request_file"))
        ' After a successful save the form is cleared, the reference-code controls included.
        Assert.Equal({"", "", ""}, {f.DESC1.Text, f.EQUIPMENT_REFERENCE.Text, f.PC1.Controls("WT").Text})
        f.DESC3.Text = "typo"
        ' TOMBOL_BARU also clears text typed after the save.
        f.TOMBOL_BARU.PerformClick()
        Assert.Equal("", f.DESC3.Text)
        ' The next request, saved without opening the reference codes again, gets none of the previous values.
        Using d As New Dialogs(DialogResult.OK)
            f.DESC1.Text = "Next" : Pick(f.CLASSIFICATION, "WC") : Pick(f.EQUIPMENT_REFERENCE, "EQ1")
            f.REQUIRED_BY_TIME.EditValue = Date.Today.AddHours(9)
            f.tombol_simpan_rev.PerformClick()
        End Using
        ' The expected 3 is one row for each of WT, WL and WH, all with every value column empty.
        Assert.Equal(3L, Db.Value("select count(*) from work_request_reff_code where work_request_id = @p0 and t31 is null and isi_text is null and isi_time is null", Date.Today.Year & "000002"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SearchByEachDateKindShowsReferenceCodeColumn()
        Db.Fresh()
        Seed()
        Request("2020000001")
        ' The update spreads the five date kinds over days 1 to 5 of one month, so each kind
        ' matches exactly one day. The added NUMERIC code WN gives the request a value of 12.5.
        Db.Run("update work_request set required_by_date = '2020-01-01', raised_date = '2020-01-02', creation_date = '2020-01-03',
            required_by_time = '14:30', closed_by = 'x', closed_date = '2020-01-04', closed_time = '09:00', last_modified_by = 'y', last_modified_date = '2020-01-05', last_modified_time = '10:00';
            insert into t3 (kode, table_reff, nama_field, tipe_data) values ('WN','Work Request','Size','NUMERIC');
            insert into work_request_reff_code (work_request_id, t3, isi_numeric) values ('2020000001','WN',12.5)")
        Dim f = Ui.Open(Of SWORequest)()
        ' For kind k only day k+1 holds that kind's date. So each kind finds the request on one
        ' day and nothing on the other four, giving 5 hits in 25 searches.
        For kind = 0 To 4
            For Each day In {1, 2, 3, 4, 5}
                Search(f, kind, New Date(2020, 1, day), New Date(2020, 1, day))
                Assert.Equal(If(day = kind + 1, 1, 0), f.D1View.RowCount)
            Next
        Next
        Search(f, 0, New Date(2020, 1, 1), New Date(2020, 1, 1))
        ' The WT value appears in a column named after its field, Note.
        Assert.Equal("old", f.D1View.GetRowCellValue(0, "Note"))
        Dim g = Grid(f.D1)
        ' The cell is read from the DataGridView that Ui.Grid finds and matched by header text, so
        ' the check is on the formatted time a user sees.
        Dim cell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) g.Columns(c.ColumnIndex).HeaderText = "REQUIRED BY TIME")
        Assert.Equal("14:30:00", cell.FormattedValue)
        ' Under a culture with a decimal comma, the Size column still holds 12.5 as a decimal
        ' value.
        InCulture("id-ID", Sub() Assert.Equal(12.5D, f.D1View.GetRowCellValue(0, "Size")))
        f.Close()
    End Sub

    <Fact>
    Public Sub EditFillsTheFormAndUpdatesTheRequest()
        Db.Fresh()
        Seed()
        Request("2020000001")
        Dim f = Ui.Open(Of SWORequest)()
        ' Searching over today finds the request, whose required_by_date is current_date.
        Search(f, 0, Date.Today, Date.Today)
        Dim shown As String = Nothing
        ' None answers the edit form itself, which InDialog lets Dialogs see first, so it stays
        ' open. OK answers the update's message.
        Using d As New Dialogs(DialogResult.None, DialogResult.OK)
            InDialog(Of WORequest)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Edit"),
                Sub(w)
                    ' RAISED_TIME.Text = "" joins as False, so the expected string requires the
                    ' raised time to be filled in.
                    shown = String.Join("|", w.WORK_REQUEST_ID.Text, w.DESC1.Text, w.CLASSIFICATION.Text, w.EQUIPMENT_REFERENCE.Text, w.REGION.Text,
                                        w.PRIORITY1.Text, w.S1.Text, w.PC1.Controls("WT").Text, w.REQUIRED_BY_TIME.Text, w.RAISED_TIME.Text = "")
                    w.DESC1.Text = "Leak fixed"
                    w.PC1.Controls("WT").Text = "new"
                    w.tombol_update.PerformClick()
                End Sub)
            Assert.Equal("Success", d.Shown.Last())
        End Using
        ' The edit form shows lookups by description (Urgent, North, High, Low), the equipment as
        ' plant number plus description, the stored WT text, and 08:15 as 08:15:00.
        Assert.Equal("2020000001|Leak|Urgent|PL1 - Pump|North|High|Low|old|08:15:00|False", shown)
        ' The update sets last_modified_by to the login, postgres here, and keeps the class,
        ' priority, a11 value and time the request had.
        Assert.Equal("Leak fixed|postgres|WC|P1|R1|08:15:00", Db.Value("select concat_ws('|', desc1, last_modified_by, wr_class, priority, a11, required_by_time) from work_request"))
        ' The new WT text replaces the old one rather than adding a row, since string_agg finds a
        ' single entry.
        Assert.Equal("WT:new", Db.Value("select string_agg(t3 || ':' || isi_text, ',') from work_request_reff_code"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CloseThenCancelTheClose()
        Db.Fresh()
        Seed()
        Request("2020000001")
        Dim f = Ui.Open(Of SWORequest)()
        Search(f, 0, Date.Today, Date.Today)
        ' After None for the form, Yes confirms the close and OK takes its message. The cancel
        ' below needs the same three answers.
        Using d As New Dialogs(DialogResult.None, DialogResult.Yes, DialogResult.OK)
            InDialog(Of WORequest)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Edit"), Sub(w) w.tombol_close.PerformClick())
        End Using
        ' closed_by || (closed_date = current_date) yields the login followed by true when the
        ' close is dated today.
        Assert.Equal("postgrestrue", Db.Value("select closed_by || (closed_date = current_date) from work_request"))
        ' Kind 3 searches by closed date, so finding the row again shows the close was stored with
        ' today's date.
        Search(f, 3, Date.Today, Date.Today)
        Using d As New Dialogs(DialogResult.None, DialogResult.Yes, DialogResult.OK)
            InDialog(Of WORequest)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Edit"), Sub(w) w.tombol_cancel.PerformClick())
        End Using
        ' Cancelling clears all three close columns.
        Assert.Equal(0L, Db.Value("select count(*) from work_request where closed_by is not null or closed_date is not null or closed_time is not null"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AttachSeeAndDeleteImagesOfARequest()
        Db.Fresh()
        Seed()
        Request("2020000001")
        ' A second request with its own file row shows that deleting an image removes only the
        ' edited request's image.
        Request("2020000002")
        Db.Run("insert into work_request_file (work_request_id, desc1, jenis) values ('2020000002','other','Gambar')")
        Dim f = Ui.Open(Of SWORequest)()
        Search(f, 0, Date.Today, Date.Today)
        Dim tiles As Integer
        ' In order, the answers pair with: the edit form, the refused first upload, the file
        ' dialog, the upload's success, the erase question and its confirmation.
        Using d As New Dialogs(DialogResult.None, DialogResult.OK, Image(), DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            InDialog(Of WORequest)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Edit"),
                Sub(w)
                    w.XTC.SelectedTabPageIndex = 4
                    ' Clicked before a description is typed, this upload is refused with the first
                    ' message checked below.
                    w.tombol_upload_before.PerformClick()
                    w.KETERANGAN_IMAGE.Text = "Before"
                    w.tombol_upload_before.PerformClick()
                    Dialogs.Pump(100)
                    tiles = w.TileView1.RowCount
                    ' The X button on the tile deletes that image after asking for confirmation.
                    All(w.DGambarBefore).OfType(Of Button).First(Function(b) b.Text = "X").PerformClick()
                    w.Close()
                End Sub)
            ' The file dialog's "Files of type:" entry is filtered out, and Skip(1) drops the edit
            ' form's own entry.
            Assert.Equal({"Description Has Not Been Filled In Yet", "Success", "Erase Data ?", "Erase Data Successfully"}, d.Shown.Where(Function(s) s <> "Files of type:").Skip(1))
        End Using
        ' Only the second upload produced a tile.
        Assert.Equal(1, tiles)
        Assert.Equal("2020000002", Db.Value("select string_agg(work_request_id, ',') from work_request_file"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRequestWithItsCodesAndImages()
        Db.Fresh()
        Seed()
        Request("2020000001")
        ' The file row lets the delete be checked against work_request_file too.
        Db.Run("insert into work_request_file (work_request_id, desc1, jenis) values ('2020000001','p','Gambar')")
        Dim f = Ui.Open(Of SWORequest)()
        Search(f, 0, Date.Today, Date.Today)
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
            Assert.Equal({"Erase Data ?", "Erase Data Successfully"}, d.Shown)
        End Using
        ' Summing the three counts checks in one query that the request, its reference-code row
        ' and its file are all gone.
        Assert.Equal(0L, Db.Value("select (select count(*) from work_request) + (select count(*) from work_request_reff_code) + (select count(*) from work_request_file)"))
        Assert.Equal(0, f.D1View.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub CreateWorkOrderWithoutStandardJobThenOpenIt()
        Db.Fresh()
        Seed()
        Request("2020000001")
        Dim f = Ui.Open(Of SWORequest)()
        Search(f, 0, Date.Today, Date.Today)
        Dim opened As New List(Of String)
        ' Running Create Work Order a second time on the same request opens the order the first
        ' run made instead of creating another. Both runs open order 00000001, and wo holds a
        ' single row for the request.
        For i = 1 To 2
            InDialog(Of WorkOrder)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Create Work Order"),
                Sub(w)
                    opened.Add(w.WORK_ORDER_NO.Text & " " & w.WORK_REQUEST_NO.Text)
                    w.Close()
                End Sub)
        Next
        Assert.Equal({"00000001 2020000001", "00000001 2020000001"}, opened)
        ' Without a standard job, the order takes the request's equipment, and the request's
        ' priority goes into originator_priority.
        Assert.Equal("00000001|EQ1|P1", Db.Value("select string_agg(concat_ws('|', kode, equipment_number, originator_priority), ',') from wo where work_request_id = '2020000001'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CreateWorkOrderCopiesTheStandardJob()
        Db.Fresh()
        Seed()
        Request("2020000001", "SJ1")
        ' Each standard-job child table gets exactly one row, so the cross join below yields
        ' exactly one row. Several of these values are null on purpose.
        Db.Run("update standart_job set work_group = 'WG', priority = 'P1' where kode = 'SJ1';
            insert into standart_job1 (id, standart_job, seq, keterangan, estimated_duration_hour) values ('SJ1001','SJ1','001','Open',null);
            insert into standart_job1_eq (standart_job1, eq_type, qty, rate) values ('SJ1001','Crane',null,2.5);
            insert into standart_job1_material (id, standart_job1, kode_barang, qty) values ('M1','SJ1001','B1',null);
            insert into standart_job1_resource (standart_job1, resource_class, hours, rate) values ('SJ1001','Fitter',1.5,null);
            insert into standart_job_job_code (id, standart_job, job_code, job_code1) values ('J1','SJ1','JC','JC1');
            insert into standart_job_reff_code (standart_job, t3, isi_text) values ('SJ1','R9','copied')")
        Dim f = Ui.Open(Of SWORequest)()
        Search(f, 0, Date.Today, Date.Today)
        Dim opened As String = Nothing
        InDialog(Of WorkOrder)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Create Work Order"),
            Sub(w)
                ' The order description comes from the standard job's keterangan, Overhaul.
                opened = w.WORK_ORDER_NO.Text & " " & w.WORK_ORDER_DESC.Text
                w.Close()
            End Sub)
        Assert.Equal("00000001 Overhaul", opened)
        Assert.Equal("Overhaul|WG|P1|2020000001|EQ1|SJ1", Db.Value("select concat_ws('|', keterangan, work_group, originator_priority, work_request_id, equipment_number, standart_job) from wo"))
        ' The task id is the order number plus the seq (00000001 and 001), and the equipment line
        ' adds 000. concat_ws skips nulls, so the null duration, the two null quantities and the
        ' null resource rate leave no field in the string.
        Assert.Equal("00000001001|Open|00000001001000|Crane|2.5|B1|Fitter|1.5|JC|copied",
                     Db.Value("select concat_ws('|', t.id, t.keterangan, t.estimated_duration_hour, e.id, e.eq_type, e.qty, e.rate, m.kode_barang, m.qty, r.resource_class, r.hours, r.rate, j.job_code, c.isi_text)
                        from wo1 t, wo1_eq e, wo1_material m, wo1_resource r, wo_job_code j, wo_reff_code c"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveNeedsDescriptionClassificationEquipmentAndTime()
        Db.Fresh()
        Seed()
        Dim f = Ui.Open(Of WORequest)()
        ' Both the date and the time are emptied so that each check can be reached in turn.
        f.REQUIRED_BY_DATE.EditValue = Nothing : f.REQUIRED_BY_TIME.EditValue = Nothing
        Using d As New Dialogs()
            f.tombol_simpan_rev.PerformClick()
            f.DESC1.Text = "Leak"
            f.tombol_simpan_rev.PerformClick()
            Pick(f.CLASSIFICATION, "WC")
            f.tombol_simpan_rev.PerformClick()
            Pick(f.EQUIPMENT_REFERENCE, "EQ1")
            f.tombol_simpan_rev.PerformClick()
            f.REQUIRED_BY_DATE.EditValue = Date.Today
            f.tombol_simpan_rev.PerformClick()
            ' Each click stops at the first missing field, in this order: description,
            ' classification, equipment, date, time. The date is set before the last click, so
            ' only the time is left missing.
            Assert.Equal({"Description Has Not Been Filled In Yet", "Choose Classification", "Choose Equipment Reference",
                          "Required By Date Has Not Been Filled In Yet", "Required By Time Has Not Been Filled In Yet"}, d.Shown)
        End Using
        ' No refused save writes a row.
        Assert.Equal(0L, Db.Value("select count(*) from work_request"))
        f.Close()
    End Sub

    <Fact>
    Public Sub RequestFormRightsComeFromSJa()
        Db.Fresh()
        Seed()
        ' clerk_wr gets view1 on WORequest and nothing more.
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_wr', 'modulMaintenance.WORequest', true)")
        Db.LoginAs("clerk_wr")
        Dim f = Ui.Open(Of WORequest)()
        Using d As New Dialogs()
            f.DESC1.Text = "Leak" : Pick(f.CLASSIFICATION, "WC") : Pick(f.EQUIPMENT_REFERENCE, "EQ1")
            f.REQUIRED_BY_TIME.EditValue = Date.Today.AddHours(9)
            f.tombol_simpan_rev.PerformClick()
            ' The save is refused with the message "Akses Dikunci".
            Assert.Equal({"Akses Dikunci"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from work_request"))
        ' With view1 cleared, the priority lookup opens with no rows.
        Db.Run("update s_ja set view1 = false")
        f.PRIORITY1.ShowPopup() : Dialogs.Pump(100) : f.PRIORITY1.ClosePopup()
        Assert.Equal(0, f.PRIORITY1.Properties.View.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub SearchDeleteAndEditRightsComeFromSJa()
        Db.Fresh()
        Seed()
        Request("2020000001")
        ' With view1 on both forms, the search and the edit form open, while the delete, the
        ' update and the image delete are all refused.
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_wr', 'modulMaintenance.SWORequest', true), ('clerk_wr', 'modulMaintenance.WORequest', true)")
        Db.LoginAs("clerk_wr")
        Dim f = Ui.Open(Of SWORequest)()
        Search(f, 0, Date.Today, Date.Today)
        ' OK answers the delete refusal and None the edit form; the two remaining OKs answer the
        ' update and image-delete refusals.
        Using d As New Dialogs(DialogResult.OK, DialogResult.None, DialogResult.OK, DialogResult.OK)
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
            Db.Run("insert into work_request_file (work_request_id, desc1, jenis) values ('2020000001','p','Gambar')")
            InDialog(Of WORequest)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "Edit"),
                Sub(w)
                    w.DESC1.Text = "changed"
                    w.tombol_update.PerformClick()
                    w.XTC.SelectedTabPageIndex = 4
                    Dialogs.Pump(100)
                    All(w.DGambarBefore).OfType(Of Button).First(Function(b) b.Text = "X").PerformClick()
                    w.Close()
                End Sub)
            ' Entry 1, the edit form's own entry, is left out of the comparison.
            Assert.Equal({"Access Locked", "Akses Edit Dikunci", "Access Locked"}, d.Shown.Where(Function(s, i) i <> 1))
        End Using
        ' The description and the file row are both unchanged.
        Assert.Equal("Leak|1", Db.Value("select desc1 || '|' || (select count(*) from work_request_file) from work_request"))
        Db.Run("update s_ja set view1 = false where kode2 = 'modulMaintenance.SWORequest'")
        ' With view1 off on SWORequest, the same search shows no rows.
        Search(f, 0, Date.Today, Date.Today)
        Assert.Equal(0, f.D1View.RowCount)
        f.Close()
    End Sub
End Class
