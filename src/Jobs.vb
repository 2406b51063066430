' A form that lists upcoming maintenance jobs between two chosen dates, either in a grid or as a
' Gantt chart, and turns a chosen job into a work order. On load it builds one connection from the
' shared connection string and sets both date pickers to today. The view button writes the query
' into the form field Q and then fills whichever tab is selected. The grid's context menu leads to
' the create command. That command reserves the next work order code, checks whether the job
' occurrence already has an order, and if not sends the order and its copied standard-job detail
' as one batch before refreshing the grid.
Imports Npgsql
Imports NpgsqlTypes

Public Class Jobs
    ''' <summary>
    ''' Single connection shared by every query on the form; koneksi creates it once on load and
    ''' BukaKoneksi reopens it before most steps.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Holds whichever command ran last; the create handler points it at the batch insert command
    ''' before executing.
    ''' </summary>
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Closes an open connection and then opens it again, so the caller starts on a freshly opened
    ''' connection whatever earlier steps left running on it. A connection in any other state, such
    ''' as connecting or broken, is left as it is by both checks.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    Private Sub mb_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub
    ''' <summary>
    ''' koneksi has to run here before any handler touches myConnection, because BukaKoneksi and the
    ''' close handler read its State.
    ''' </summary>
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call koneksi()

        ' The edit mask shows day, abbreviated month name and four-digit year, and is also used as
        ' the display format; the query later reformats the value as yyyy-MM-dd.
        DARI_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True : DARI_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        DARI_TANGGAL.EditValue = Now

        SD_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True : SD_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        SD_TANGGAL.EditValue = Now

    End Sub
    ''' <summary>
    ''' Only builds the connection object and does not open it; opening is left to BukaKoneksi or to
    ''' a data adapter.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Loads the current Q into the grid under a table named photo1 and sizes the columns to their
    ''' contents. Q must already be set by the view button; the create handler also calls this to
    ''' refresh the list after writing.
    ''' </summary>
    Private Sub aturD1()
        Call BukaKoneksi()

        Dim da As New NpgsqlDataAdapter(Q, myConnection)
        Dim ds As New DataSet
        da.Fill(ds, "photo1")
        D1.DataSource = ds.Tables("photo1")
        D1View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Loads the current Q into a plain DataTable for the Gantt chart. No reopen happens here: a
    ''' data adapter opens a closed connection for the fill and leaves an open one as it is.
    ''' </summary>
    Private Sub aturD2()

        Dim da As New NpgsqlDataAdapter(Q, myConnection)
        Dim ds As New DataTable
        da.Fill(ds)

        ' Q already returns a reference column, so this branch only runs for a query without one;
        ' it numbers the rows 1, 2, 3 and so on in their loaded order, giving the chart a key.
        If Not ds.Columns.Contains("reference") Then
            ds.Columns.Add("reference", GetType(Integer))
            Dim idCounter As Integer = 1

            For Each row As DataRow In ds.Rows
                row("reference") = idCounter
                idCounter += 1
            Next

            ' Marks the added values as original so the table shows no pending changes.
            ds.AcceptChanges()
        End If


        ' The chart's start and finish mappings read tanggal1 and tanggal2, so both must be Date
        ' columns; a column already typed as Date is skipped.
        Dim kolomTanggal() As String = {"tanggal1", "tanggal2"}
        For Each namaKolom In kolomTanggal
            If ds.Columns.Contains(namaKolom) Then
                If ds.Columns(namaKolom).DataType Is GetType(Date) Then
                    Continue For
                End If
                ' The type of a populated column can't be changed in place, so values are copied
                ' into a new Date column, for example tanggal1_dt. The original is then removed
                ' and the copy renamed back to tanggal1. Null values stay DBNull.
                Dim kolomSementara As String = namaKolom & "_dt"

                ds.Columns.Add(kolomSementara, GetType(Date))

                For Each row As DataRow In ds.Rows
                    If row.IsNull(namaKolom) Then
                        row(kolomSementara) = DBNull.Value
                    Else
                        row(kolomSementara) = Convert.ToDateTime(row(namaKolom))
                    End If
                Next

                ds.Columns.Remove(namaKolom)
                ds.Columns(kolomSementara).ColumnName = namaKolom

                ds.AcceptChanges()
            Else
                ' If either date column is missing, the method returns before binding, and the
                ' chart keeps whatever it showed before.
                Exit Sub
            End If
        Next

        GanttControl1.DataSource = ds

        GanttControl1.BestFitColumns()

        ' No parent field is set, so every row sits at the top level, keyed by reference and
        ' labelled with its description.
        GanttControl1.TreeListMappings.KeyFieldName = "reference"
        GanttControl1.TreeListMappings.ParentFieldName = ""
        GanttControl1.TreeListMappings.HierarchyFieldName = "description"


        ' Start and finish both map to the same scheduled date, so each task starts and finishes
        ' on the same day.
        GanttControl1.ChartMappings.StartDateFieldName = "tanggal1"
        GanttControl1.ChartMappings.FinishDateFieldName = "tanggal2"
        GanttControl1.ChartMappings.TextFieldName = "description"
        GanttControl1.Refresh()

    End Sub
    ''' <summary>
    ''' Query text shared between the view button, which sets it, and aturD1 and aturD2, which run
    ''' it.
    ''' </summary>
    Dim Q As String = ""
    ''' <summary>
    ''' Builds Q from the two date pickers and loads it into the visible tab. The second half of the
    ''' UNION lists work orders already created whose scheduled date is in range, with kunci set to
    ''' '-'. Both halves return the same columns in the same order, midnight as both times, and are
    ''' sorted together by tanggal1. UNION also drops rows that come out identical.
    ''' </summary>
    Private Sub tombol_view_Click(sender As Object, e As EventArgs) Handles tombol_view.Click

        ' Upcoming jobs. For each task, generate_series(1,100) projects its first 100 statistic
        ' thresholds, i * schedule_freq1. next_day is the number of days until the cumulative
        ' value reaches each threshold at the average daily rate. For example, freq 250,
        ' last_schedule_stat1 1000, cumulative 1200, avg 10 and i = 1 give floor(50 / 10) = 5 days
        ' after last_entry_date. A zero average gives a null date, which never passes the date
        ' filter. DISTINCT ON keeps one row per equipment and scheduled date, the lowest task id.
        ' An occurrence whose kunci_mst, the task id joined with the threshold, is already stored
        ' on a wo row is left out here and appears through the second half instead. BETWEEN
        ' includes both end dates.
        Q = "select res1.id as reference,
	        res1.next_sched_date as tanggal1,
	        '00:00:00':: time without time zone as jam1,
	        res1.next_sched_date AS tanggal2,
	        '00:00:00':: time without time zone as jam2,
	        res1.description,
	        res1.equipment_reference,
	        res1.priority,
	        res1.equipment_name,
	        res1.standart_job,
	        res1.work_group,
	        res1.kunci,
	        res1.equipment_number,
	        res1.cumulative_value,
	        res1.statistic_type,
	        res1.standart_job_code,
	        res1.freq,
	        res1.last_entry_date,
	        res1.kunci_mst
        from (select DISTINCT ON (res1.equipment_number, res1.next_sched_date)
	        res1.next_sched_date,
	        res1.id,
	        res1.description,
	        res1.equipment_reference,
	        res1.priority,
	        res1.equipment_name,
	        res1.standart_job,
	        res1.work_group,
	        res1.kunci,
	        res1.equipment_number,
	        res1.cumulative_value,
	        res1.statistic_type,
	        res1.standart_job_code,
	        res1.freq,
	        res1.last_entry_date,
	        res1.kunci_mst
        from (SELECT res1.last_entry_date + res1.next_day::integer AS next_sched_date,
	        res1.id,
	        res1.description,
	        res1.equipment_reference,
	        res1.priority,
	        res1.equipment_name,
	        res1.standart_job,
	        res1.work_group,
	        res1.kunci,
	        res1.equipment_number,
	        res1.cumulative_value,
	        res1.statistic_type,
	        res1.standart_job_code,
	        res1.freq,
	        res1.last_entry_date,
	        res1.kunci_mst
        FROM ( SELECT floor(
	        ((i * mst.schedule_freq1) + mst.last_schedule_stat1 - v_last_s.cumulative_value) / 
		        NULLIF(v_last_s.avg_value, 0)
	        ) AS next_day,
	        v_last_s.entry_date AS last_entry_date,
	        concat(mst.equipment_number, '   ', mst.task_number) as id,
	        mst.task_description as description,
	        eq_register.plant_number as equipment_reference,
	        priority.keterangan as priority,
	        eq_register.desc1 as equipment_name,
	        concat(standart_job.kode, ' - ', standart_job.keterangan) as standart_job,
	        concat(work_group.kode, ' - ', work_group.keterangan) as work_group,
	        mst.id as kunci,
	        mst.equipment_number,
	        v_last_s.cumulative_value,
	        mst.statistic_type,
	        standart_job.kode as standart_job_code,
	        i * mst.schedule_freq1 as freq,
	        concat(mst.id, i * mst.schedule_freq1) as kunci_mst
        FROM mst
	        LEFT JOIN v_last_s ON mst.equipment_number = v_last_s.equipment_number AND mst.statistic_type = v_last_s.statistic_type
	        left join standart_job on mst.standart_job = standart_job.kode
	        left join work_group on standart_job.work_group = work_group.kode
	        left join priority on standart_job.priority = priority.kode
	        left join eq_register on mst.equipment_number = eq_register.equipment_number
	        CROSS JOIN generate_series(1,100) i) res1) res1
	        ORDER BY res1.equipment_number, res1.next_sched_date, res1.id) res1

        where res1.next_sched_date between '" & Format(DARI_TANGGAL.EditValue, "yyyy-MM-dd") & "' 
	        and '" & Format(SD_TANGGAL.EditValue, "yyyy-MM-dd") & "'
	        and res1.kunci_mst not in (select kunci_mst from wo where kunci_mst is not null)

        union

        select wo.kode as reference,
	        wo.next_sched_date as tanggal1,
	        '00:00:00':: time without time zone as jam1,
	        wo.next_sched_date AS tanggal2,
	        '00:00:00':: time without time zone as jam2,
	        wo.keterangan as description,
	        eq_register.plant_number as equipment_reference,
	        priority.keterangan as priority,
	        eq_register.desc1 as equipment_name,
	        concat(standart_job.kode, ' - ', standart_job.keterangan) as standart_job,
	        concat(work_group.kode, ' - ', work_group.keterangan) as work_group,
	        '-' as kunci,
	        eq_register.equipment_number as equipment_number,
	        wo.current_statistic_value as cumulative_value,
	        wo.mst_statistic as statistic_type,
	        standart_job.kode as standart_job_code,
	        wo.freq,
	        wo.current_statistic_date as last_entry_date,
	        wo.kunci_mst
        from wo
	        left join eq_register on wo.equipment_number = eq_register.equipment_number
	        left join priority on wo.originator_priority = priority.kode
	        left join standart_job on wo.standart_job = standart_job.kode
	        left join work_group on wo.work_group = work_group.kode
        where wo.next_sched_date between '" & Format(DARI_TANGGAL.EditValue, "yyyy-MM-dd") & "' 
	        and '" & Format(SD_TANGGAL.EditValue, "yyyy-MM-dd") & "'
	
        order by tanggal1 asc"

        ' Tab 0 is the grid and tab 1 the Gantt chart; any other tab is left unloaded. Changing
        ' tabs does not reload anything, only this button does.
        If XTC.SelectedTabPageIndex = 0 Then aturD1()
        If XTC.SelectedTabPageIndex = 1 Then aturD2()

    End Sub

    ''' <summary>
    ''' Shows the option menu only when the right-click lands on a row with a non-negative handle,
    ''' so create always has a focused data row to read.
    ''' </summary>
    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' Work order code computed by autoWO and read by the create handler.
    ''' </summary>
    Dim WO_ID As String = ""
    ''' <summary>
    ''' Takes the last eight characters of the largest existing code, compared as text, adds one and
    ''' pads back to eight digits. For example, a largest code ending in 00000041 gives 41 + 1 = 42
    ''' and then 00000042. max always returns one row, so an empty wo table reads as null and gives
    ''' 00000001. Str puts a leading space before a positive number, which Trim removes before
    ''' padding.
    ''' </summary>
    Private Sub autoWO()
        Call BukaKoneksi()

        CMD = New NpgsqlCommand("select right(max(kode), 8) as urut from wo", myConnection)
        Dim myDR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If myDR.Read Then

            If IsDBNull(myDR.Item("urut")) Then
                WO_ID = "00000001"
            Else

                Dim hitung As Double = myDR.Item("urut") + 1
                Dim nol = Microsoft.VisualBasic.Strings.Right("00000000" & Trim(Str(hitung)), 8)

                WO_ID = nol

            End If
        End If
        myDR.Close()
        myConnection.Close()

    End Sub
    Private Function AddParam(command As NpgsqlCommand, value As String) As String
        Dim name As String = "@p" & command.Parameters.Count
        Dim param As New NpgsqlParameter(name, NpgsqlDbType.Unknown)
        param.Value = If(value, "")
        command.Parameters.Add(param)
        Return name
    End Function
    ''' <summary>
    ''' Any runtime error from here on jumps to HELL and is shown as a message box. This includes
    ''' reading a null cumulative_value, last_entry_date or freq into the typed locals below, as
    ''' happens for a task with no statistic entry.
    ''' </summary>
    Private Sub tombol_create_wo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_create_wo.ItemClick

        On Error GoTo HELL

        ' A standard job code is required because the header insert selects its type, group and
        ' priority from the matching standart_job row; with no match, no wo row would be written.
        If D1View.GetFocusedDataRow()("standart_job_code").ToString <> "" Then
            Dim kunci = D1View.GetFocusedDataRow()("kunci").ToString
            Dim equipment_number = D1View.GetFocusedDataRow()("equipment_number").ToString
            Dim standart_job_code = D1View.GetFocusedDataRow()("standart_job_code").ToString
            Dim statistic_type = D1View.GetFocusedDataRow()("statistic_type").ToString
            Dim cumulative_value As Decimal = D1View.GetFocusedDataRow()("cumulative_value")
            Dim last_entry_date As Date = D1View.GetFocusedDataRow()("last_entry_date")
            Dim kunci_mst As String = D1View.GetFocusedDataRow()("kunci_mst")
            Dim freq As Decimal = D1View.GetFocusedDataRow()("freq")
            Dim tanggal1 As Date = D1View.GetFocusedDataRow()("tanggal1")
            Dim description = D1View.GetFocusedDataRow()("description").ToString

            ' The next code is computed before the existence check, so WO_ID is set even when an
            ' order already exists.
            Call autoWO()

            Call BukaKoneksi()
            CMD = New NpgsqlCommand("", myConnection)
            ' kunci_mst is the task id joined with the threshold, for example id 7 and freq 500
            ' give 7500. A match means this occurrence already has an order, which also holds for
            ' every row from the query's second half, so nothing is inserted.
            CMD.CommandText = "select * from wo 
                where kunci_mst = " & AddParam(CMD, kunci_mst)
            Dim myDR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            Dim cek_bntk As Boolean = False
            Dim TEMP_kode As String = ""
            If myDR.Read = False Then
                cek_bntk = True
                TEMP_kode = WO_ID
            Else
                TEMP_kode = myDR.Item("kode")
            End If
            If cek_bntk = True Then
                Dim insCmd As New NpgsqlCommand("", myConnection)
                ' The header insert, followed by all detail inserts, is built into one string
                ' whose placeholders are all registered on insCmd. Values from the grid row fill
                ' the descriptive fields, tanggal1 becomes next_sched_date, and kunci, the task
                ' id, fills maintenance_shedule_task.
                Dim ins As String = "insert into wo (kode, keterangan, work_order_type, maintenance_type, work_group, assigned_to, 
                    originator_priority, egi_component, egi_modifier, extend_desc, equipment_number, standart_job, maintenance_shedule_task,
                    mst_statistic, current_statistic_value, current_statistic_date, kunci_mst, next_sched_date, freq)
                    select " & AddParam(insCmd, WO_ID) & ", 
                        " & AddParam(insCmd, description) & ",
                        work_order_type, 
                        maintenance_type, 
                        work_group, 
                        assigned_to, 
                        priority,
                        egi_component, 
                        egi_modifier, 
                        extend_desc, 
                        " & AddParam(insCmd, equipment_number) & ",
                        " & AddParam(insCmd, standart_job_code) & ",
                        " & AddParam(insCmd, kunci) & ",
                        " & AddParam(insCmd, statistic_type) & ",
                        " & AddParam(insCmd, cumulative_value.ToString(Globalization.CultureInfo.InvariantCulture)) & ",
                        " & AddParam(insCmd, Format(last_entry_date, "yyyy-MM-dd")) & ",
                        " & AddParam(insCmd, kunci_mst) & ",
                        " & AddParam(insCmd, Format(tanggal1, "yyyy-MM-dd")) & ",
                        " & AddParam(insCmd, freq.ToString(Globalization.CultureInfo.InvariantCulture)) & "
                    from standart_job 
                    where kode = " & AddParam(insCmd, standart_job_code) & ";"

                'standart_job1
                Call BukaKoneksi()
                ' The reopen just before this ends the existence-check reader still open on the
                ' connection, which would otherwise block the adapters below. Each adapter carries
                ' its own parameters, separate from insCmd.
                Dim dtSTD_JOB1 As New DataTable
                Using da As New NpgsqlDataAdapter("", myConnection)
                    da.SelectCommand.CommandText = "select * from standart_job1 where standart_job = " & AddParam(da.SelectCommand, standart_job_code)
                    da.Fill(dtSTD_JOB1)
                End Using

                For Each rowSTD_JOB1 As DataRow In dtSTD_JOB1.Rows
                    ' A line id is the order code followed by its seq, for example 00000042 and
                    ' seq 10 give 0000004210; its equipment, material and resource rows extend
                    ' that id.
                    ins += vbCrLf & "insert into wo1 (id, wo, seq, keterangan, work_group, assign_to_individual, job_desc_code, 
                        completion_instruction, work_activity_class, safety_instruction, completion_text_code, job_instruction, 
                        estimated_duration_hour)
                    values(" & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString) & "," & AddParam(insCmd, WO_ID) & "," & AddParam(insCmd, rowSTD_JOB1("seq").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("keterangan").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("work_group").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("assign_to_individual").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("job_desc_code").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("completion_instruction").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("work_activity_class").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("safety_instruction").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("completion_text_code").ToString) & "," & AddParam(insCmd, rowSTD_JOB1("job_instruction").ToString) & "," & AddParam(insCmd, Convert.ToString(rowSTD_JOB1("estimated_duration_hour"), Globalization.CultureInfo.InvariantCulture)) & ");"
                    'eq
                    Dim dtSTD_JOB1_EQ As New DataTable
                    Using da As New NpgsqlDataAdapter("", myConnection)
                        da.SelectCommand.CommandText = "select * from standart_job1_eq where standart_job1 = " & AddParam(da.SelectCommand, rowSTD_JOB1("id").ToString)
                        da.Fill(dtSTD_JOB1_EQ)
                    End Using
                    ' Starting at -1 makes the first child suffix 000, then 001, and so on. Right
                    ' keeps only three digits, so suffixes stay distinct for up to 1000 rows per
                    ' line.
                    Dim counter_i As Integer = -1
                    For Each rowSTD_JOB1_EQ As DataRow In dtSTD_JOB1_EQ.Rows
                        counter_i += 1
                        Dim numStr03 As String = Strings.Right("000" & counter_i.ToString, 3)
                        ins += vbCrLf & "insert into wo1_eq (id, wo1, eq_type, satuan, qty, rate)
                        values(" & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString & numStr03) & "," & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString) & "," & AddParam(insCmd, rowSTD_JOB1_EQ("eq_type").ToString) & "," & AddParam(insCmd, rowSTD_JOB1_EQ("satuan").ToString) & "," & AddParam(insCmd, Convert.ToString(rowSTD_JOB1_EQ("qty"), Globalization.CultureInfo.InvariantCulture)) & "," & AddParam(insCmd, Convert.ToString(rowSTD_JOB1_EQ("rate"), Globalization.CultureInfo.InvariantCulture)) & ");"
                    Next

                    'material
                    Dim dtSTD_JOB1_MT As New DataTable
                    Using da As New NpgsqlDataAdapter("", myConnection)
                        da.SelectCommand.CommandText = "select * from standart_job1_material where standart_job1 = " & AddParam(da.SelectCommand, rowSTD_JOB1("id").ToString)
                        da.Fill(dtSTD_JOB1_MT)
                    End Using
                    ' The counter restarts for materials because they go to their own table, so
                    ' their ids only need to be distinct from other material rows.
                    counter_i = -1
                    For Each rowSTD_JOB1_MT As DataRow In dtSTD_JOB1_MT.Rows
                        counter_i += 1
                        Dim numStr03 As String = Strings.Right("000" & counter_i.ToString, 3)
                        ins += vbCrLf & "insert into wo1_material (id, wo1, kode_barang, qty)
                        values(" & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString & numStr03) & "," & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString) & "," & AddParam(insCmd, rowSTD_JOB1_MT("kode_barang").ToString) & "," & AddParam(insCmd, Convert.ToString(rowSTD_JOB1_MT("qty"), Globalization.CultureInfo.InvariantCulture)) & ");"
                    Next

                    'resource
                    Dim dtSTD_JOB1_RC As New DataTable
                    Using da As New NpgsqlDataAdapter("", myConnection)
                        da.SelectCommand.CommandText = "select * from standart_job1_resource where standart_job1 = " & AddParam(da.SelectCommand, rowSTD_JOB1("id").ToString)
                        da.Fill(dtSTD_JOB1_RC)
                    End Using
                    ' Resources restart at 000 for the same reason, with ids distinct within
                    ' wo1_resource.
                    counter_i = -1
                    For Each rowSTD_JOB1_RC As DataRow In dtSTD_JOB1_RC.Rows
                        counter_i += 1
                        Dim numStr03 As String = Strings.Right("000" & counter_i.ToString, 3)
                        ins += vbCrLf & "insert into wo1_resource (id, wo1, resource_class, resource_type, hours, rate)
                        values(" & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString & numStr03) & "," & AddParam(insCmd, WO_ID & rowSTD_JOB1("seq").ToString) & "," & AddParam(insCmd, rowSTD_JOB1_RC("resource_class").ToString) & "," & AddParam(insCmd, rowSTD_JOB1_RC("resource_type").ToString) & "," & AddParam(insCmd, Convert.ToString(rowSTD_JOB1_RC("hours"), Globalization.CultureInfo.InvariantCulture)) & "," & AddParam(insCmd, Convert.ToString(rowSTD_JOB1_RC("rate"), Globalization.CultureInfo.InvariantCulture)) & ");"
                    Next
                Next

                'job_code
                Dim dtJOB_CODE As New DataTable
                Using da As New NpgsqlDataAdapter("", myConnection)
                    da.SelectCommand.CommandText = "select * from standart_job_job_code where standart_job = " & AddParam(da.SelectCommand, standart_job_code)
                    da.Fill(dtJOB_CODE)
                End Using
                ' Job code ids are the order code plus a three-digit suffix from 000, with the
                ' same 1000-row range.
                Dim counter_i1 As Integer = -1
                For Each rowJOB_CODE As DataRow In dtJOB_CODE.Rows
                    counter_i1 += 1
                    Dim numStrX As String = Strings.Right("000" & counter_i1.ToString, 3)
                    ins += vbCrLf & "insert into wo_job_code (id, wo, job_code, job_code1)
                    values(" & AddParam(insCmd, WO_ID & numStrX) & "," & AddParam(insCmd, WO_ID) & "," & AddParam(insCmd, rowJOB_CODE("job_code").ToString) & "," & AddParam(insCmd, rowJOB_CODE("job_code1").ToString) & ");"
                Next

                'reff_code
                ins += vbCrLf & "insert into wo_reff_code (wo, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
                    select " & AddParam(insCmd, WO_ID) & ", t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric 
                    from standart_job_reff_code where standart_job = " & AddParam(insCmd, standart_job_code) & ";"

                ' Sends the whole batch as one command: the header, the lines with their
                ' equipment, materials and resources, then the job codes, and finally reference
                ' codes copied on the server from standart_job_reff_code.
                Call BukaKoneksi()
                CMD = insCmd
                CMD.CommandText = ins
                CMD.ExecuteNonQuery()
                MsgBox("Successfully created work order.")
            End If

            ' Reloads the grid whether or not an order was written, so a new order appears through
            ' the query's second half.
            Call aturD1()
        Else
            ' Shown when the focused row has no standard job code, in which case nothing is
            ' written.
            MsgBox("Unable to process: Standard job has Not been configured.")
        End If

        Exit Sub
' Error target for the whole handler; it only shows the error text, and whatever ran before the
' failure stays as it was.
HELL:
        MsgBox(Err.Description)
    End Sub
End Class
