Imports DevExpress.XtraEditors

Public Class StandartJobTests
    ''' <summary>
    ''' Every reference field seeded below carries this value in t3.table_reff. PC2 is expected to
    ''' show one control for each such row, named by its kode.
    ''' </summary>
    Private Const Refs = "Work Order / Standart Job"

    ' The code tables the pick lists read, the job-code question J1 and the reference fields R1..R8.
    Private Shared Sub Seed()
        ' Each table gets one row, code K1, described as "Name " plus the table name. So every
        ' pick list built on these tables offers exactly one row, and a chosen code displays as
        ' that description, as "Name work_group" shows.
        For Each t In {"request_type", "maintenance_type", "work_group", "eq_custodian", "priority", "egi_component", "egi_modifier", "eq_district",
                       "job_desc_code", "completion_instruction", "work_activity_class", "safety_instruction", "completion_text_code",
                       "resource_class", "resource_type", "eq_type", "egi_level", "apl_level"}
            Db.Run("insert into " & t & " (kode, keterangan) values ('K1', @p0)", "Name " & t)
        Next
        ' J1 becomes one job-code question whose only answer, J1A, reads "Wear". The form shows a
        ' stored answer as "J1A - Wear". HR in satuan is the unit picked for task equipment.
        Db.Run("insert into satuan values ('HR'); insert into job_code values ('J1','Cause'); insert into job_code1 (job_code, keterangan, kode) values ('J1','Wear','J1A')")
        ' One reference field of each of eight data types. The tests find each control by its kode
        ' and cast R2, R3, R4, R5 and R8 to the editor that matches its type.
        Db.Run("insert into t3 (kode, table_reff, nama_field, tipe_data) values ('R1',@p0,'Note','TEXT'), ('R2',@p0,'Area','LOOKUP'), ('R3',@p0,'Size','NUMERIC'), " &
               "('R4',@p0,'Due','DATE'), ('R5',@p0,'At','TIME'), ('R6',@p0,'Memo','MEMO'), ('R7',@p0,'Count','INTEGER'), ('R8',@p0,'Safe','BOOLEAN')", Refs)
        ' R2X1 is the only option of the LOOKUP field R2, and E1 is the EGI entry under level K1
        ' that the equipment tab picks.
        Db.Run("insert into t31 values ('R2X1','R2','North'); insert into egi_level1 (kode, egi_level) values ('E1','K1')")
        Db.Run("insert into eq_register (equipment_number, plant_number, desc1) values ('EQ1','P1','Pump A')")
        ' hpp is the unit cost behind material totals: B1 at 10 and B2 at 3, so 5 of B1 costs 50
        ' and 2 of B2 costs 6.
        Db.Run("insert into master_barang (kode_barang, nama_barang, hpp) values ('B1','Bolt',10), ('B2','Nut',3)")
        ' Parts list of level K1. Adding a part from it copies qty_installted as the task
        ' quantity, so B1 arrives with 4.
        Db.Run("insert into apl_level1 (apl_level, kode_barang, qty_installted) values ('K1','B1',4), ('K1','B2',6)")
    End Sub

    ' Job SJ1 with task SJ1001 and one row in each of its detail tables.
    Private Shared Sub SeedJob(Optional status As String = "INACTIVE")
        ' The status lets a test seed the job as ACTIVE, which is read-only, or as INACTIVE, the
        ' editable default.
        Db.Run("insert into standart_job (kode, keterangan, work_group, status) values ('SJ1','Pump','K1',@p0)", status)
        ' A task id is the job code followed by its three-digit seq, which is how a copy renames
        ' SJ1001 to SJ9001. The null duration lets the copy test check that a null survives.
        ' Together with the rows below, the job has one row in each of seven detail tables.
        Db.Run("insert into standart_job1 (id, standart_job, seq, keterangan, estimated_duration_hour) values ('SJ1001','SJ1','001','Belt',null)")
        ' A material id joins the task id and the item code. With the row at 28, task SJ1001 costs
        ' 3 h × 50 = 150 labour, 2 × 100 = 200 equipment and 5 × 10 = 50 material.
        Db.Run("insert into standart_job1_material values ('SJ1001B1','SJ1001','B1',5); insert into standart_job1_resource (standart_job1, resource_class, resource_type, hours, rate) values ('SJ1001','K1','K1',3,50)")
        Db.Run("insert into standart_job1_eq (standart_job1, eq_type, satuan, qty, rate) values ('SJ1001','K1','HR',2,100); insert into standart_job_equipment (standart_job, eq_register) values ('SJ1','EQ1')")
        Db.Run("insert into standart_job_job_code values ('SJ11','SJ1','J1','J1A'); insert into standart_job_reff_code (standart_job, t3, isi_text) values ('SJ1','R1','keep')")
    End Sub

    ' Opens the form from the main menu; with a code, types it and presses Enter.
    Private Shared Function Open(Optional code As String = Nothing) As StandartJob
        Dim f = Ui.Open(Of StandartJob)()
        If code IsNot Nothing Then
            ' Enter in the code box is the trigger the tests use to load the job with that code.
            f.STANDART_JOB_CODE.Text = code
            Press(f.STANDART_JOB_CODE, Keys.Enter)
        End If
        Return f
    End Function

    ''' <summary>
    ''' Parses each box with the invariant culture, so the boxes must show a dot decimal. Each value
    ''' is rewritten with at most two decimals and no trailing zeros, then the values are joined
    ''' with spaces: 170.00 and 1.50 become "170 1.5".
    ''' </summary>
    Private Shared Function Num(ParamArray boxes As TextEdit()) As String
        Return String.Join(" ", boxes.Select(Function(t) Decimal.Parse(t.Text, Globalization.CultureInfo.InvariantCulture).ToString("0.##", Globalization.CultureInfo.InvariantCulture)))
    End Function

    ' Opens a pick list and tells how many rows it offers.
    Private Shared Function Offered(e As SearchLookUpEdit) As Integer
        ' The lists fill only as they open, so the popup is shown and messages are pumped before
        ' the row count is read.
        e.ShowPopup() : Dialogs.Pump(200) : e.ClosePopup()
        Return e.Properties.View.RowCount
    End Function

    ''' <summary>
    ''' The table and the filter are pasted into the SQL text, so only test constants belong here.
    ''' The default filter "true" counts every row.
    ''' </summary>
    Private Shared Function Count(table As String, Optional where As String = "true") As Long
        Return CLng(Db.Value("select count(*) from " & table & " where " & where))
    End Function

    <Fact>
    Public Sub OpenJobByCodeThenNewUnlocksTheForm()
        Db.Fresh() : Seed() : SeedJob("ACTIVE")
        ' An unknown code loads nothing and leaves the code box open for another try.
        Dim f = Open("NOPE")
        Assert.True(f.STANDART_JOB_CODE.Enabled)
        f.STANDART_JOB_CODE.Text = "SJ1"
        Press(f.STANDART_JOB_CODE, Keys.Enter)
        Assert.Equal("Pump", f.KETERANGAN.Text)
        Assert.Equal("Name work_group", f.WORK_GROUP.Text)
        Assert.Matches("^\d\d:\d\d:\d\d$", f.CREATION_TIME.Text)
        ' PC2 holds the reference-field controls and PC1 the job-code questions, each found by its
        ' kode.
        Assert.Equal("keep", f.PC2.Controls("R1").Text)
        Assert.Equal("J1A - Wear", f.PC1.Controls("J1").Text)
        ' The first root node of D1 stands for the job, and each child node for one task.
        Assert.Equal(1, f.D1.Nodes(0).Nodes.Count)
        ' SJ1 was seeded ACTIVE, so its fields come up locked.
        Assert.False(f.KETERANGAN.Enabled)
        ' New clears every field, reference fields included, and re-enables the form even after an
        ' ACTIVE job.
        f.tombol_new_rev.PerformClick()
        Assert.True(f.STANDART_JOB_CODE.Enabled)
        Assert.True(f.KETERANGAN.Enabled)
        Assert.True(f.PC2.Enabled)
        Assert.Equal("", f.KETERANGAN.Text)
        Assert.Equal("", f.PC2.Controls("R1").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SearchShowsSevenDetailTabsAndPicksAJob()
        Db.Fresh() : Seed() : SeedJob()
        ' SJ2 has no detail rows, so the equipment grid starts empty and any row seen later must
        ' come from SJ1.
        Db.Run("insert into standart_job (kode, keterangan) values ('SJ2','Fan')")
        Dim f = Open("SJ2")
        f.XTC1.SelectedTabPageIndex = 3
        Assert.Equal(0, f.DEquipmentView.RowCount)
        Dim details As New List(Of Integer), modified As String = Nothing
        InDialog(Of StandartJobView)(AddressOf f.tombol_new_search.PerformClick,
            Sub(v)
                ' The test does not rely on row order in the search grid; it finds the SJ1 row by
                ' its code.
                Dim row = Enumerable.Range(0, v.D1View.RowCount).First(Function(i) v.D1View.GetRowCellValue(i, "standart_job_code") = "SJ1")
                ' Both modified columns are rendered through their display formats. SJ1 was never
                ' modified, so the joined text is expected to be empty.
                modified = String.Concat({"modified_date", "modified_time"}.Select(Function(c) v.D1View.Columns(c).DisplayFormat.GetDisplayText(v.D1View.GetRowCellValue(row, c))))
                Expand(v.D1, row)
                ' Expanding the master row creates its seven detail views, and each is expected to
                ' hold the single row SeedJob wrote.
                For i = 0 To 6
                    details.Add(CType(v.D1View.GetDetailView(row, i), DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
                Next
                ' Choosing "View Standart Job" from the row menu loads that job into the form,
                ' equipment grid included.
                MenuOnRow(v.D1, row, v.PU_Option, "View Standart Job")
            End Sub)
        Assert.Equal({1, 1, 1, 1, 1, 1, 1}, details)
        Assert.Equal("", modified)
        Assert.Equal("SJ1", f.STANDART_JOB_CODE.Text)
        Assert.Equal("Pump", f.KETERANGAN.Text)
        Assert.Equal(1, f.DEquipmentView.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub AddEditAndDeleteAJob()
        Db.Fresh() : Seed()
        Dim f = Open()
        ' Answers are given in the order dialogs ask. Yes confirms the delete and OK closes its
        ' notice; the two messages checked in Shown show that the submits asked nothing.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            f.STANDART_JOB_CODE.Text = "SJ5"
            f.KETERANGAN.Text = "Overhaul"
            Pick(f.WORK_ORDER_TYPE, "K1")
            Pick(f.STANDART_JOB_DISTRICT, "K1")
            ' The job-code and lookup answers are set by code (J1A, R2X1), not by display text.
            CType(f.PC1.Controls("J1"), SearchLookUpEdit).EditValue = "J1A"
            f.PC2.Controls("R1").Text = "hello"
            CType(f.PC2.Controls("R2"), SearchLookUpEdit).EditValue = "R2X1"
            CType(f.PC2.Controls("R3"), SpinEdit).EditValue = 2.5D
            CType(f.PC2.Controls("R4"), DateEdit).EditValue = New Date(2024, 5, 6)
            CType(f.PC2.Controls("R5"), TimeEdit).EditValue = New Date(2024, 5, 6, 7, 8, 9)
            f.PC2.Controls("R6").Text = "long"
            f.PC2.Controls("R7").Text = "4"
            CType(f.PC2.Controls("R8"), CheckEdit).Checked = True
            f.tombol_submit.PerformClick()
            ' concat skips nulls, so each reference row yields only the one column its type fills.
            ' The boolean prints as t, and the date and time print as ISO text.
            Dim refs = "select string_agg(t3||'='||concat(t31,isi_text,isi_numeric,isi_date,isi_time,isi_memo,isi_boolean), ',' order by t3) from standart_job_reff_code"
            Dim saved = "R1=hello,R2=R2X1,R3=2.5,R4=2024-05-06,R5=07:08:09,R6=long,R7=4,R8=t"
            ' A new job is saved as INACTIVE, with the work-order type and district codes in their
            ' own columns.
            Assert.Equal("Overhaul K1 K1 INACTIVE", Db.Value("select concat_ws(' ', keterangan, work_order_type, eq_district, status) from standart_job"))
            Assert.Equal("J1A", Db.Value("select job_code1 from standart_job_job_code where standart_job = 'SJ5'"))
            Assert.Equal(saved, Db.Value(refs))
            ' Once saved, the code is locked, so later submits update this job instead of creating
            ' another.
            Assert.False(f.STANDART_JOB_CODE.Enabled)
            f.KETERANGAN.Text = "Overhaul 2"
            ' A second submit must update the same job: the reference values stay the same and the
            ' job-code answer is not written twice.
            f.tombol_refresh.PerformClick()
            f.tombol_submit.PerformClick()
            ' An update records the logged-in user in modified_by.
            Assert.Equal("Overhaul 2 postgres", Db.Value("select concat_ws(' ', keterangan, modified_by) from standart_job"))
            Assert.Equal(saved, Db.Value(refs))
            Assert.Equal(1L, Count("standart_job_job_code"))
            ' Deleting the job also removes its reference rows and reopens the code box for a new
            ' entry.
            f.tombol_hapus_rev.PerformClick()
            Assert.Equal({"Are you sure you want to delete this record ?", "Record has been deleted successfully."}, d.Shown)
        End Using
        Assert.Equal(0L, Count("standart_job"))
        Assert.Equal(0L, Count("standart_job_reff_code"))
        Assert.True(f.STANDART_JOB_CODE.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub ActivateLocksAndDeactivateUnlocksTheJob()
        Db.Fresh() : Seed() : SeedJob()
        Dim f = Open("SJ1")
        Assert.True(f.KETERANGAN.Enabled)
        ' One button toggles the status. On an INACTIVE job it activates and locks editing, save
        ' and task adding included; a second press reverses this.
        f.tombol_aktif.PerformClick()
        Assert.Equal("ACTIVE", Db.Value("select status from standart_job"))
        Assert.Equal("ACTIVE", f.STATUS.Text)
        Assert.False(f.KETERANGAN.Enabled)
        Assert.False(f.tombol_submit.Enabled)
        Assert.False(f.tombol_add_task.Enabled)
        f.tombol_aktif.PerformClick()
        Assert.Equal("INACTIVE", Db.Value("select status from standart_job"))
        Assert.True(f.KETERANGAN.Enabled)
        Assert.True(f.tombol_submit.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveAsCopiesTheJobUnderANewCode()
        Db.Fresh() : Seed() : SeedJob()
        Dim f = Open("SJ1")
        ' The string answers the prompt for a new code. Shown(0) is that prompt and Shown(1) the
        ' success notice.
        Using d As New Dialogs("SJ9", DialogResult.OK)
            f.tombol_save_as.PerformClick()
            Assert.Equal("Data has been successfully copied with the new code: SJ9", d.Shown(1))
        End Using
        Assert.Equal("Pump K1", Db.Value("select concat_ws(' ', keterangan, work_group) from standart_job where kode = 'SJ9'"))
        ' A copied task keeps its seq and description but takes its id from the new code, SJ1001
        ' becoming SJ9001. Its null duration stays null.
        Assert.True(IsDBNull(Db.Value("select estimated_duration_hour from standart_job1 where id = 'SJ9001' and keterangan = 'Belt'")))
        ' Task-level details follow the renamed task id and job-level details follow the new job
        ' code, one row each.
        For Each t In {"standart_job1_material", "standart_job1_resource", "standart_job1_eq"}
            Assert.Equal(1L, Count(t, "standart_job1 = 'SJ9001'"))
        Next
        For Each t In {"standart_job_equipment", "standart_job_job_code", "standart_job_reff_code"}
            Assert.Equal(1L, Count(t, "standart_job = 'SJ9'"))
        Next
        ' After the copy, the form shows the copy rather than the original.
        Assert.Equal("SJ9", f.STANDART_JOB_CODE.Text)
        Assert.Equal(1, f.D1.Nodes(0).Nodes.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub JobCostTotalsSumEveryTask()
        Db.Fresh() : Seed() : SeedJob()
        ' A second task with its own costs. Its resource row has no class or type, and it must
        ' still count in the totals.
        Db.Run("insert into standart_job1 (id, standart_job, seq, keterangan, estimated_duration_hour) values ('SJ1002','SJ1','002','Seal',1.5)")
        Db.Run("insert into standart_job1_material values ('SJ1002B2','SJ1002','B2',2); insert into standart_job1_resource (standart_job1, hours, rate) values ('SJ1002',1,20)")
        Dim f = Open("SJ1")
        ' Tab 2 sums all tasks. Hours are 3 + 1 = 4 and labour 150 + 20 = 170. Equipment is 200,
        ' from SJ1001 only. Material is 50 + 2 × 3 = 56. Duration is 1.5, since SJ1001's is null.
        f.XTC1.SelectedTabPageIndex = 2
        Assert.Equal("4 170 200 56 1.5", Num(f.LAB_HOURS1, f.LAB_COST1, f.EQ_COST1, f.MATERIAL_COST1, f.ESTIMATED_DURATION_HOUR1))
        f.Close()
    End Sub

    <Fact>
    Public Sub LinkAndUnlinkEquipmentAndEgi()
        Db.Fresh() : Seed()
        Db.Run("insert into standart_job (kode, keterangan) values ('SJ1','Pump')")
        Dim f = Open("SJ1")
        f.XTC1.SelectedTabPageIndex = 3
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' Picking equipment shows its desc1 in the box.
            Pick(f.EQUIP, "EQ1")
            Assert.Equal("Pump A", f.EQUIP.Text)
            ' Each add saves one link. The second add, made with E1 picked, is expected to give a
            ' separate EGI row, not the both-options refusal seen later.
            f.tombol_add_grid_equip.PerformClick()
            Pick(f.EGI, "E1")
            f.tombol_add_grid_equip.PerformClick()
            ' coalesce shows whichever link a row has. Ascending order puts the EGI row, whose
            ' eq_register is null, last.
            Assert.Equal("EQ1 E1", Db.Value("select string_agg(coalesce(eq_register, egi_level1), ' ' order by eq_register) from standart_job_equipment"))
            Assert.Equal(2, f.DEquipmentView.RowCount)
            ' The row's delete button asks first. Yes confirms, and OK closes the "Erase Data
            ' Successfully" notice.
            ClickCell(f.DEquipment, 0, f.tombol_hapus_eq_sj1)
            Assert.Equal("Erase Data Successfully", d.Shown(1))
        End Using
        Assert.Equal(1L, Count("standart_job_equipment"))
        Assert.Equal(1, f.DEquipmentView.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub AttachOpenAndDeleteDocumentsAndImages()
        Db.Fresh() : Seed()
        Db.Run("insert into standart_job (kode, keterangan) values ('SJ1','Pump')")
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "sj_files")).FullName
        Dim doc = IO.Path.Combine(dir, "sj_manual.txt"), img = IO.Path.Combine(dir, "sj_pic.png"), opened = IO.Path.Combine(IO.Path.GetTempPath(), "sj_manual.txt")
        IO.File.WriteAllText(doc, "manual")
        ' Viewing a document is expected to write a copy to the temp folder under its own name.
        ' Deleting that copy first makes the later read prove that the view produced it.
        IO.File.Delete(opened)
        Using b As New Bitmap(4, 4) : b.Save(img, Imaging.ImageFormat.Png) : End Using
        Dim f = Open("SJ1")
        ' The two paths answer the document and image pickers. The remaining answers are used in
        ' order by the uploads and by the two confirmed deletes.
        Using d As New Dialogs(doc, DialogResult.OK, img, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            f.XTC1.SelectedTabPageIndex = 7
            f.tombol_upload_dokumen.PerformClick()
            Dim list = All(f.GC).OfType(Of ListView).First()
            Assert.Equal("sj_manual.txt", list.Items(0).Text)
            Dim r = list.Items(0).Bounds
            ' Clicking the centre of the item selects it, and the view and delete buttons act on
            ' the selected document.
            Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
            ' The copy is checked after this block, so it must exist even when the shell cannot
            ' open the file.
            Try
                f.tombol_view_gc.PerformClick()
            Catch ex As ComponentModel.Win32Exception ' no desktop program here to open it with
            End Try
            Assert.Equal("manual", IO.File.ReadAllText(opened))
            f.XTC1.SelectedTabPageIndex = 8
            f.KETERANGAN_IMAGE.Text = "front"
            f.tombol_upload_before.PerformClick()
            ' Both uploads land in standart_job_file, told apart by jenis. The document keeps its
            ' file name as desc1, and the image takes the typed description.
            Assert.Equal("File sj_manual.txt,Gambar front", Db.Value("select string_agg(jenis||' '||desc1, ',' order by jenis) from standart_job_file"))
            Assert.Equal(1, f.TileView1.RowCount)
            f.XTC1.SelectedTabPageIndex = 7
            f.tombol_hapus_gc.PerformClick()
            Assert.Equal(0, list.Items.Count)
            f.XTC1.SelectedTabPageIndex = 8
            ' Messages are pumped so tab 8's tiles and their delete button exist before one is
            ' clicked.
            Dialogs.Pump(200)
            All(f.DGambarBefore).OfType(Of Button).First().PerformClick()
            Assert.Equal("Erase Data Successfully", d.Shown.Last())
        End Using
        Assert.Equal(0L, Count("standart_job_file"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AddOpenEditAndDeleteTasksWithTheirCosts()
        Db.Fresh() : Seed()
        Db.Run("insert into standart_job (kode, keterangan) values ('SJ1','Pump')")
        Dim f = Open("SJ1")
        ' Each add creates the next seq under the job, 001 then 002, with an id of job code plus
        ' seq.
        f.tombol_add_task.PerformClick()
        f.tombol_add_task.PerformClick()
        Assert.Equal("SJ1001 001,SJ1002 002", Db.Value("select string_agg(id||' '||seq, ',' order by id) from standart_job1"))
        Assert.Equal(2, f.D1.Nodes(0).Nodes.Count)
        ' Focusing a task node switches XTC to the task page and loads that task. From then on,
        ' submit saves the task, not the job.
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        Assert.Equal(1, f.XTC.SelectedTabPageIndex)
        Assert.Equal("001", f.STANDART_JOB_TASK.Text)
        f.KETERANGAN_TASK.Text = "Open cover"
        f.ESTIMATED_DURATION_HOUR.Text = "2.5"
        Pick(f.WORK_GROUP_TASK, "K1")
        f.tombol_submit.PerformClick()
        Assert.Equal("Open cover 2.5 K1", Db.Value("select concat_ws(' ', keterangan, estimated_duration_hour, work_group) from standart_job1 where id = 'SJ1001'"))
        ' Under a culture with a decimal comma the hours are typed with a comma.
        InCulture("id-ID",
            Sub()
                f.ESTIMATED_DURATION_HOUR.Text = "1,5"
                f.tombol_submit.PerformClick()
            End Sub)
        ' The value typed with a comma is stored as 1.5.
        Assert.Equal(1.5D, Db.Value("select estimated_duration_hour from standart_job1 where id = 'SJ1001'"))
        ' The task's XTC2 tab 2 computes from these rows: 3 h × 50 = 150, 2 × 100 = 200, and 5 of
        ' B1 at 10 = 50.
        Db.Run("insert into standart_job1_resource (standart_job1, hours, rate) values ('SJ1001',3,50); insert into standart_job1_eq (standart_job1, qty, rate) values ('SJ1001',2,100)")
        Db.Run("insert into standart_job1_material values ('SJ1001B1','SJ1001','B1',5)")
        f.XTC2.SelectedTabPageIndex = 2
        Assert.Equal("3 150 200 50", Num(f.LAB_HOURS, f.LAB_COST, f.EQ_COST, f.MATERIAL_COST))
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
            ' With a task focused, delete removes that task and its materials, and SJ1002 stays.
            f.tombol_hapus_rev.PerformClick()
        End Using
        Assert.Equal("SJ1002", Db.Value("select string_agg(id, ',') from standart_job1"))
        Assert.Equal(0L, Count("standart_job1_material"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TaskMaterialsFromItemSearchAndPartsList()
        Db.Fresh() : Seed() : SeedJob()
        ' Start with no materials, so every row counted later comes from the two dialogs.
        Db.Run("delete from standart_job1_material")
        Dim f = Open("SJ1")
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        f.XTC2.SelectedTabPageIndex = 3
        Using d As New Dialogs(DialogResult.None, DialogResult.OK, DialogResult.None, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            InDialog(Of SJCariMaterial)(AddressOf f.tombol_add_material.PerformClick,
                Sub(m)
                    ' The button on the B2 row fills in its name. The typed quantity is saved
                    ' under id SJ1001B2.
                    ClickCell(m.D1, Enumerable.Range(0, m.D1View.RowCount).First(Function(i) m.D1View.GetRowCellValue(i, "kode") = "B2"), m.tombol_tambah)
                    Assert.Equal("Nut", m.NAMA_BARANG.Text)
                    m.QTY.Text = "5"
                    m.tombol_submit.PerformClick()
                    m.Close()
                End Sub)
            Assert.Equal("SJ1001B2=5", Db.Value("select string_agg(id||'='||qty, ',') from standart_job1_material"))
            InDialog(Of SJCariAPL)(AddressOf f.tombol_add_apl.PerformClick,
                Sub(m)
                    ' Taking the first APL level fills D2 with its parts. Ticking B1 adds it with
                    ' its installed quantity, 4.
                    ClickCell(m.D1, 0, m.tombol_tambah)
                    Dim row = Enumerable.Range(0, m.D2View.RowCount).First(Function(i) m.D2View.GetRowCellValue(i, "kode") = "B1")
                    Grid(m.D2)(0, row).Value = True
                    m.tombol_submit.PerformClick()
                End Sub)
            Assert.Equal("SJ1001B1=4,SJ1001B2=5", Db.Value("select string_agg(id||'='||qty, ',' order by id) from standart_job1_material"))
            Assert.Equal(2, f.DMaterialView.RowCount)
            ' Deletes one material row and refreshes the grid, leaving one.
            ClickCell(f.DMaterial, 0, f.TOMBOL_HAPUS_DMATERIAL)
        End Using
        Assert.Equal(1L, Count("standart_job1_material"))
        Assert.Equal(1, f.DMaterialView.RowCount)
        ' A fractional quantity from the parts list, under a culture whose decimal separator is a comma.
        Db.Run("update apl_level1 set qty_installted = 1.5")
        ' The culture is switched by hand and restored in Finally, so a failure cannot leave id-ID
        ' in place for later tests.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            Using d As New Dialogs(DialogResult.None, DialogResult.OK)
                InDialog(Of SJCariAPL)(AddressOf f.tombol_add_apl.PerformClick,
                    Sub(m)
                        ClickCell(m.D1, 0, m.tombol_tambah)
                        Grid(m.D2)(0, Enumerable.Range(0, m.D2View.RowCount).First(Function(i) m.D2View.GetRowCellValue(i, "kode") = "B1")).Value = True
                        m.tombol_submit.PerformClick()
                    End Sub)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' An installed quantity of 1.5 must reach the table unchanged under the comma culture.
        Assert.Equal(1.5D, Db.Value("select qty from standart_job1_material where id = 'SJ1001B1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TaskResourcesAndEquipmentAddAndDelete()
        Db.Fresh() : Seed()
        ' A bare task with no details, so the grids start empty.
        Db.Run("insert into standart_job (kode, keterangan) values ('SJ1','Pump'); insert into standart_job1 (id, standart_job, seq) values ('SJ1001','SJ1','001')")
        Dim f = Open("SJ1")
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        ' Each save shows one notice (OK), and each delete a confirmation and a notice (Yes, OK),
        ' which makes six dialogs.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            f.XTC2.SelectedTabPageIndex = 4
            Pick(f.RESOURCE_CLASS, "K1") : Pick(f.RESOURCE_TYPE, "K1")
            f.HOURS_REQUIRED.Text = "3" : f.RATE_AMMOUNT.Text = "50"
            f.tombol_simpan_resource.PerformClick()
            ' The values are cast to int so the comparison does not depend on decimal formatting.
            Assert.Equal("K1 K1 3 50", Db.Value("select concat_ws(' ', resource_class, resource_type, hours::int, rate::int) from standart_job1_resource where standart_job1 = 'SJ1001'"))
            f.XTC2.SelectedTabPageIndex = 5
            Pick(f.EQUIPMENT_TYPE, "K1") : Pick(f.UOM, "HR")
            f.UNIT_QTY.Text = "2" : f.RATE_EQUIPMENT.Text = "100"
            f.tombol_simpan_equipment.PerformClick()
            Assert.Equal("K1 HR 2 100", Db.Value("select concat_ws(' ', eq_type, satuan, qty::int, rate::int) from standart_job1_eq where standart_job1 = 'SJ1001'"))
            Assert.Equal(1, f.DEQView.RowCount)
            ClickCell(f.DEQ, 0, f.tombol_hapus_eq_sj2)
            f.XTC2.SelectedTabPageIndex = 4
            Assert.Equal(1, f.DResourceView.RowCount)
            ClickCell(f.DResource, 0, f.tombol_hapus_resource)
            Assert.Equal(6, d.Shown.Count)
        End Using
        Assert.Equal(0L, Count("standart_job1_resource") + Count("standart_job1_eq"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PickListsFillAsTheyOpen()
        Db.Fresh() : Seed() : SeedJob()
        Dim f = Open("SJ1")
        ' Header lists need no task. The task lists are checked only after a task is focused.
        Dim header = {f.WORK_ORDER_TYPE, f.MAINTENANCE_TYPE, f.WORK_GROUP, f.ASSIGNED_TO, f.ORIGINATOR_ID, f.ORIGINATOR_PRIORITY, f.COMPONENT_CODE,
                      f.MODIFIER_CODE, f.STANDART_JOB_DISTRICT, f.EGI, f.EQUIP}
        For Each e In header
            Assert.True(Offered(e) = 1, e.Name)
        Next
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        Dim task = {f.WORK_GROUP_TASK, f.ASIGN_TO_INDIVIDUAL, f.JOB_DESC_CODE, f.COMPLETION_INSTRUCTION, f.WORK_ACTIVITY_CLASSIFICATION, f.SAFETY_INSTRUCTION,
                    f.COMPLETION_TEXT_CODE, f.RESOURCE_CLASS, f.RESOURCE_TYPE, f.EQUIPMENT_TYPE, f.UOM}
        For Each e In task
            Assert.True(Offered(e) = 1, e.Name)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub RequiredFieldsAndChoicesAreAskedFor()
        Db.Fresh() : Seed() : SeedJob()
        Dim f = Open()
        ' No answers are queued. Each check below only shows a notice, recorded in order.
        Using d As New Dialogs()
            ' On a blank form the code is checked first, then the description; nothing is saved.
            f.tombol_submit.PerformClick()
            f.STANDART_JOB_CODE.Text = "SJ7"
            f.tombol_submit.PerformClick()
            ' SJ7 was never saved, so adding a task and activating are both refused with the same
            ' message. Only SJ1 exists afterwards.
            f.tombol_add_task.PerformClick()
            f.tombol_aktif.PerformClick()
            Assert.Equal({"Please Fill Standart Job Code", "Please Fill Description", "Invalid Standart Job Code", "Invalid Standart Job Code"}, d.Shown)
        End Using
        Assert.Equal(1L, Count("standart_job"))
        f.STANDART_JOB_CODE.Text = "SJ1"
        Press(f.STANDART_JOB_CODE, Keys.Enter)
        f.XTC1.SelectedTabPageIndex = 3
        ' The checks in order: neither equipment nor EGI picked, then both picked, then an image
        ' with no description, then a copy code of seven characters, one over the limit of six.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, "SJ12345", DialogResult.OK)
            f.tombol_add_grid_equip.PerformClick()
            Pick(f.EQUIP, "EQ1") : Pick(f.EGI, "E1")
            f.tombol_add_grid_equip.PerformClick()
            f.XTC1.SelectedTabPageIndex = 8
            f.tombol_upload_before.PerformClick()
            f.tombol_save_as.PerformClick()
            Assert.Equal({"Please select at least one option.", "You cannot select both options at the same time.", "Description Has Not Been Filled In Yet",
                          "Enter a new code for the copied data:", "New code cannot be longer than 6 characters!"}, d.Shown)
        End Using
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        ' The dialogs at positions 3 and 5 are left unchecked. The five checked texts come from
        ' the task, resource, equipment, material and parts-list checks.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.None, DialogResult.OK, DialogResult.None, DialogResult.OK)
            ' A blank task description stops the task save, so SJ1001 keeps "Belt".
            f.KETERANGAN_TASK.Text = ""
            f.tombol_submit.PerformClick()
            f.XTC2.SelectedTabPageIndex = 4
            f.tombol_simpan_resource.PerformClick()
            f.XTC2.SelectedTabPageIndex = 5
            f.tombol_simpan_equipment.PerformClick()
            f.XTC2.SelectedTabPageIndex = 3
            InDialog(Of SJCariMaterial)(AddressOf f.tombol_add_material.PerformClick,
                Sub(m)
                    m.tombol_submit.PerformClick()
                    m.Close()
                End Sub)
            InDialog(Of SJCariAPL)(AddressOf f.tombol_add_apl.PerformClick,
                Sub(m)
                    ' With nothing ticked on tab 1, the parts-list window refuses to submit and
                    ' stays open.
                    m.XTC.SelectedTabPageIndex = 1
                    m.tombol_submit.PerformClick()
                    Assert.True(m.Visible)
                    m.Close()
                End Sub)
            Assert.Equal({"Please Fill task Description", "Choose Resource Class", "Choose Equipment Type", "Choose Material", "Please select at least one item (checklist)."},
                         {d.Shown(0), d.Shown(1), d.Shown(2), d.Shown(4), d.Shown(6)})
        End Using
        ' The counts show that no refused action saved or removed anything.
        Assert.Equal("Belt", Db.Value("select keterangan from standart_job1"))
        Assert.Equal(1L, Count("standart_job_equipment"))
        Assert.Equal(0L, Count("standart_job_file"))
        Assert.Equal(1L, Count("standart_job1_material"))
        Assert.Equal(1L, Count("standart_job1_resource"))
        Assert.Equal(1L, Count("standart_job1_eq"))
        f.Close()
    End Sub

    <Fact>
    Public Sub RoleWithoutRightsSeesNoListsAndCannotDelete()
        Db.Fresh() : Seed() : SeedJob()
        ' Rights of role clerk_sj on this form. view1 false leaves every pick list empty, and
        ' hapus false blocks deleting task details.
        Db.Run("insert into s_ja (kode1, kode2, view1, hapus) values ('clerk_sj', 'modulMaintenance.StandartJob', false, false)")
        Db.LoginAs("clerk_sj")
        Dim f = Open("SJ1")
        Assert.Equal(0, Offered(f.WORK_GROUP))
        f.D1.FocusedNode = f.D1.Nodes(0).Nodes(0)
        Assert.Equal(0, Offered(f.JOB_DESC_CODE))
        Using d As New Dialogs()
            f.XTC2.SelectedTabPageIndex = 3
            ' All three deletes are refused with "Access Locked", and the three detail rows
            ' remain.
            ClickCell(f.DMaterial, 0, f.TOMBOL_HAPUS_DMATERIAL)
            f.XTC2.SelectedTabPageIndex = 4
            ClickCell(f.DResource, 0, f.tombol_hapus_resource)
            f.XTC2.SelectedTabPageIndex = 5
            ClickCell(f.DEQ, 0, f.tombol_hapus_eq_sj2)
            Assert.Equal({"Access Locked", "Access Locked", "Access Locked"}, d.Shown)
        End Using
        Assert.Equal(3L, Count("standart_job1_material") + Count("standart_job1_resource") + Count("standart_job1_eq"))
        f.Close()
        ' Granting view1 and reopening the form brings the list back.
        Db.Run("update s_ja set view1 = true")
        f = Open("SJ1")
        Assert.Equal(1, Offered(f.WORK_GROUP))
        f.Close()
    End Sub
End Class
