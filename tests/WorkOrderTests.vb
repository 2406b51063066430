Imports DevExpress.XtraEditors

' Work orders: WorkOrderCari (from the main menu), WorkOrder as its callers open it, WOCariMaterial and WOCariAPL from a task.
Public Class WorkOrderTests
    ''' <summary>
    ''' Seed holds one order, WO1, on EQ1 with standard job SJ1, work group WG1 and request WR1,
    ''' plus one task, WO1001, with seq 001. It also holds lookups, materials M1 and M2 with hpp 5
    ''' and 2, job code JC1 with JC101, and two t3 rows: R1 (LOOKUP, with t31 R101) and R2 (TEXT).
    ''' Tests append their own SQL to it.
    ''' </summary>
    Private Const Seed As String = "
        INSERT INTO eq_register (equipment_number, plant_number, desc1) VALUES ('EQ1', 'P-01', 'Pump');
        INSERT INTO work_group (kode, keterangan) VALUES ('WG1', 'Mechanics');
        INSERT INTO priority VALUES ('P1', 'Urgent'); INSERT INTO completion_code VALUES ('CC1', 'Done');
        INSERT INTO duration_code VALUES ('DC1', 'Repair'); INSERT INTO eq_custodian VALUES ('EC1', 'Budi');
        INSERT INTO resource_class VALUES ('RC1', 'Fitter'); INSERT INTO resource_type VALUES ('RT1', 'Senior');
        INSERT INTO eq_type VALUES ('ET1', 'Crane'); INSERT INTO satuan VALUES ('HR'); INSERT INTO job_desc_code VALUES ('JD1', 'Inspect');
        INSERT INTO completion_instruction VALUES ('CI1', 'Clean up'); INSERT INTO request_type VALUES ('RQ1', 'Repair');
        INSERT INTO standart_job (kode, keterangan, work_group, priority) VALUES ('SJ1', 'Pump service', 'WG1', 'P1');
        INSERT INTO master_barang (kode_barang, nama_barang, hpp) VALUES ('M1', 'Seal', 5), ('M2', 'Bolt', 2);
        INSERT INTO job_code VALUES ('JC1', 'Cause'); INSERT INTO job_code1 (job_code, keterangan, kode) VALUES ('JC1', 'Wear', 'JC101');
        INSERT INTO t3 (kode, table_reff, nama_field, tipe_data) VALUES ('R1', 'Work Order / Standart Job', 'Color', 'LOOKUP'),
            ('R2', 'Work Order / Standart Job', 'Note', 'TEXT');
        INSERT INTO t31 VALUES ('R101', 'R1', 'Red');
        INSERT INTO wo (kode, keterangan, equipment_number, standart_job, work_group, work_request_id, planner_priority, extend_desc)
            VALUES ('WO1', 'Fix pump', 'EQ1', 'SJ1', 'WG1', 'WR1', 'P1', 'Long text');
        INSERT INTO wo1 (id, wo, seq, keterangan) VALUES ('WO1001', 'WO1', '001', 'Check seal');"

    ' Opens a work order as WorkOrderCari and SWORequest do (number set, then shown).
    Private Shared Function OpenWO(Optional kode As String = "WO1") As WorkOrder
        ' The number goes in before Show, as the callers named above do. The pump lets loading run
        ' before the tests read the fields.
        Dim f As New WorkOrder
        f.WORK_ORDER_NO.Text = kode
        f.Show()
        Dialogs.Pump(100)
        Return f
    End Function

    Private Shared Function FileOf(name As String, data As Byte()) As String
        ' Each file goes to the temp folder under the given name, replacing any earlier file with
        ' that name.
        Dim p = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.WriteAllBytes(p, data)
        Return p
    End Function

    Private Shared Function Png() As Byte()
        ' The PNG is built in memory from a blank 4 by 4 bitmap, for uploads and for the bytea
        ' file column.
        Using b As New Bitmap(4, 4), ms As New IO.MemoryStream
            b.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub SearchByEachDateWithReferenceColumns()
        Db.Fresh()
        ' Each of A1 to A5 carries the target day in one date column only, with its raised and
        ' creation dates set to another year. WO1 is moved off the target day too, so each search
        ' kind finds exactly one order.
        Db.Run(Seed & "
            UPDATE wo SET raised_date = '2000-01-01', creation_date = '2000-01-01';
            INSERT INTO wo (kode, required_by_date, raised_date, creation_date) VALUES ('A1', '2024-03-10', '2000-01-01', '2000-01-01');
            INSERT INTO wo (kode, raised_date, creation_date, raised_time) VALUES ('A2', '2024-03-10', '2000-01-01', '14:05:00'), ('A3', '2000-01-01', '2024-03-10', '14:05:00');
            INSERT INTO wo (kode, close_date, raised_date, creation_date) VALUES ('A4', '2024-03-10', '2000-01-01', '2000-01-01');
            INSERT INTO wo (kode, modified_date, raised_date, creation_date) VALUES ('A5', '2024-03-10', '2000-01-01', '2000-01-01');
            INSERT INTO wo_reff_code (wo, t3, t31) VALUES ('A1', 'R1', 'R101'); INSERT INTO wo_reff_code (wo, t3, isi_text) VALUES ('A1', 'R2', 'oily');
            INSERT INTO t3 (kode, table_reff, nama_field, tipe_data) VALUES ('R3', 'Work Order / Standart Job', 'Start time', 'TIME');
            INSERT INTO wo_reff_code (wo, t3, isi_time) VALUES ('A1', 'R3', '14:30');
            INSERT INTO t3 (kode, table_reff, nama_field, tipe_data) VALUES ('R4', 'Work Order / Standart Job', 'Size', 'NUMERIC');
            INSERT INTO wo_reff_code (wo, t3, isi_numeric) VALUES ('A1', 'R4', 12.5);")
        Dim f = Ui.Open(Of WorkOrderCari)()
        f.DT1.EditValue = #2024-03-10#
        f.DT2.EditValue = #2024-03-10#
        ' JENIS index i selects required, raised, creation, close and modified date in turn, which
        ' match A1 to A5.
        For i = 0 To 4
            f.JENIS.SelectedIndex = i
            f.tombol_cari.PerformClick()
            Assert.Equal(1, f.D1View.RowCount)
            Assert.Equal("A" & (i + 1), f.D1View.GetRowCellValue(0, "kode"))
        Next
        f.JENIS.SelectedIndex = 1
        f.tombol_cari.PerformClick()
        Dim dgv = Grid(f.D1)
        ' A2's raised_time shows as 14:05:00 in the RAISED TIME column of the grid that Ui.Grid
        ' finds.
        Assert.Equal("14:05:00", dgv(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "RAISED TIME").Index, 0).FormattedValue)
        f.JENIS.SelectedIndex = 0
        f.tombol_cari.PerformClick()
        ' A1's reference codes become columns named by field: the LOOKUP R1 shows its t31
        ' description, and the TEXT R2 shows its text.
        Assert.Equal("Red", f.D1View.GetRowCellValue(0, "Color"))
        Assert.Equal("oily", f.D1View.GetRowCellValue(0, "Note"))
        dgv = Grid(f.D1)
        ' The TIME code R3 shows as 14:30:00 under its field name in capitals.
        Assert.Equal("14:30:00", dgv(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "START TIME").Index, 0).FormattedValue)
        ' The NUMERIC code R4 reads as the decimal 12.5 even when the culture writes decimals with
        ' a comma.
        InCulture("id-ID", Sub() Assert.Equal(12.5D, f.D1View.GetRowCellValue(0, "Size")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ViewWorkOrderFromTheRightClickMenu()
        Db.Fresh()
        ' Setting required_by_date lets the search find WO1. With maintenance_shedule_task filled,
        ' the order is expected to open with rebuild disabled.
        Db.Run(Seed & "UPDATE wo SET required_by_date = '2024-03-10', maintenance_shedule_task = 'MST1';")
        Dim f = Ui.Open(Of WorkOrderCari)()
        f.DT1.EditValue = #2024-03-10#
        f.DT2.EditValue = #2024-03-10#
        f.tombol_cari.PerformClick()
        Dim shown As String = Nothing, tasks = 0
        InDialog(Of WorkOrder)(Sub() MenuOnRow(f.D1, 0, f.PU_Option, "View Work Order"),
            Sub(w)
                shown = String.Join(" ", w.WORK_ORDER_NO.Text, w.EQUIPMENT_NUMBER.Text, w.WORK_GROUP.Text, w.tombol_rebuild.Enabled)
                ' The tree has one root whose children are the tasks, here only WO1001.
                tasks = w.D1.Nodes(0).Nodes.Count
            End Sub)
        Assert.Equal("WO1 EQ1 Mechanics False", shown)
        Assert.Equal(1, tasks)
        f.Close()
    End Sub
    <Fact>
    Public Sub OpenedOrderShowsHeaderTreeAndEveryTab()
        Db.Fresh()
        ' The rows give known totals: 2 hours at rate 10, 3 units of M1 at hpp 5, and a duration
        ' from 08:00 to 10:30 on one day.
        Db.Run(Seed & "
            INSERT INTO eq_warranty VALUES ('ST1', 'Hours');
            UPDATE wo SET required_by_date = '2024-03-10', mst_statistic = 'ST1', current_statistic_value = 120, completion_code = 'CC1',
                completion_comment = 'All good', originator = 'ana', modified_by = 'budi';
            INSERT INTO wo1_resource (wo1, hours, rate) VALUES ('WO1001', 2, 10); INSERT INTO wo1_material (id, wo1, kode_barang, qty) VALUES ('X', 'WO1001', 'M1', 3);
            INSERT INTO wo_duration (wo, duration_code, start_date, start_time, finish_date, finish_time) VALUES ('WO1', 'DC1', '2024-01-01', '08:00', '2024-01-01', '10:30');
            INSERT INTO wo_job_code VALUES ('WO11', 'WO1', 'JC1', 'JC101'); INSERT INTO wo_reff_code (wo, t3, t31) VALUES ('WO1', 'R1', 'R101');
            INSERT INTO wo_file (wo, desc1, jenis, file) VALUES ('WO1', 'a.pdf', 'File', '\x00'), ('WO1', 'Before', 'Gambar', @p0);", Png())
        Dim f = OpenWO()
        ' The header joins fields from eq_register, standart_job, the order and its work group.
        ' STATUS shows Open.
        Assert.Equal("EQ1|P-01|Pump|Pump service|Fix pump|Mechanics|Open|WR1", String.Join("|", f.EQUIPMENT_NUMBER.Text, f.EQUIPMENT_REFERENCE.Text,
            f.EQUIPMENT_DESC1.Text, f.STANDART_JOB.Text, f.WORK_ORDER_DESC.Text, f.WORK_GROUP.Text, f.STATUS.Text, f.WORK_REQUEST_NO.Text))
        ' A task node shows its seq and description joined by " - ".
        Assert.Equal("001 - Check seal", f.D1.Nodes(0).Nodes(0).GetValue("keterangan"))
        f.XTC1.SelectedTabPageIndex = 1
        Assert.Equal("Urgent", f.PLANNER_PRIORITY.Text)
        Assert.Equal(#2024-03-10#, f.REQUIRED_BY_DATE.EditValue)
        f.XTC1.SelectedTabPageIndex = 3
        Assert.Equal("Long text", f.EXTENDED_DESC.Text)
        f.XTC1.SelectedTabPageIndex = 4
        ' CDbl compares numbers, so the formatting of 120 in the text does not matter.
        Assert.Equal("ST1 - Hours|120", f.MST_STATISTIC.Text & "|" & CDbl(f.CURRENT_STATISTIC_VALUE.Text))
        f.XTC1.SelectedTabPageIndex = 5
        ' Labour hours are 2 and labour cost is 2 × 10 = 20; material cost is 3 × 5 (M1's hpp) =
        ' 15.
        Assert.Equal("2|20|15", String.Join("|", CDbl(f.LAB_HOURS1.Text), CDbl(f.LAB_COST1.Text), CDbl(f.MATERIAL_COST1.Text)))
        f.XTC1.SelectedTabPageIndex = 6
        ' PC1 holds one control per job code, only JC1 here. The text after its dash is JC101's
        ' description.
        Assert.Equal("Wear", Assert.Single(f.PC1.Controls.Cast(Of Control)).Text.Split("-"c)(1).Trim())
        f.XTC1.SelectedTabPageIndex = 7
        ' With a completion code stored, the button offers Uncomplete.
        Assert.Equal("Done|Uncomplete", f.COMPLETION_CODE.Text & "|" & f.tombol_complete.Text)
        ' The duration from 08:00 to 10:30 on the same day is 2.5 hours.
        Assert.Equal(2.5D, CDec(f.DDView.GetRowCellValue(0, "duration_hour")))
        f.XTC1.SelectedTabPageIndex = 8
        Assert.Equal("All good", f.COMPLETIONS_COMMENTS.Text)
        f.XTC1.SelectedTabPageIndex = 9
        Assert.Equal("ana|budi", f.RAISED_BY.Text & "|" & f.LAST_MODIFIED_BY.Text)
        f.XTC1.SelectedTabPageIndex = 10
        ' PC2 controls are named by t3 code.
        Assert.Equal("01 - Red", f.PC2.Controls("R1").Text)
        f.XTC1.SelectedTabPageIndex = 11
        ' The documents tab lists the File row by desc1, while the Gambar row appears as a tile on
        ' the image tab.
        Assert.Equal("a.pdf", All(f.GC).OfType(Of ListView).First().Items(0).Text)
        f.XTC1.SelectedTabPageIndex = 12
        Assert.Equal("Before", f.TileView1.GetRowCellValue(0, "desc1"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SubmitSavesTheOrderTabs()
        Db.Fresh()
        ' The three cleared fields are left for the test to pick.
        Db.Run(Seed & "UPDATE wo SET standart_job = NULL, work_group = NULL, planner_priority = NULL;")
        Dim f = OpenWO()
        Pick(f.STANDART_JOB, "SJ1")
        Pick(f.WORK_GROUP, "WG1")
        Pick(f.WORK_ORDER_TYPE, "RQ1")
        f.WORK_ORDER_DESC.Text = "Fix pump now"
        ' The test submits once for each tab it fills, and the final query expects every tab's
        ' values stored.
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 1
        Pick(f.PLANNER_PRIORITY, "P1")
        f.REQUIRED_BY_DATE.EditValue = #2024-05-01#
        f.REQUIRED_BY_TIME.EditValue = "14:30:00"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 3
        f.EXTENDED_DESC.Text = "More"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 6
        ' The JC1 lookup takes JC101.
        CType(f.PC1.Controls("JC1"), SearchLookUpEdit).EditValue = "JC101"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 8
        f.COMPLETIONS_COMMENTS.Text = "Fine"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 10
        CType(f.PC2.Controls("R1"), SearchLookUpEdit).EditValue = "R101"
        f.PC2.Controls("R2").Text = "oily"
        f.tombol_submit.PerformClick()
        ' Submitting R2 a second time updates its row, so wo_reff_code ends up with one R2 row
        ' holding dry.
        f.PC2.Controls("R2").Text = "dry"
        f.tombol_submit.PerformClick()
        ' modified_by becomes the login, postgres here. The ::text casts give the date and time in
        ' fixed forms.
        Assert.Equal("SJ1|WG1|RQ1|Fix pump now|P1|2024-05-01|14:30:00|More|Fine|postgres", String.Join("|", Db.Query("SELECT standart_job, work_group,
            work_order_type, keterangan, planner_priority, required_by_date::text, required_by_time::text, extend_desc, completion_comment, modified_by
            FROM wo").Rows(0).ItemArray))
        Assert.Equal("JC1 JC101", Db.Value("SELECT string_agg(job_code || ' ' || job_code1, ',') FROM wo_job_code"))
        Assert.Equal("R1 R101,R2 dry", Db.Value("SELECT string_agg(t3 || ' ' || coalesce(t31, isi_text), ',' ORDER BY t3) FROM wo_reff_code"))
        f.XTC1.SelectedTabPageIndex = 9
        ' Leaving the tab and coming back reloads PC2, which still shows dry.
        f.XTC1.SelectedTabPageIndex = 10
        Assert.Equal("dry", f.PC2.Controls("R2").Text)
        f.Close()
    End Sub
    <Fact>
    Public Sub CompleteReopenAndDurations()
        Db.Fresh()
        Db.Run(Seed)
        Dim f = OpenWO()
        f.XTC1.SelectedTabPageIndex = 7
        Pick(f.COMPLETION_CODE, "CC1")
        ' Complete stores the code, the login as close_by and a close date, and the button changes
        ' to Uncomplete.
        f.tombol_complete.PerformClick()
        Assert.Equal("CC1|postgres|Close", String.Join("|", Db.Query("SELECT completion_code, close_by, CASE WHEN close_date IS NULL THEN 'Open' ELSE 'Close' END FROM wo").Rows(0).ItemArray))
        Assert.Equal("Uncomplete", f.tombol_complete.Text)
        ' Uncomplete clears completion_code, close_date and completed_by, and the button goes back
        ' to Complete.
        f.tombol_complete.PerformClick()
        Assert.Equal(0L, Db.Value("SELECT count(*) FROM wo WHERE completion_code IS NOT NULL OR close_date IS NOT NULL OR completed_by IS NOT NULL"))
        Assert.Equal("Complete", f.tombol_complete.Text)
        Pick(f.DURATION_CODE, "DC1")
        f.START_DURATION_DATE.EditValue = #2024-01-01#
        ' From 22:00 to 02:30 the next day is 4.5 hours, so this duration spans midnight.
        f.START_DURATION_TIME.EditValue = "22:00:00"
        f.FINISH_DURATION_DATE.EditValue = #2024-01-02#
        f.FINISH_DURATION_TIME.EditValue = "02:30:00"
        f.tombol_save_durations.PerformClick()
        Assert.Equal(4.5D, CDec(f.DDView.GetRowCellValue(0, "duration_hour")))
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' ClickCell finds DD's column by its editor, tombol_hapus_dd. Yes confirms the delete
            ' and OK takes the success message.
            ClickCell(f.DD, 0, f.tombol_hapus_dd)
            Assert.Equal({"Erase Data ?", "Erase Data Successfully"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("SELECT count(*) FROM wo_duration"))
        Assert.Equal(0, f.DDView.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub AttachOpenAndDeleteDocumentsAndImages()
        Db.Fresh()
        Db.Run(Seed)
        Dim f = OpenWO()
        f.XTC1.SelectedTabPageIndex = 11
        ' The file dialog is answered with a two-byte file holding 65 and 66.
        Using d As New Dialogs(FileOf("report.txt", {65, 66}))
            f.tombol_upload_dokumen.PerformClick()
            Assert.Equal("Success", d.Shown.Last())
        End Using
        Dim list = All(f.GC).OfType(Of ListView).First()
        Dim r = list.Items(0).Bounds
        ' Clicking inside the first item's bounds selects it for the view and delete buttons.
        Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0))
        ' The temp copy is deleted first, so the file read below can only be the one that view
        ' writes from the stored bytes.
        IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath(), "report.txt"))
        Try
            f.tombol_view_gc.PerformClick()
        Catch ex As ComponentModel.Win32Exception ' written to a temp file, then no program here opens it
        End Try
        ' The bytes come back from the database unchanged.
        Assert.Equal({65, 66}, IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath(), "report.txt")))
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' Yes confirms the delete and OK takes its message.
            f.tombol_hapus_gc.PerformClick()
        End Using
        Assert.Equal(0, list.Items.Count)
        f.XTC1.SelectedTabPageIndex = 12
        f.KETERANGAN_IMAGE.Text = "Before repair"
        Using d As New Dialogs(FileOf("pic.png", Png()))
            ' The upload stores desc1 from KETERANGAN_IMAGE, jenis Gambar and the login as
            ' nama_user.
            f.tombol_upload_before.PerformClick()
        End Using
        Assert.Equal("Before repair|Gambar|postgres", String.Join("|", Db.Query("SELECT desc1, jenis, nama_user FROM wo_file").Rows(0).ItemArray))
        ' The pump lets the tile and its delete button appear.
        Dialogs.Pump(100)
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            All(f.DGambarBefore).OfType(Of Button).First().PerformClick()
        End Using
        Assert.Equal(0L, Db.Value("SELECT count(*) FROM wo_file"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AddAndDeleteTasksThenDeleteTheOrder()
        Db.Fresh()
        Db.Run(Seed)
        Dim f = OpenWO()
        ' The new task takes the next seq, 002, and an id made of WO1 plus that seq.
        f.tombol_add_task.PerformClick()
        Assert.Equal("WO1002 002", Db.Value("SELECT id || ' ' || seq FROM wo1 WHERE id <> 'WO1001'"))
        Dim root = f.D1.Nodes(0)
        Assert.Equal(2, root.Nodes.Count)
        ' Focusing the node loads that task into the task fields.
        f.D1.FocusedNode = root.Nodes(1)
        Assert.Equal("WO1002", f.WO_TASK_NO.Text)
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' With a task focused, the delete removes that task and returns XTC to its first page.
            f.tombol_hapus_rev.PerformClick()
        End Using
        Assert.Equal(1, f.D1.Nodes(0).Nodes.Count)
        Assert.Equal(0, f.XTC.SelectedTabPageIndex)
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' The second delete removes the order along with its remaining task and hides the
            ' form.
            f.tombol_hapus_rev.PerformClick()
        End Using
        Assert.False(f.Visible)
        Assert.Equal(0L, Db.Value("SELECT (SELECT count(*) FROM wo) + (SELECT count(*) FROM wo1)"))
    End Sub

    <Fact>
    Public Sub RebuildFromTheStandardJob()
        Db.Fresh()
        ' Rebuild is expected to replace the order's task and lines with the standard job's: one
        ' task with a material, a resource, an equipment line, a job code and a reference code.
        Db.Run(Seed & "
            INSERT INTO standart_job1 (id, standart_job, seq, keterangan, estimated_duration_hour) VALUES ('S1', 'SJ1', '001', 'Inspect', NULL);
            INSERT INTO standart_job1_material (id, standart_job1, kode_barang, qty) VALUES ('S1M', 'S1', 'M1', 2);
            INSERT INTO standart_job1_resource (standart_job1, resource_class, hours) VALUES ('S1', 'RC1', NULL);
            INSERT INTO standart_job1_eq (standart_job1, eq_type, qty, rate) VALUES ('S1', 'ET1', 1, NULL);
            INSERT INTO standart_job_job_code VALUES ('J', 'SJ1', 'JC1', 'JC101');
            INSERT INTO standart_job_reff_code (standart_job, t3, isi_text) VALUES ('SJ1', 'R2', 'from job');")
        Dim f = OpenWO()
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' Yes confirms the rebuild and OK takes the success message.
            f.tombol_rebuild.PerformClick()
            Assert.Equal("Rebuild standard job succeeded.", d.Shown.Last())
        End Using
        ' The header takes keterangan and priority from SJ1 and keeps the order's request and
        ' equipment.
        Assert.Equal("Pump service|WR1|EQ1|SJ1|P1", String.Join("|", Db.Query("SELECT keterangan, work_request_id, equipment_number, standart_job, originator_priority FROM wo").Rows(0).ItemArray))
        ' The task keeps id WO1001 (order code plus seq 001). coalesce turns the null duration
        ' into '', which leaves the trailing space.
        Assert.Equal("WO1001 Inspect ", Db.Value("SELECT string_agg(id || ' ' || keterangan || ' ' || coalesce(estimated_duration_hour::text, ''), ',') FROM wo1"))
        ' Each subquery must return exactly one row, so each kind of line was copied once.
        Assert.Equal("M1 2|RC1|ET1|JC101|from job", Db.Value("SELECT (SELECT kode_barang || ' ' || qty FROM wo1_material) || '|' || (SELECT resource_class FROM wo1_resource)
            || '|' || (SELECT eq_type FROM wo1_eq) || '|' || (SELECT job_code1 FROM wo_job_code) || '|' || (SELECT isi_text FROM wo_reff_code)"))
        ' The tree and the description are refreshed without reopening the form.
        Assert.Equal("001 - Inspect", f.D1.Nodes(0).Nodes(0).GetValue("keterangan"))
        Assert.Equal("Pump service", f.WORK_ORDER_DESC.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TaskTabsShowSaveAndComplete()
        Db.Fresh()
        Db.Run(Seed & "UPDATE wo1 SET job_instruction = 'Open it', task_notes = 'n1', estimated_duration_hour = 3;
            INSERT INTO wo1_resource (wo1, hours, rate) VALUES ('WO1001', 2, 10);")
        Dim f = OpenWO()
        ' Focusing the first task fills the task tabs with its values.
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        Assert.Equal("WO1001|Check seal|Fix pump|Open", String.Join("|", f.WO_TASK_NO.Text, f.WO_TASK_DESC.Text, f.WORK_ORDER_DESC_TASK.Text, f.STATUS_TASK.Text))
        f.WO_TASK_DESC.Text = "Replace seal"
        Pick(f.WORK_GROUP_TASK, "WG1")
        Pick(f.ASIGN_TO_INDIVIDUAL, "EC1")
        Pick(f.JOB_DESC_CODE, "JD1")
        f.tombol_submit.PerformClick()
        ' The node text follows the saved task description.
        Assert.Equal("001 - Replace seal", f.D1.Nodes(0).Nodes(0).GetValue("keterangan"))
        f.XTC2.SelectedTabPageIndex = 1
        Assert.Equal("Open it", f.JOB_INSTRUCTION.Text)
        f.JOB_INSTRUCTION.Text = "Open it slowly"
        f.tombol_submit.PerformClick()
        f.XTC2.SelectedTabPageIndex = 2
        Pick(f.COMPLETION_INSTRUCTION, "CI1")
        f.tombol_submit.PerformClick()
        f.XTC2.SelectedTabPageIndex = 3
        ' Labour is 2 hours × rate 10 = 20, and the estimate of 3 comes from wo1.
        Assert.Equal("2|20|3", String.Join("|", CDbl(f.LAB_HOURS.Text), CDbl(f.LAB_COST.Text), CDbl(f.ESTIMATED_DURATION_HOUR.Text)))
        f.ESTIMATED_DURATION_HOUR.Text = "1.5"
        f.tombol_submit.PerformClick()
        f.XTC2.SelectedTabPageIndex = 7
        Assert.Equal("n1", f.TASK_NOTES.Text)
        f.TASK_NOTES.Text = "n2"
        f.tombol_submit.PerformClick()
        f.XTC2.SelectedTabPageIndex = 9
        f.COMPLETION_COMMENTS.Text = "ok"
        f.tombol_submit.PerformClick()
        Assert.Equal("Replace seal|WG1|EC1|JD1|Open it slowly|CI1|1.5|n2|ok", String.Join("|", Db.Query("SELECT keterangan, work_group, assign_to_individual,
            job_desc_code, job_instruction, completion_instruction, estimated_duration_hour, task_notes, completion_comments FROM wo1").Rows(0).ItemArray))
        ' Under a culture with a decimal comma the hours are typed with a comma.
        InCulture("id-ID",
            Sub()
                f.XTC2.SelectedTabPageIndex = 3
                ' Under id-ID the comma is the decimal separator, so "2,5" has to be stored as
                ' 2.5, not as 25.
                f.ESTIMATED_DURATION_HOUR.Text = "2,5"
                f.tombol_submit.PerformClick()
            End Sub)
        Assert.Equal(2.5D, Db.Value("SELECT estimated_duration_hour FROM wo1"))
        f.XTC2.SelectedTabPageIndex = 8
        Pick(f.COMPLETION_CODE_TASK, "CC1")
        ' Completing a task stores its code, the login as completed_by and a completed date.
        f.tombol_complete_task.PerformClick()
        Assert.Equal("CC1 postgres", Db.Value("SELECT completion_code || ' ' || completed_by FROM wo1 WHERE completed_date IS NOT NULL"))
        Assert.Equal("Uncomplete", f.tombol_complete_task.Text)
        ' Uncomplete clears the code and the completed date.
        f.tombol_complete_task.PerformClick()
        Assert.Equal(0L, Db.Value("SELECT count(*) FROM wo1 WHERE completion_code IS NOT NULL OR completed_date IS NOT NULL"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TaskMaterialsFromSearchAndPartsList()
        Db.Fresh()
        ' AL1 lists M2 with qty_installted 4, and the parts list copies that as the quantity.
        Db.Run(Seed & "INSERT INTO apl_level VALUES ('AL1', 'Pump parts');
            INSERT INTO apl_level1 (apl_level, kode_barang, qty_installted) VALUES ('AL1', 'M2', 4);")
        Dim f = OpenWO()
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        f.XTC2.SelectedTabPageIndex = 4
        Using d As New Dialogs(DialogResult.None, DialogResult.OK)
            ' InDialog presses the add button as its open action, then works in the modal search.
            InDialog(Of WOCariMaterial)(AddressOf f.tombol_add_material.PerformClick,
                Sub(m)
                    Dialogs.Pump(200)
                    ' The row is found by kode rather than by position, since the list also holds
                    ' M2.
                    Dim row = Enumerable.Range(0, m.D1View.RowCount).First(Function(i) m.D1View.GetRowCellValue(i, "kode") = "M1")
                    ' The in-row tombol_tambah button selects M1, and the quantity is typed
                    ' afterwards.
                    ClickCell(m.D1, row, m.tombol_tambah)
                    m.QTY.Text = "3"
                    m.tombol_submit.PerformClick()
                End Sub)
            Assert.Equal("Save successful.", d.Shown.Last())
        End Using
        Using d As New Dialogs(DialogResult.None, DialogResult.OK)
            InDialog(Of WOCariAPL)(AddressOf f.tombol_add_apl.PerformClick,
                Sub(a)
                    Dialogs.Pump(200)
                    ClickCell(a.D1, 0, a.tombol_tambah)
                    Dialogs.Pump(100)
                    ' Setting the first cell of the first row to True checks that line for the
                    ' submit.
                    Grid(a.D2)(0, 0).Value = True
                    a.tombol_submit.PerformClick()
                End Sub)
            Assert.Equal("Save successful.", d.Shown.Last())
        End Using
        ' The search added M1 with the typed 3, and the parts list added M2 with its installed 4.
        Assert.Equal("M1 3,M2 4", Db.Value("SELECT string_agg(kode_barang || ' ' || qty, ',' ORDER BY kode_barang) FROM wo1_material WHERE wo1 = 'WO1001'"))
        Assert.Equal(2, f.DMaterialView.RowCount)
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' Deleting row 0 leaves one row in the grid and one in wo1_material.
            ClickCell(f.DMaterial, 0, f.TOMBOL_HAPUS_DMATERIAL)
        End Using
        Assert.Equal(1, f.DMaterialView.RowCount)
        Assert.Equal(1L, Db.Value("SELECT count(*) FROM wo1_material"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TaskResourceEquipmentAndDispatchLines()
        Db.Fresh()
        Db.Run(Seed)
        Dim f = OpenWO()
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        Using d As New Dialogs()
            f.XTC2.SelectedTabPageIndex = 5
            Pick(f.RESOURCE_CLASS, "RC1")
            Pick(f.RESOURCE_TYPE, "RT1")
            f.HOURS_REQUIRED.Text = "2"
            f.RATE_AMMOUNT.Text = "10"
            f.tombol_simpan_resource.PerformClick()
            f.XTC2.SelectedTabPageIndex = 6
            Pick(f.EQUIPMENT_TYPE, "ET1")
            Pick(f.UOM, "HR")
            f.UNIT_QTY.Text = "3"
            f.RATE_EQUIPMENT.Text = "50"
            f.tombol_simpan_equipment.PerformClick()
            f.XTC2.SelectedTabPageIndex = 10
            Pick(f.ASSIGN_PERSON, "EC1")
            ' All four dates are the same day, so each duration depends on the times alone.
            For Each de In {f.PLAN_START_DATE, f.PLAN_FINISH_DATE, f.ACT_START_DATE, f.ACT_FINISH_DATE}
                de.EditValue = #2024-02-01#
            Next
            f.PLAN_FINISH_TIME.EditValue = "04:00:00"
            ' The actual start time is left as it is, and the expected 5 hours equals the span
            ' from midnight to 05:00.
            f.ACT_FINISH_TIME.EditValue = "05:00:00"
            f.tombol_save_dispatch.PerformClick()
            ' The three saves produce two messages in Shown.
            Assert.Equal({"Save successful.", "Save successful."}, d.Shown)
        End Using
        ' The ::float casts print 2 and 10 without trailing decimals.
        Assert.Equal("RC1 RT1 2 10|ET1 HR 3 50|EC1 04:00:00", Db.Value("SELECT (SELECT concat_ws(' ', resource_class, resource_type, hours::float, rate::float) FROM wo1_resource)
            || '|' || (SELECT concat_ws(' ', eq_type, satuan, qty::float, rate::float) FROM wo1_eq) || '|' || (SELECT concat_ws(' ', assign_person, plan_finish_time) FROM wo1_dispatch)"))
        Assert.Equal(5D, CDec(f.DDispatchView.GetRowCellValue(0, "act_duration_hour")))
        ' Each of the three deletes takes one Yes and one OK.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            ClickCell(f.DDispatch, 0, f.tombol_hapus_dispatch)
            ' Each grid is on its own tab, which is selected before that grid's delete.
            f.XTC2.SelectedTabPageIndex = 6
            ClickCell(f.DEQ, 0, f.tombol_hapus_eq_sj2)
            f.XTC2.SelectedTabPageIndex = 5
            ClickCell(f.DResource, 0, f.tombol_hapus_resource)
        End Using
        Assert.Equal(0L, Db.Value("SELECT (SELECT count(*) FROM wo1_resource) + (SELECT count(*) FROM wo1_eq) + (SELECT count(*) FROM wo1_dispatch)"))
        Assert.Equal(0, f.DResourceView.RowCount)
        f.Close()
    End Sub
    <Fact>
    Public Sub SearchNeedsBothDatesAndTheViewRight()
        Db.Fresh()
        Db.Run(Seed & "UPDATE wo SET required_by_date = current_date;")
        Dim f = Ui.Open(Of WorkOrderCari)()
        Using d As New Dialogs()
            ' The To date is emptied first, then the From date. With both empty, the From check
            ' comes first.
            f.DT2.EditValue = Nothing
            f.tombol_cari.PerformClick()
            f.DT1.EditValue = Nothing
            f.tombol_cari.PerformClick()
            Assert.Equal({"Chose To Date", "Chose From Date"}, d.Shown)
        End Using
        f.Close()
        Db.LoginAs("clerk_wo")
        ' rows opens a new form each time so the rights are read again. It searches over the
        ' default dates, which must include today because required_by_date is current_date.
        Dim rows = Function()
                       Dim g = Ui.Open(Of WorkOrderCari)()
                       g.tombol_cari.PerformClick()
                       Dim n = g.D1View.RowCount
                       g.Close()
                       Return n
                   End Function
        ' With no s_ja row for clerk_wo, no rows are shown.
        Assert.Equal(0, rows())
        Db.Run("INSERT INTO s_ja (kode1, kode2, view1) VALUES ('clerk_wo', 'modulMaintenance.WorkOrderCari', false)")
        Assert.Equal(0, rows())
        ' Only with view1 true does the search show WO1.
        Db.Run("UPDATE s_ja SET view1 = true")
        Assert.Equal(1, rows())
    End Sub

    <Fact>
    Public Sub OrderAndTaskJobsRefuseMissingFields()
        Db.Fresh()
        ' Without a standard job, rebuild is refused.
        Db.Run(Seed & "UPDATE wo SET standart_job = NULL;")
        Dim f = OpenWO()
        Using d As New Dialogs()
            f.tombol_rebuild.PerformClick()
            f.XTC1.SelectedTabPageIndex = 7
            f.tombol_complete.PerformClick()
            f.tombol_save_durations.PerformClick()
            Pick(f.DURATION_CODE, "DC1")
            f.tombol_save_durations.PerformClick()
            f.START_DURATION_DATE.EditValue = #2024-01-01#
            f.tombol_save_durations.PerformClick()
            f.XTC1.SelectedTabPageIndex = 11
            f.tombol_view_gc.PerformClick()
            f.tombol_hapus_gc.PerformClick()
            f.XTC1.SelectedTabPageIndex = 12
            f.tombol_upload_before.PerformClick()
            ' Eight refused clicks give eight messages: rebuild without a standard job, complete
            ' without a code, durations without a code, then without a start date, then without a
            ' finish date, view and delete without a chosen file, and upload without a
            ' description.
            Assert.Equal({"Chosee Standart Job", "Chosee Completion Code", "Chosee Duration Code", "Chosee Start Duration Date", "Chosee Finish Duration Date",
                "Chosee File", "Chosee File", "Description Has Not Been Filled In Yet"}, d.Shown)
        End Using
        ' The task checks need a focused task.
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        Using d As New Dialogs()
            f.XTC2.SelectedTabPageIndex = 5
            f.tombol_simpan_resource.PerformClick()
            Pick(f.RESOURCE_CLASS, "RC1")
            f.tombol_simpan_resource.PerformClick()
            f.XTC2.SelectedTabPageIndex = 6
            f.tombol_simpan_equipment.PerformClick()
            Pick(f.EQUIPMENT_TYPE, "ET1")
            f.tombol_simpan_equipment.PerformClick()
            f.XTC2.SelectedTabPageIndex = 8
            f.tombol_complete_task.PerformClick()
            f.XTC2.SelectedTabPageIndex = 10
            f.tombol_save_dispatch.PerformClick()
            Pick(f.ASSIGN_PERSON, "EC1")
            f.tombol_save_dispatch.PerformClick()
            ' Each Pick fills only the first missing field, so the next click stops at the next
            ' missing one: resource type, unit of measure, then plan start date.
            Assert.Equal({"Choose Resource Class", "Choose Resource Type", "Choose Equipment Type", "Choose Unit Of Measure", "Chosee Completion Code",
                "Chosee Assign Person", "Chosee Plan Start Date"}, d.Shown)
        End Using
        ' None of the refused actions wrote a row.
        Assert.Equal(0L, Db.Value("SELECT (SELECT count(*) FROM wo_duration) + (SELECT count(*) FROM wo_file) + (SELECT count(*) FROM wo1_resource)
            + (SELECT count(*) FROM wo1_eq) + (SELECT count(*) FROM wo1_dispatch) + (SELECT count(*) FROM wo WHERE completion_code IS NOT NULL)"))
        f.Close()
    End Sub

    <Fact>
    Public Sub MaterialDialogsRefuseNothingChosen()
        Db.Fresh()
        ' The parts list needs a line to add, so M2 is placed under AL1.
        Db.Run(Seed & "INSERT INTO apl_level1 (apl_level, kode_barang, qty_installted) VALUES ('AL1', 'M2', 4);")
        Dim f = OpenWO()
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        f.XTC2.SelectedTabPageIndex = 4
        Using d As New Dialogs(DialogResult.None, DialogResult.OK, DialogResult.None, DialogResult.OK)
            ' Submitting the search with no material chosen is refused with "Choose Material".
            InDialog(Of WOCariMaterial)(AddressOf f.tombol_add_material.PerformClick, Sub(m) m.tombol_submit.PerformClick())
            InDialog(Of WOCariAPL)(AddressOf f.tombol_add_apl.PerformClick,
                Sub(a)
                    Dialogs.Pump(200)
                    ClickCell(a.D1, 0, a.tombol_tambah)
                    ' With a line added but none checked, the submit is refused and the dialog
                    ' stays open.
                    a.tombol_submit.PerformClick()
                    Assert.True(a.Visible)
                End Sub)
            Assert.Contains("Choose Material", d.Shown)
            Assert.Contains("Please select at least one item (checklist).", d.Shown)
        End Using
        ' Neither refused dialog saved a material.
        Assert.Equal(0L, Db.Value("SELECT count(*) FROM wo1_material"))
        f.Close()
    End Sub
End Class
