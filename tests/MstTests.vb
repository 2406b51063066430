Imports DevExpress.XtraEditors

' Maintenance schedule tasks (MST, MSTCari, MSTCariEQ), upcoming jobs (Jobs) and operating statistics
' (CreateOperatingStatistic, OperatingStatisticProfile), run as their users run them.
Public Class MstTests
    ''' <summary>
    ''' Shared fixture rows: equipment EQ1 on plant PL1 under egi level EG and class CL, a work
    ''' group, standard job SJ with one 1.5-hour step, job code JD, statistic types HM and KM, and
    ''' shifts 1 and 2. Several inserts give no column list, so they depend on each table's column
    ''' order.
    ''' </summary>
    Private Const Lookups = "insert into eq_register (equipment_number, plant_number, egi_level, desc1, desc2, eq_class) values ('EQ1','PL1','EG','Pump','Main','CL');
        insert into egi_level values ('EG','Pumps'); insert into work_group (kode, keterangan) values ('WG','Mechanical');
        insert into standart_job (kode, keterangan, work_group, maintenance_type) values ('SJ','Oil change','WG','PM');
        insert into maintenance_type values ('PM','Preventive'); insert into standart_job1 (id, standart_job, seq, keterangan, estimated_duration_hour) values ('SJ1','SJ','1','Drain',1.5);
        insert into job_desc_code values ('JD','Service'); insert into eq_warranty values ('HM','Hour meter'), ('KM','Kilometre');
        insert into shift values ('1','Day'), ('2','Night')"
    ''' <summary>
    ''' Links egi level EG to statistic type HM with a one-day average. Tests keep max_statistic at
    ''' 0, except OperatingStatisticRefusesReadingsOutsideItsRules, which raises it to 50.
    ''' </summary>
    Private Const Profile = "insert into egi_statistic (id, egi, statistic_type, days_for_average, max_statistic) values ('EGHM','EG','HM',1,0)"
    ' An hour meter at 1000 used 100 today, and task 0010 due every 250 from 1000: the next dates are today + 2, + 5, + 7, ...
    Private Const Schedule = Profile & ";
        insert into operating_statistic values ('o1','EQ1','HM',current_date,'1',100,1000,1000,'Statistic');
        insert into mst values ('EQ10010HM','EQ1',10,'Oil change','WG','SJ','JD',null,'2.  Last Sched Stat','HM',250,1000)"

    ''' <summary>
    ''' Converts the query result to text so assertions compare strings. Convert.ToString turns
    ''' Nothing or DBNull into an empty string, so a missing value reads as "".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Return Convert.ToString(Db.Value(sql))
    End Function

    <Fact>
    Public Sub MstSavesANewTaskThenUpdatesIt()
        Db.Fresh()
        Db.Run(Lookups)
        Dim f = Ui.Open(Of MST)()
        Using d As New Dialogs()
            f.tombol_new_rev.PerformClick()
            f.S_EQUIPMENT_NUMBER.Text = "EQ1"
            ' Pressing Enter in the equipment search box is what fills the equipment fields, as
            ' the plant number assertion shows.
            Press(f.S_EQUIPMENT_NUMBER, Keys.Enter)
            Assert.Equal("PL1", f.PLANT_NUMBER.Text)
            ' The task number is typed with four digits. The stored task_number is 10, and the row
            ' id joins equipment, "0010" and statistic type into EQ10010HM, as the query below
            ' checks.
            f.TASK_NUMBER.Text = "0010"
            f.TASK_DESCRIPTION.Text = "Oil"
            Pick(f.WORK_GROUP, "WG")
            Pick(f.STANDART_JOB_NO, "SJ")
            Pick(f.JOB_DESC_CODE, "JD")
            ' The schedule fields sit on the second tab page, index 1.
            f.XTC.SelectedTabPageIndex = 1
            f.SCHEDULE_INDICATOR.EditValue = "2.  Last Sched Stat"
            Pick(f.STATISTIC_TYPE, "HM")
            f.SCHEDULE_FREQ1.Text = "250"
            f.tombol_submit.PerformClick()
            ' concat_ws joins the saved columns with '|' so one assertion checks them all.
            Assert.Equal("EQ1|10|Oil|WG|SJ|JD|HM|250", Scalar("select concat_ws('|', equipment_number, task_number, task_description, work_group, standart_job, job_desc_code, statistic_type, schedule_freq1) from mst where id = 'EQ10010HM'"))
            f.XTC.SelectedTabPageIndex = 0
            f.TASK_DESCRIPTION.Text = "Oil change"
            ' A second submit on the same task updates the existing row: the table still holds one
            ' row, now with the new description.
            f.tombol_submit.PerformClick()
            Assert.Equal("1 Oil change", Scalar("select concat(count(*), ' ', max(task_description)) from mst"))
            ' Neither the save nor the update is expected to show any message.
            Assert.Empty(d.Shown)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub MstPicksEquipmentByPlantNumberAndBySearchingItsClass()
        Db.Fresh()
        Db.Run(Lookups)
        ' Adds the class CL lookup, one alternative reference ("Big pump") and one reference-code
        ' text ("Acme") for EQ1, which the search dialog shows in its two detail views.
        Db.Run("insert into eq_class values ('CL','Pumps'); insert into t2 values ('T2','Colloquial'); insert into eq_register_alt_reff values ('EQ1','T2','Big pump');
            insert into t3 (kode, nama_field) values ('T3','Make'); insert into eq_register_reff_code (equipment_number, t3, isi_text) values ('EQ1','T3','Acme')")
        Dim f = Ui.Open(Of MST)()
        Using d As New Dialogs()
            f.S_PLANT_NUMBER.Text = "PL1"
            ' Enter in S_PLANT_NUMBER finds the equipment by plant number and fills number, egi
            ' and both descriptions.
            Press(f.S_PLANT_NUMBER, Keys.Enter)
            Assert.Equal("EQ1 EG Pump Main", String.Join(" ", f.EQUIPMENT_NUMBER.Text, f.EGI.Text, f.DESC1.Text, f.DESC2.Text))
            f.S_PLANT_NUMBER.Text = "NONE"
            Press(f.S_PLANT_NUMBER, Keys.Enter)
            ' An unknown plant number shows exactly one message and clears the equipment number.
            Assert.Equal({"Equipment not found"}, d.Shown)
            Assert.Equal("", f.EQUIPMENT_NUMBER.Text)
        End Using
        Dim details As New List(Of String)
        ' The equipment search runs inside the dialog that tombol_cari_equipment opens; the lambda
        ' works on that dialog, s.
        InDialog(Of MSTCariEQ)(AddressOf f.tombol_cari_equipment.PerformClick,
            Sub(s)
                Pick(s.EQ_CLASS1, "CL")
                s.tombol_cari.PerformClick()
                Dialogs.Pump(300)
                ' Master row 0 is expanded so its detail views exist. GetDetailView(0, i) reads
                ' relation i of that row, and column 1 of each holds the text checked below.
                Expand(s.D1, 0)
                For i = 0 To 1
                    Dim v = CType(s.D1View.GetDetailView(0, i), DevExpress.XtraGrid.Views.Grid.GridView)
                    details.Add(v.GetRowCellValue(0, v.Columns(1).FieldName).ToString())
                Next
                ' Select Equipment on the row's popup menu copies EQ1 and PL1 back into the form,
                ' as the last assertions check.
                MenuOnRow(s.D1, 0, s.PU_Option, "Select Equipment")
            End Sub)
        Assert.Equal({"Big pump", "Acme"}, details)
        Assert.Equal("EQ1 PL1", f.EQUIPMENT_NUMBER.Text & " " & f.PLANT_NUMBER.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub MstFindsATaskThenSavesItAsAnotherAndDeletesIt()
        Db.Fresh()
        Db.Run(Lookups)
        ' The task is stored in advance with the same values as the Schedule fixture row.
        Db.Run("insert into mst values ('EQ10010HM','EQ1',10,'Oil change','WG','SJ','JD',null,'2.  Last Sched Stat','HM',250,1000)")
        Dim f = Ui.Open(Of MST)()
        ' Loads the stored task into f through the search dialog's popup on row 0.
        InDialog(Of MSTCari)(AddressOf f.tombol_new_search.PerformClick, Sub(s) MenuOnRow(s.D1, 0, s.PU_Option, "View Maintenance Schedule Task"))
        Assert.Equal("0010 Oil change PL1", String.Join(" ", f.TASK_NUMBER.Text, f.TASK_DESCRIPTION.Text, f.PLANT_NUMBER.Text))
        ' G1 is expected to be disabled once an existing task is loaded.
        Assert.False(f.G1.Enabled)
        ' DialogResult.Yes is passed for the delete prompt. d.Shown ends up listing only the
        ' delete prompt and its result, so the update and the save-as show nothing.
        Using d As New Dialogs(DialogResult.Yes)
            f.SCHEDULE_FREQ1.Text = "300"
            f.tombol_submit.PerformClick()
            Assert.Equal("300", Scalar("select schedule_freq1 from mst where id = 'EQ10010HM'"))
            Dialogs.Pump(1200)
            ' Save As keeps the loaded fields. Changing only the task number and submitting adds a
            ' second row, EQ10020HM, beside EQ10010HM.
            f.tombol_save_as.PerformClick()
            f.TASK_NUMBER.Text = "0020"
            f.tombol_submit.PerformClick()
            Assert.Equal("EQ10010HM EQ10020HM", Scalar("select string_agg(id, ' ' order by id) from mst"))
            Dialogs.Pump(1200)
            ' Deletes the task now in the form, the 0020 copy, and leaves the original.
            f.tombol_hapus_rev.PerformClick()
            Assert.Equal("EQ10010HM", Scalar("select string_agg(id, ' ') from mst"))
            Assert.Equal({"Are you sure you want to delete this record ?", "Record has been deleted successfully."}, d.Shown)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub MstShowsTheStandardJobAndForecastsTheNextDates()
        Db.Fresh()
        Db.Run(Lookups)
        Db.Run(Schedule)
        Dim f = Ui.Open(Of MST)()
        InDialog(Of MSTCari)(AddressOf f.tombol_new_search.PerformClick, Sub(s) MenuOnRow(s.D1, 0, s.PU_Option, "View Maintenance Schedule Task"))
        f.XTC.SelectedTabPageIndex = 2
        ' The standard job tab (index 2) shows SJ's description and work group, the maintenance
        ' type as code and name joined by " - ", and the 1.5 hours from the standart_job1 step.
        Assert.Equal("Oil change|WG|PM - Preventive|1.5", String.Join("|", f.DESC_STANDART_JOB.Text, f.WORK_GROUP_STANDART_JOB.Text, f.MAINTENANCE_TYPE.Text, f.DURATION_HOURS.Text))
        f.XTC.SelectedTabPageIndex = 3
        ' MAX_INSTANCE caps the forecast at three rows.
        f.MAX_INSTANCE.Text = "3"
        f.tombol_view.PerformClick()
        Assert.Equal(3, f.D1View.RowCount)
        ' With 100 used per day from 1000 and a frequency of 250, the instances at 1250, 1500 and
        ' 1750 fall 2.5, 5 and 7.5 days out. They are listed as today + 2, + 5 and + 7, and row 1
        ' is the second of them.
        Assert.Equal(Date.Today.AddDays(5), CDate(f.D1View.GetRowCellValue(1, "next_sched_date")))
        ' With this data, checking chkSuppres leaves the same three rows.
        f.chkSuppres.Checked = True
        f.tombol_view.PerformClick()
        Assert.Equal(3, f.D1View.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub MstRefusesATaskWithoutItsRequiredFields()
        Db.Fresh()
        Db.Run(Lookups)
        Dim f = Ui.Open(Of MST)()
        Using d As New Dialogs()
            ' Each submit below comes with one more field filled, so each is refused for the next
            ' missing field, and d.Shown collects one message per submit, in order.
            f.tombol_submit.PerformClick()
            f.S_EQUIPMENT_NUMBER.Text = "EQ1"
            Press(f.S_EQUIPMENT_NUMBER, Keys.Enter)
            ' With TASK_NUMBER still empty, the refusal is the four-digit message.
            f.tombol_submit.PerformClick()
            f.TASK_NUMBER.Text = "10"
            ' "10" passes the task number check, since the next message moves on to the
            ' description.
            f.tombol_submit.PerformClick()
            f.TASK_DESCRIPTION.Text = "Oil"
            f.tombol_submit.PerformClick()
            Pick(f.WORK_GROUP, "WG")
            Pick(f.STANDART_JOB_NO, "SJ")
            Pick(f.JOB_DESC_CODE, "JD")
            ' With work group, standard job and job code picked, the next missing field is the
            ' schedule indicator.
            f.tombol_submit.PerformClick()
            f.XTC.SelectedTabPageIndex = 1
            f.SCHEDULE_INDICATOR.EditValue = "2.  Last Sched Stat"
            ' With the indicator set, only the statistic type is still missing, and no row is ever
            ' saved.
            f.tombol_submit.PerformClick()
            Assert.Equal({"Select Equipment", "Task number must be exactly 4 digits!", "Select Task Description", "Select Work Group", "Select Schedule Indicator", "Select Statistic Type"}, d.Shown)
            Assert.Equal(0L, Db.Value("select count(*) from mst"))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub MstGivesNoListsToARoleWithoutViewRight()
        Db.Fresh()
        Db.Run(Lookups)
        ' The role gets view1 only on OperatingStatisticProfile, which kode2 names by the form's
        ' full type name.
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_mst', 'modulMaintenance.OperatingStatisticProfile', true)")
        Db.LoginAs("clerk_mst")
        Dim f = Ui.Open(Of MST)()
        ' Without a view right on MST itself, the form leaves its lookup editors without a data
        ' source.
        Assert.Null(f.WORK_GROUP.Properties.DataSource)
        Assert.Null(f.STATISTIC_TYPE.Properties.DataSource)
        f.Close()
        ' Granting view1 for modulMaintenance.MST and reopening the form binds the lists.
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_mst', 'modulMaintenance.MST', true)")
        f = Ui.Open(Of MST)()
        Assert.NotNull(f.WORK_GROUP.Properties.DataSource)
        f.Close()
    End Sub

    <Fact>
    Public Sub JobsListsUpcomingJobsAndCreatesTheirWorkOrders()
        Db.Fresh()
        Db.Run(Lookups)
        Db.Run(Schedule)
        Dim f = Ui.Open(Of Jobs)()
        ' The task falls due at today + 2, + 5 and + 7, so a horizon of today + 6 lists two jobs.
        ' Row 1 is the later one, today + 5.
        f.SD_TANGGAL.EditValue = Date.Today.AddDays(6)
        f.tombol_view.PerformClick()
        Assert.Equal(2, f.D1View.RowCount)
        Assert.Equal(Date.Today.AddDays(5), CDate(f.D1View.GetRowCellValue(1, "tanggal1")))
        f.XTC.SelectedTabPageIndex = 1
        ' The Gantt tab (index 1) has its own view step and shows one node per listed job.
        f.tombol_view.PerformClick()
        Assert.Equal(2, f.GanttControl1.Nodes.Count)
        f.XTC.SelectedTabPageIndex = 0
        Using d As New Dialogs()
            ' Row 1 (today + 5) is ordered first and gets 00000001. Row 0 (today + 2) then gets
            ' 00000002, which its reference column shows.
            MenuOnRow(f.D1, 1, f.PU_Option, "Create Work Order")
            MenuOnRow(f.D1, 0, f.PU_Option, "Create Work Order")
            Assert.Equal("00000002", f.D1View.GetRowCellValue(0, "reference"))
            ' A third request on row 0, which already has a reference, shows no message and adds
            ' no order: two messages and two orders remain.
            MenuOnRow(f.D1, 0, f.PU_Option, "Create Work Order")
            Assert.Equal({"Successfully created work order.", "Successfully created work order."}, d.Shown)
        End Using
        ' kunci_mst is the task id followed by 250 or 500, the distance from 1000 to that instance
        ' (1250 and 1500). Each order's wo1 line carries the step description Drain from
        ' standart_job1.
        Assert.Equal("00000001 EQ10010HM500 Drain|00000002 EQ10010HM250 Drain", Scalar("select string_agg(concat(wo.kode, ' ', kunci_mst, ' ', wo1.keterangan), '|' order by wo.kode) from wo join wo1 on wo1.wo = wo.kode"))
        ' A task of another equipment due on the same dates is listed too; it has no standard job, so it makes no order.
        Db.Run("delete from wo; insert into eq_register (equipment_number, egi_level) values ('EQ2','EG');
            insert into operating_statistic values ('o2','EQ2','HM',current_date,'1',100,1000,1000,'Statistic');
            insert into mst values ('EQ20010HM','EQ2',10,'Oil change','WG',null,'JD',null,'2.  Last Sched Stat','HM',250,1000)")
        f.tombol_view.PerformClick()
        ' The EQ2 task has the same reading and frequency, so it adds two rows on the same dates,
        ' four in all.
        Assert.Equal(4, f.D1View.RowCount)
        Using d As New Dialogs()
            ' Both equipments share dates, so the row is found by equipment_number rather than by
            ' a fixed index.
            MenuOnRow(f.D1, Enumerable.Range(0, 4).First(Function(i) f.D1View.GetRowCellValue(i, "equipment_number") = "EQ2"), f.PU_Option, "Create Work Order")
            Assert.Equal({"Unable to process: Standard job has Not been configured."}, d.Shown)
        End Using
        ' The earlier orders were deleted before the refresh, so after the refused EQ2 request the
        ' table stays empty.
        Assert.Equal(0L, Db.Value("select count(*) from wo"))
        ' On a machine with day-first dates and a decimal comma, the order keeps its date and its task's hours.
        InCulture("id-ID",
            Sub()
                Using d As New Dialogs()
                    ' Takes EQ1's first row, today + 2, and creates its order under id-ID. The
                    ' query below then expects a date two days out and 1.5 hours.
                    MenuOnRow(f.D1, Enumerable.Range(0, 4).First(Function(i) f.D1View.GetRowCellValue(i, "equipment_number") = "EQ1"), f.PU_Option, "Create Work Order")
                    Assert.Equal({"Successfully created work order."}, d.Shown)
                End Using
            End Sub)
        Assert.Equal("2 1.5", Scalar("select concat(next_sched_date - current_date, ' ', estimated_duration_hour) from wo join wo1 on wo1.wo = wo.kode"))
        f.Close()
    End Sub

    ' Picks equipment EQ1, statistic type HM, today and shift, and confirms.
    Private Shared Sub Confirm(f As CreateOperatingStatistic, shift As String, Optional day As Integer = 0, Optional eq As String = "EQ1")
        f.TabbedControlGroup1.SelectedTabPageIndex = 0
        ' G1 is disabled after a confirm, as the first test asserts, so a repeated Confirm clicks
        ' tombol_new to reopen it before picking new keys.
        If f.G1.Enabled = False Then f.tombol_new.PerformClick()
        Pick(f.EQUIP, eq)
        Pick(f.STATISTIC_TYPE, "HM")
        ' day is an offset from today: -1 confirms yesterday and 1 confirms tomorrow.
        f.ENTRY_DATE.EditValue = Date.Today.AddDays(day)
        Pick(f.SHIFT, shift)
        f.tombol_comfirm.PerformClick()
    End Sub

    Private Shared Function Readings() As String
        ' Lists each reading as day offset, shift, statistic, cumulative, meter and entry format,
        ' ordered by date then shift. The float8 casts make values print without padded decimals,
        ' such as 40 and 20.5.
        Return Scalar("select string_agg(concat_ws(' ', entry_date - current_date, shift, statistic_value::float8, cumulative_value::float8, meter_value::float8, entry_format), '|' order by entry_date, shift) from operating_statistic")
    End Function

    <Fact>
    Public Sub OperatingStatisticTakesANewReadingBetweenItsNeighbours()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        ' Readings at today - 2 shift 1 (meter 1000) and today shift 2 (meter 1100, 100 used)
        ' bracket the entry made below for today shift 1.
        Db.Run("insert into operating_statistic values ('a','EQ1','HM',current_date - 2,'1',0,1000,1000,'Meter'), ('b','EQ1','HM',current_date,'2',100,1100,1100,'Meter')")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs()
            Confirm(f, "1")
            Assert.Equal("EG", f.EGI.Text)
            Assert.False(f.G1.Enabled)
            Assert.Equal(1, f.D1View.RowCount)
            Assert.Equal(1, f.D2View.RowCount)
            ' A statistic of 40 on top of the previous cumulative 1000 is stored as cumulative and
            ' meter 1040. The later reading's statistic drops from 100 to 60, so its 1100 stays
            ' fixed.
            f.STATISTIC_VALUE.Text = "40"
            f.tombol_proses.PerformClick()
            Assert.Equal({"Success"}, d.Shown)
        End Using
        Assert.Equal("-2 1 0 1000 1000 Meter|0 1 40 1040 1040 Statistic|0 2 60 1100 1100 Meter", Readings())
        ' A fractional reading under a culture with a decimal comma also corrects the following reading.
        InCulture("id-ID",
            Sub()
                Using d As New Dialogs()
                    ' Confirms yesterday, shift 1, which lies between the -2 reading and today's
                    ' new one.
                    Confirm(f, "1", -1)
                    ' Under id-ID "1020,5" is 1020.5. That reading gets statistic 20.5 over 1000,
                    ' and today's shift 1 statistic becomes 1040 - 1020.5 = 19.5.
                    f.METER_VALUE.Text = "1020,5"
                    f.tombol_proses.PerformClick()
                    Assert.Equal({"Success"}, d.Shown)
                End Using
            End Sub)
        Assert.Equal("-2 1 0 1000 1000 Meter|-1 1 20.5 1020.5 1020.5 Meter|0 1 19.5 1040 1040 Statistic|0 2 60 1100 1100 Meter", Readings())
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticRefusesReadingsOutsideItsRules()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        ' A max_statistic of 50, with readings yesterday (1000) and today shift 2 (1100), sets up
        ' each refusal below.
        Db.Run("update egi_statistic set max_statistic = 50;
            insert into operating_statistic values ('a','EQ1','HM',current_date - 1,'1',0,1000,1000,'Meter'), ('b','EQ1','HM',current_date,'2',20,1100,1100,'Meter')")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs()
            ' Tomorrow is refused first. The date is then reset to today and the shift cleared to
            ' get the shift message.
            Confirm(f, "1", 1)
            f.ENTRY_DATE.EditValue = Date.Today
            f.SHIFT.EditValue = Nothing
            f.tombol_comfirm.PerformClick()
            Confirm(f, "1")
            ' With nothing filled, the refusal is the fill-one message. Statistic 10 together with
            ' meter 1010 then gives the only-one message.
            f.tombol_proses.PerformClick()
            f.STATISTIC_VALUE.Text = "10" : f.METER_VALUE.Text = "1010"
            f.tombol_proses.PerformClick()
            ' A statistic of 0 is not counted as filled, so only meter 1100 is checked, and it is
            ' refused against the later reading's 1100. The 990 below is refused against the
            ' earlier 1000 with the same message.
            f.STATISTIC_VALUE.Text = "0" : f.METER_VALUE.Text = "1100"
            f.tombol_proses.PerformClick()
            f.METER_VALUE.Text = "990"
            f.tombol_proses.PerformClick()
            ' 1040 lies between 1000 and 1100 yet is refused with the daily-total message, which
            ' this test reaches by setting max_statistic to 50.
            f.METER_VALUE.Text = "1040"
            f.tombol_proses.PerformClick()
            Assert.Equal({"The date cannot be greater than today!", "CHOSEE SHIFT",
                          "Please fill in one of the following fields: Statistic Value, Cumulative Value, or Meter Value.",
                          "Only one field is allowed. Please fill in either Statistic Value, Cumulative Value, or Meter Value.",
                          "The entered value cannot exceed the Meter Value.", "The entered value cannot exceed the Meter Value.",
                          "Value exceeds today’s total statistics. Cannot continue process."}, d.Shown)
        End Using
        ' No refusal writes a row; only the two fixture readings remain.
        Assert.Equal(2L, Db.Value("select count(*) from operating_statistic"))
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticModifiesAReadingThenDeletesIt()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        ' The middle reading's id concatenates 'EQ1HM', the date and shift '1'. Confirm for today
        ' shift 1 loads this reading, as its 1050 meter value shows.
        Db.Run("insert into operating_statistic values ('a','EQ1','HM',current_date - 1,'1',0,1000,1000,'Meter'),
            ('EQ1HM' || current_date || '1','EQ1','HM',current_date,'1',50,1050,1050,'Meter'), ('c','EQ1','HM',current_date,'2',50,1100,1100,'Meter')")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs(DialogResult.OK, DialogResult.Yes)
            Confirm(f, "1")
            Assert.Equal(1050D, f.METER_VALUE.EditValue)
            ' tombol_modify edits the loaded reading: meter 1070 makes its statistic 70 and the
            ' next reading's 30.
            f.tombol_modify.PerformClick()
            f.METER_VALUE.Text = "1070"
            f.tombol_proses.PerformClick()
            Assert.Equal("-1 1 0 1000 1000 Meter|0 1 70 1070 1070 Meter|0 2 30 1100 1100 Meter", Readings())
            ' Deleting it leaves the later reading's statistic at 1100 - 1000 = 100.
            f.tombol_delete.PerformClick()
            Assert.Equal("-1 1 0 1000 1000 Meter|0 2 100 1100 1100 Meter", Readings())
            ' After the delete the process button reads "Save" again, so the next entry is new. A
            ' cumulative of 1020 gives statistic 20 with format Cumulative, and the later reading
            ' gets 80.
            Assert.Equal("Save", f.tombol_proses.Text)
            f.CUMULATIVE_VALUE.Text = "1020"
            f.tombol_proses.PerformClick()
            Assert.Equal("-1 1 0 1000 1000 Meter|0 1 20 1020 1020 Cumulative|0 2 80 1100 1100 Meter", Readings())
            Assert.Equal({"Success", "Erase Data ?", "Erase Data Successfully", "Success"}, d.Shown)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticTakesAnOpeningBalance()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs()
            Confirm(f, "1")
            ' With no reading for EQ1 yet, the opening balance button is enabled.
            Assert.True(f.tombol_opening_balance.Enabled)
            ' Cumulative and meter are stored separately here, as 500 and 20 with statistic 0, and
            ' the button is disabled afterwards.
            f.CUMULATIVE_VALUE.Text = "500" : f.METER_VALUE.Text = "20"
            f.tombol_opening_balance.PerformClick()
            Assert.False(f.tombol_opening_balance.Enabled)
        End Using
        Assert.Equal("0 1 0 500 20 Statistical Opening Balance", Readings())
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticResetsTheMeterAndTheCumulative()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        Db.Run("insert into operating_statistic values ('a','EQ1','HM',current_date - 1,'1',0,1000,1000,'Meter')")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs()
            Confirm(f, "1")
            ' Reset Meter keeps cumulative 1000 and sets the meter to 0. The later reset at shift
            ' 2 zeros both.
            f.tombol_reset_meter.PerformClick()
            Confirm(f, "2")
            f.tombol_reset_meter_cumulative.PerformClick()
            Assert.Equal({"Success", "Success"}, d.Shown)
        End Using
        Assert.Equal("-1 1 0 1000 1000 Meter|0 1 0 1000 0 Reset Meter|0 2 0 0 0 Reset Meter and Cumulative", Readings())
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticButtonsLeaveOtherReadingsAlone()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        Db.Run("insert into eq_register (equipment_number, egi_level) values ('EQ2','EG');
            insert into operating_statistic values ('a','EQ1','HM',current_date - 2,'1',0,1000,1000,'Meter'), ('c','EQ1','HM',current_date,'1',100,1100,1100,'Meter')")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs()
            ' Entering yesterday's 1040 for EQ1 recalculates reading c. Setting c to 7 by hand
            ' then makes any later recalculation visible.
            Confirm(f, "1", -1)
            f.METER_VALUE.Text = "1040"
            f.tombol_proses.PerformClick()
            Db.Run("update operating_statistic set statistic_value = 7 where id = 'c'")
            ' Every action from here on is on EQ2. c staying at 7 shows none of them touched EQ1's
            ' readings, and EQ2 ends with three rows.
            Confirm(f, "1", -1, "EQ2")
            f.METER_VALUE.Text = "5"
            f.tombol_opening_balance.PerformClick()
            Confirm(f, "2", -1, "EQ2")
            f.tombol_reset_meter.PerformClick()
            Confirm(f, "1", 0, "EQ2")
            f.tombol_reset_meter_cumulative.PerformClick()
            Assert.Equal({"Success", "Success", "Success", "Success"}, d.Shown)
        End Using
        Assert.Equal(3L, Db.Value("select count(*) from operating_statistic where equipment_number = 'EQ2'"))
        Assert.Equal("7", Scalar("select statistic_value from operating_statistic where id = 'c'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticShowsTheHistoryWithTheAverageOfTheChosenType()
        Db.Fresh()
        Db.Run(Lookups)
        ' KM averages over 5 days and HM over 2. The history below uses KM, so only readings a and
        ' b count.
        Db.Run("insert into egi_statistic (id, egi, statistic_type, days_for_average) values ('EGHM','EG','HM',2), ('EGKM','EG','KM',5);
            insert into operating_statistic values ('a','EQ1','KM',current_date - 1,'1',30,1030,1030,'Meter'), ('b','EQ1','KM',current_date,'1',20,1050,1050,'Meter'),
            ('c','EQ1','HM',current_date,'1',8,8,8,'Meter')")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Pick(f.EQUIP1, "EQ1")
        Pick(f.STATISTIC_TYPE1, "KM")
        ' With chkReversal checked, the newest reading, b, is expected first.
        f.chkReversal.Checked = True
        f.tombol_comfirm1.PerformClick()
        Dialogs.Pump(300)
        ' The average is the KM statistics over 5 days: (30 + 20) / 5 = 10.00. HM reading c stays
        ' out of the grid's two rows.
        Assert.Equal("5", f.DAYS_FOR_AVERAGE.Text)
        Assert.Equal("10.00", f.AVERAGE_STATISTIC.Text)
        Assert.Equal(2, f.D3View.RowCount)
        Assert.Equal("b", f.D3View.GetRowCellValue(0, "id"))
        ' G3 is expected to be disabled once the history is shown.
        Assert.False(f.G3.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub OperatingStatisticLocksSavingForARoleWithoutTheRight()
        Db.Fresh()
        Db.Run(Lookups & ";" & Profile)
        ' view1 alone on CreateOperatingStatistic lets the role open the form and confirm. Saving
        ' and the opening balance both answer Access Locked, and nothing is written.
        Db.Run("insert into s_ja (kode1, kode2, view1) values ('clerk_mst', 'modulMaintenance.CreateOperatingStatistic', true)")
        Db.LoginAs("clerk_mst")
        Dim f = Ui.Open(Of CreateOperatingStatistic)()
        Using d As New Dialogs()
            Confirm(f, "1")
            f.STATISTIC_VALUE.Text = "5"
            f.tombol_proses.PerformClick()
            f.tombol_opening_balance.PerformClick()
            Assert.Equal({"Access Locked", "Access Locked"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from operating_statistic"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfileListsAddsDeletesAndSetsThePrimaryStatistic()
        Db.Fresh()
        Db.Run(Lookups)
        ' Profile row EGKM already exists, so choosing EG lists one row before the new one is
        ' added.
        Db.Run("insert into egi_statistic (id, egi, statistic_type, di, days_for_average, max_days) values ('EGKM','EG','KM','D',5,30)")
        Dim f = Ui.Open(Of OperatingStatisticProfile)()
        Using d As New Dialogs(DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            Pick(f.EGI, "EG")
            Assert.Equal(1, f.D1View.RowCount)
            Pick(f.STATISTIC_TYPE, "HM")
            ' The stored di is the first letter of the chosen text, I, and max_statistic defaults
            ' to 0. The new id joins egi and statistic type into EGHM.
            f.DIRECT_INFERRED.EditValue = "I - Inferred"
            f.DAYS_FOR_AVERAGE.Text = "7"
            f.MAX_DAYS.Text = "30"
            f.tombol_simpan.PerformClick()
            Assert.Equal("EGHM I 7 30 0", Scalar("select concat_ws(' ', id, di, days_for_average, max_days, max_statistic) from egi_statistic where statistic_type = 'HM'"))
            Assert.Equal(2, f.D1View.RowCount)
            ' Grid row order is not assumed, so the row holding EGHM is looked up before clicking
            ' its primary button.
            Dim hm = If(f.D1View.GetRowCellValue(0, "id").ToString() = "EGHM", 0, 1)
            ClickCell(f.D1, hm, f.tombol_primary)
            Assert.Equal("EGHM", Scalar("select string_agg(id, ' ') from egi_statistic where primary_statistic"))
            ' KM's row is looked up again after the primary change, before deleting it.
            Dim km = If(f.D1View.GetRowCellValue(0, "id").ToString() = "EGKM", 0, 1)
            ClickCell(f.D1, km, f.tombol_hapus)
            Assert.Equal("EGHM", Scalar("select string_agg(id, ' ') from egi_statistic"))
            Assert.Equal({"Success", "Set to Primary Statistic ?", "Success", "Erase Data ?", "Erase Data Successfully"}, d.Shown)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfileRefusesARowWithoutItsRequiredFields()
        Db.Fresh()
        Db.Run(Lookups)
        Dim f = Ui.Open(Of OperatingStatisticProfile)()
        Using d As New Dialogs()
            ' Each save comes with one more field filled, so d.Shown gets one message per missing
            ' field in order, ending with maximum days, and no row is saved.
            f.tombol_simpan.PerformClick()
            Pick(f.EGI, "EG")
            f.tombol_simpan.PerformClick()
            Pick(f.STATISTIC_TYPE, "HM")
            f.tombol_simpan.PerformClick()
            f.DIRECT_INFERRED.EditValue = "D - Direct"
            f.tombol_simpan.PerformClick()
            f.DAYS_FOR_AVERAGE.Text = "7"
            f.tombol_simpan.PerformClick()
            Assert.Equal({"CHOSEE EGI", "CHOSEE STATISTIC TYPE", "CHOSEE DIRECT / INFERRED", "FILL DAYS FOR AVERAGE", "FILL MAXIMUM DAYS"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from egi_statistic"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfileLocksChangesForARoleWithoutTheRights()
        Db.Fresh()
        Db.Run(Lookups)
        Db.Run("insert into egi_statistic (id, egi, statistic_type) values ('EGKM','EG','KM');
            insert into s_ja (kode1, kode2, view1) values ('clerk_mst', 'modulMaintenance.OperatingStatisticProfile', true)")
        Db.LoginAs("clerk_mst")
        Dim f = Ui.Open(Of OperatingStatisticProfile)()
        Using d As New Dialogs()
            Pick(f.EGI, "EG")
            Assert.Equal(1, f.D1View.RowCount)
            Pick(f.STATISTIC_TYPE, "HM")
            f.tombol_simpan.PerformClick()
            ' The delete and primary buttons in the grid are refused for this role, just as save
            ' is.
            ClickCell(f.D1, 0, f.tombol_hapus)
            ClickCell(f.D1, 0, f.tombol_primary)
            Assert.Equal({"Access Locked", "Access Locked", "Access Locked"}, d.Shown)
        End Using
        ' concat prints the boolean from bool_or as 'f', showing EGKM is still the only row and
        ' still not primary.
        Assert.Equal("EGKM f", Scalar("select concat(string_agg(id, ' '), ' ', bool_or(primary_statistic)) from egi_statistic"))
        f.Close()
    End Sub
End Class
