' Loads one work order, keyed by the text in WORK_ORDER_NO, from PostgreSQL into the form's tab
' controls, with one tampil routine per tab. Most routines call BukaKoneksi and then run a command
' on the shared myConnection, storing it in the shared CMD field. tampil5 and the per-job-code
' lookups in tampil6 instead open their own connections inside Using blocks. Single-row readers
' fill controls only when a row comes back, so a work order with no row leaves those controls as
' they were. tampil7 is the exception: it clears its completion fields when no row comes back.
' Lookup editors receive the code as EditValue and the joined description in Properties.NullText.
Imports Npgsql

Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the general tab with equipment details, job classification codes, type codes, raise
    ''' details and the Open/Close status from one row.
    ''' </summary>
    Private Sub tampil0()
        BukaKoneksi()

        ' Every join is a left join, so the work order row still comes back when a referenced code
        ' has no match. PostgreSQL concat skips NULL arguments, so equipment with no status shows
        ' " - " rather than nothing. The district is reached in two steps, from eq_register
        ' through eq_productive_unit.kode_district to eq_district. The raised time is cast to text
        ' and cut to 8 characters, so "14:05:33.123" shows as "14:05:33". Status is 'Close'
        ' whenever close_date has any value.
        CMD = New NpgsqlCommand("SELECT
            wo.equipment_number,
            eq_register.plant_number,
            concat(eq_status.kode, ' - ', eq_status.keterangan) as eq_status,
            concat(eq_district.kode, ' - ', eq_district.keterangan) as eq_district,
            concat(eq_location.kode, ' - ', eq_location.keterangan) as eq_location,
            eq_register.desc1 AS eq_desc1,
            eq_register.desc2 AS eq_desc2,
            standart_job.kode as standart_job_code, standart_job.keterangan as standart_job_desc,

            egi_component.kode as component_code, egi_component.keterangan as component_desc,
            egi_modifier.kode as modifier_code, egi_modifier.keterangan as modifier_desc,
            wo.keterangan as wo_desc,

            request_type.kode as work_order_type_code, request_type.keterangan as work_order_type_desc,
            maintenance_type.kode as maintenance_type_code, maintenance_type.keterangan as maintenance_type_desc,
            work_group.kode as work_group_code, work_group.keterangan as work_group_desc,

            wo.work_request_id,
            wo.related_work_order,
            wo.originator,
            to_char(wo.raised_date,'dd Mon yyyy') as raised_date,
            left(wo.raised_time:: text,8) as raised_time,
            
            case when wo.close_date is null then 'Open'
                else 'Close' end as status
        FROM wo
            left join eq_register ON wo.equipment_number = eq_register.equipment_number
            left join eq_status on eq_register.eq_status = eq_status.kode
            left join eq_productive_unit on eq_register.eq_productive_unit = eq_productive_unit.kode
            left join eq_district on eq_productive_unit.kode_district = eq_district.kode
            left join eq_location on eq_register.eq_location = eq_location.kode

            left join standart_job on wo.standart_job = standart_job.kode
            left join egi_component on wo.egi_component = egi_component.kode
            left join egi_modifier on wo.egi_modifier = egi_modifier.kode

            left join request_type on wo.work_order_type = request_type.kode
            left join maintenance_type on wo.maintenance_type = maintenance_type.kode
            left join work_group on wo.work_group = work_group.kode
        where wo.kode = @kode", myConnection)
        ' wo.kode is matched against the exact text in WORK_ORDER_NO, so surrounding spaces in
        ' that box find no row.
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        ' Only one row is expected because the filter is on wo.kode. With no row, every field
        ' below keeps its previous content.
        If RD.Read Then

            STATUS.Text = RD!status.ToString

            EQUIPMENT_NUMBER.Text = RD!equipment_number.ToString
            EQUIPMENT_REFERENCE.Text = RD!plant_number.ToString
            EQUIPMENT_STATUS.Text = RD!eq_status.ToString
            DISTRICT_CODE.Text = RD!eq_district.ToString
            EQUIPMENT_LOCATION.Text = RD!eq_location.ToString
            EQUIPMENT_DESC1.Text = RD!eq_desc1.ToString
            EQUIPMENT_DESC2.Text = RD!eq_desc2.ToString

            ' The IsDBNull checks turn database NULL into Nothing, so the editor gets an empty
            ' EditValue instead of a DBNull object. The description goes into NullText rather than
            ' being looked up from the editor's own data source.
            STANDART_JOB.EditValue = If(IsDBNull(RD!standart_job_code), Nothing, RD!standart_job_code.ToString())
            STANDART_JOB.Properties.NullText = If(IsDBNull(RD!standart_job_desc), Nothing, RD!standart_job_desc.ToString())

            COMPONENT_CODE.EditValue = If(IsDBNull(RD!component_code), Nothing, RD!component_code.ToString())
            COMPONENT_CODE.Properties.NullText = If(IsDBNull(RD!component_desc), Nothing, RD!component_desc.ToString())

            MODIFIER_CODE.EditValue = If(IsDBNull(RD!modifier_code), Nothing, RD!modifier_code.ToString())
            MODIFIER_CODE.Properties.NullText = If(IsDBNull(RD!modifier_desc), Nothing, RD!modifier_desc.ToString())

            ' Plain text fields rely on DBNull.ToString returning an empty string, so a NULL
            ' column simply blanks the box.
            WORK_ORDER_DESC.Text = RD!wo_desc.ToString

            WORK_ORDER_TYPE.EditValue = If(IsDBNull(RD!work_order_type_code), Nothing, RD!work_order_type_code.ToString())
            WORK_ORDER_TYPE.Properties.NullText = If(IsDBNull(RD!work_order_type_desc), Nothing, RD!work_order_type_desc.ToString())

            MAINTENANCE_TYPE.EditValue = If(IsDBNull(RD!maintenance_type_code), Nothing, RD!maintenance_type_code.ToString())
            MAINTENANCE_TYPE.Properties.NullText = If(IsDBNull(RD!maintenance_type_desc), Nothing, RD!maintenance_type_desc.ToString())

            WORK_GROUP.EditValue = If(IsDBNull(RD!work_group_code), Nothing, RD!work_group_code.ToString())
            WORK_GROUP.Properties.NullText = If(IsDBNull(RD!work_group_desc), Nothing, RD!work_group_desc.ToString())

            WORK_REQUEST_NO.Text = RD!work_request_id.ToString
            RELATED_WORK_ORDER.Text = RD!related_work_order.ToString
            ORIGINATOR.Text = RD!originator.ToString
            RAISED_DATE.Text = RD!raised_date.ToString
            RAISED_TIME.Text = RD!raised_time.ToString

        End If
    End Sub

    ''' <summary>
    ''' Fills the priority and required-date fields. The masks are set before the values are
    ''' assigned, so the dates display as day, short month name and four-digit year.
    ''' </summary>
    Private Sub tampil1()

        REQUIRED_START_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        REQUIRED_START_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
        REQUIRED_BY_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        REQUIRED_BY_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"

        BukaKoneksi()
        ' The priority table is joined twice under the aliases planner and ori, so the two
        ' priority columns on wo resolve independently against the same code list.
        CMD = New NpgsqlCommand("SELECT
            planner.kode as planner_priority_code, planner.keterangan as planner_priority_desc,
            ori.kode as ori_priority_code, ori.keterangan as ori_priority_desc,
            wo.required_start_date,
            wo.required_start_time,
            wo.required_by_date,
            wo.required_by_time
        FROM wo
            left join priority planner ON wo.planner_priority = planner.kode
            left join priority ori ON wo.originator_priority = ori.kode
        where wo.kode = @kode", myConnection)
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        If RD.Read Then

            PLANNER_PRIORITY.EditValue = If(IsDBNull(RD!planner_priority_code), Nothing, RD!planner_priority_code.ToString())
            PLANNER_PRIORITY.Properties.NullText = If(IsDBNull(RD!planner_priority_desc), Nothing, RD!planner_priority_desc.ToString())

            ' The originator priority shows only its description as plain text. The planner
            ' priority instead gets both a code and a NullText.
            ORIGINATOR_PRIORITY.Text = If(IsDBNull(RD!ori_priority_desc), Nothing, RD!ori_priority_desc.ToString())

            ' The raw column values are passed without ToString, so the date and time editors
            ' receive typed values. NULL still becomes Nothing.
            REQUIRED_START_DATE.EditValue = If(IsDBNull(RD!required_start_date), Nothing, RD!required_start_date)
            REQUIRED_START_TIME.EditValue = If(IsDBNull(RD!required_start_time), Nothing, RD!required_start_time)
            REQUIRED_BY_DATE.EditValue = If(IsDBNull(RD!required_by_date), Nothing, RD!required_by_date)
            REQUIRED_BY_TIME.EditValue = If(IsDBNull(RD!required_by_time), Nothing, RD!required_by_time)

        End If

    End Sub

    Private Sub tampil2()

    End Sub

    ''' <summary>
    ''' Loads the single extend_desc column into EXTENDED_DESC. A NULL column shows as empty text.
    ''' </summary>
    Private Sub tampil3()
        BukaKoneksi()
        CMD = New NpgsqlCommand("SELECT wo.extend_desc FROM wo where wo.kode = @kode", myConnection)
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        If RD.Read Then
            EXTENDED_DESC.Text = RD!extend_desc.ToString
        End If
    End Sub

    ''' <summary>
    ''' Fills the maintenance schedule fields for the work order.
    ''' </summary>
    Private Sub tampil4()
        BukaKoneksi()
        ' The inner join to eq_warranty means no row comes back when wo.mst_statistic is NULL or
        ' has no eq_warranty match, and all four fields then keep their old text. The statistic is
        ' shown as its code, " - ", and the warranty description.
        CMD = New NpgsqlCommand("SELECT wo.maintenance_shedule_task,
            concat(wo.mst_statistic, ' - ', eq_warranty.keterangan) as mst_statistic,
            current_statistic_value,
            to_char(current_statistic_date,'dd Mon yyyy') as current_statistic_date
        FROM wo 
            join eq_warranty on wo.mst_statistic = eq_warranty.kode
        where wo.kode = @kode", myConnection)
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        If RD.Read Then
            MAINTENANCE_SCHEDULE_TASK.Text = RD!maintenance_shedule_task.ToString
            MST_STATISTIC.Text = RD!mst_statistic.ToString
            CURRENT_STATISTIC_VALUE.Text = RD!current_statistic_value.ToString
            CURRENT_STATISTIC_DATE.Text = RD!current_statistic_date.ToString
        End If
    End Sub

    ''' <summary>
    ''' Shows labour, equipment, material and estimated-duration totals for the work order. Each
    ''' total comes from its own aggregate query on its own connection, after every box is first
    ''' reset to "0".
    ''' </summary>
    Private Sub tampil5()

        LAB_HOURS1.Text = "0"
        LAB_COST1.Text = "0"

        EQ_COST1.Text = "0"

        MATERIAL_COST1.Text = "0"

        ESTIMATED_DURATION_HOUR1.Text = "0"

        Using koneksi As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            koneksi.Open()
            ' Resource rows hang off wo1 rows by wo1.id, and wo1 rows hang off the work order
            ' through wo1.wo. Cost is summed per line as hours times rate. For example, lines of 2
            ' h at 50 and 3 h at 40 give lab_hours 5 and lab_cost 220.
            Dim sql As String = "SELECT sum(wo1_resource.hours) as lab_hours,
	                sum(wo1_resource.hours * wo1_resource.rate) AS lab_cost
                FROM wo1
                    JOIN wo1_resource ON wo1.id = wo1_resource.wo1
                where wo1.wo = @id"
            Using perintah As New NpgsqlCommand(sql, koneksi)

                perintah.Parameters.AddWithValue("@id", WORK_ORDER_NO.Text)

                Using reader As NpgsqlDataReader = perintah.ExecuteReader()
                    ' An aggregate without GROUP BY always returns exactly one row. When no
                    ' resource lines exist, the sums are NULL and ToString yields an empty string,
                    ' which replaces the "0" set above.
                    If reader.Read() Then
                        LAB_HOURS1.Text = reader!lab_hours.ToString
                        LAB_COST1.Text = reader!lab_cost.ToString
                    End If
                End Using
            End Using
        End Using

        Using koneksi As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            koneksi.Open()
            ' Equipment cost is the sum of qty times rate over the wo1_eq lines. For example, 4
            ' units at 25 plus 1 unit at 100 gives 200.
            Dim sql As String = "SELECT sum(wo1_eq.qty * wo1_eq.rate) AS eq_cost
                FROM wo1
                    JOIN wo1_eq ON wo1.id = wo1_eq.wo1
                where wo1.wo = @id"
            Using perintah As New NpgsqlCommand(sql, koneksi)

                perintah.Parameters.AddWithValue("@id", WORK_ORDER_NO.Text)

                Using reader As NpgsqlDataReader = perintah.ExecuteReader()
                    If reader.Read() Then
                        ' With no equipment lines, the NULL sum leaves the box empty rather than
                        ' "0".
                        EQ_COST1.Text = reader!eq_cost.ToString
                    End If
                End Using
            End Using
        End Using

        Using koneksi As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            koneksi.Open()
            ' Material cost prices each line at master_barang.hpp. The inner join leaves out
            ' material lines whose kode_barang has no master_barang row, so their quantity adds
            ' nothing to the total.
            Dim sql As String = "SELECT sum(wo1_material.qty * master_barang.hpp) as total
            FROM wo1
                JOIN wo1_material ON wo1.id = wo1_material.wo1
	            JOIN master_barang ON wo1_material.kode_barang = master_barang.kode_barang
            where wo1.wo = @id"
            Using perintah As New NpgsqlCommand(sql, koneksi)

                perintah.Parameters.AddWithValue("@id", WORK_ORDER_NO.Text)

                Using reader As NpgsqlDataReader = perintah.ExecuteReader()
                    If reader.Read() Then
                        MATERIAL_COST1.Text = reader!total.ToString
                    End If
                End Using
            End Using
        End Using

        Using koneksi As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            koneksi.Open()
            ' Estimated duration is summed directly over the wo1 rows, with no child table
            ' involved.
            Dim sql As String = "SELECT sum(estimated_duration_hour) as total
            FROM wo1
            where wo1.wo = @id"
            Using perintah As New NpgsqlCommand(sql, koneksi)

                perintah.Parameters.AddWithValue("@id", WORK_ORDER_NO.Text)

                Using reader As NpgsqlDataReader = perintah.ExecuteReader()
                    If reader.Read() Then
                        ESTIMATED_DURATION_HOUR1.Text = reader!total.ToString
                    End If
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Rebuilds the job code tab by creating one SearchLookUpEdit per job_code header. It then sets
    ''' each editor's value from the selections saved for this work order in wo_job_code.
    ''' </summary>
    Private Sub tampil6()

        ' Runs backwards because disposing a child control removes it from Controls, which shifts
        ' the later indexes. A forward loop would skip every second control.
        For i As Integer = PC1.Controls.Count - 1 To 0 Step -1
            PC1.Controls(i).Dispose()
        Next
        PC1.Controls.Clear()

        BukaKoneksi()
        Dim tabelHeader As New DataTable()
        ' One editor is created for each job_code row, in the order the query returns them. Its
        ' kode becomes the editor Name and its keterangan becomes the label.
        Dim sqlHeader As String = "SELECT * FROM job_code"

        Using perintahHeader As New NpgsqlCommand(sqlHeader, myConnection)
            ' Mengisi datatable
            Dim adapterHeader As New NpgsqlDataAdapter(perintahHeader)
            adapterHeader.Fill(tabelHeader)
        End Using

        ' Koordinat X dan Y awal
        Dim posX As Integer = 10
        ' Editors are stacked in a single column starting 10 pixels from the top-left corner.
        Dim posY As Integer = 10

        ' Buat SearchLookUpEdit dinamis
        BukaKoneksi()
        For Each rowHeader As DataRow In tabelHeader.Rows
            Dim labelHeader As String = rowHeader("keterangan").ToString()

            Dim kontrolInput As Control = Nothing
            Select Case "gridLookup"
                Case "gridLookup"

                    Dim gridLookup As New DevExpress.XtraEditors.SearchLookUpEdit()
                    ' The Name is the only link from the editor back to its job code. The loop at
                    ' the end matches it against wo_job_code.job_code.
                    gridLookup.Name = rowHeader("kode").ToString() ' Nama unik untuk SearchLookUpEdit
                    gridLookup.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    gridLookup.Properties.AdvancedModeOptions.Label = labelHeader

                    Dim job_code As String = rowHeader("kode").ToString()

                    Dim tabelData As New DataTable()
                    ' Each header row opens a separate connection through lokasi_data to read its
                    ' own option list.
                    Using koneksi As New NpgsqlConnection(lokasi_data)
                        koneksi.Open()
                        ' tampil combines code and description for display, while kode is kept as
                        ' the stored value.
                        Dim sql As String = "SELECT kode, 
                            concat(kode, ' - ', keterangan) as tampil 
                        FROM job_code1 WHERE job_code = @job_code"
                        Using perintah As New NpgsqlCommand(sql, koneksi)
                            perintah.Parameters.AddWithValue("@job_code", job_code)

                            Dim adapter As New NpgsqlDataAdapter(perintah)
                            adapter.Fill(tabelData)
                        End Using
                    End Using

                    ' Atur properti SearchLookUpEdit
                    gridLookup.Properties.DataSource = tabelData
                    gridLookup.Properties.DisplayMember = "tampil" ' Kolom yang ditampilkan
                    gridLookup.Properties.ValueMember = "kode"        ' Kolom yang menjadi nilai
                    ' PopulateViewColumns creates the view columns from the data source. The
                    ' Columns lookups by name on the next two lines depend on it having run first.
                    gridLookup.Properties.PopulateViewColumns()
                    gridLookup.Properties.View.Columns("tampil").Caption = "Description"
                    gridLookup.Properties.View.Columns("kode").Visible = False
                    ' An empty NullText keeps editors with no saved selection blank.
                    gridLookup.Properties.NullText = ""

                    kontrolInput = gridLookup
            End Select

            ' Posisikan kontrol di PC1
            If kontrolInput IsNot Nothing Then
                kontrolInput.Width = 400
                kontrolInput.Left = posX
                kontrolInput.Top = posY
                ' The next editor's Top is this editor's Top plus its Height plus 10, giving a
                ' 10-pixel gap.
                posY += kontrolInput.Height + 10

                ' Tambahkan ke PC1
                PC1.Controls.Add(kontrolInput)
            End If
        Next

        ' s1 holds every job code selection saved for this work order, with one row per job code.
        Dim s1 As New DataTable()
        Using koneksi As New NpgsqlConnection(lokasi_data)
            koneksi.Open()
            Dim sql As String = "SELECT * FROM wo_job_code WHERE wo = @wo"
            Using perintah As New NpgsqlCommand(sql, koneksi)
                perintah.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)

                Dim adapter As New NpgsqlDataAdapter(perintah)
                adapter.Fill(s1)
            End Using
        End Using

        ' Every control in PC1 at this point was created in the loop above, which is why the
        ' DirectCast to SearchLookUpEdit below holds.
        For Each controlan As Control In PC1.Controls

            Dim job_code As String = controlan.Name.Trim().ToUpper()
            ' The job code is embedded in quotes inside the DataTable.Select filter expression.
            Dim definisi() As DataRow = s1.Select("job_code = '" & job_code & "'")
            If definisi.Length = 0 Then
                ' Editors without a saved row keep their empty value.
                Continue For
            End If
            ' Only the first matching row is used if a job code appears more than once for the
            ' work order.
            Dim hdr As DataRow = definisi(0)
            Dim isi As Object = hdr("job_code1")

            ' The saved job_code1 value is matched against the editor's ValueMember kode, which
            ' selects the corresponding tampil text.
            DirectCast(controlan, DevExpress.XtraEditors.SearchLookUpEdit).EditValue = isi

        Next

    End Sub

    ''' <summary>
    ''' Fills the completion fields and the duration list, and sets the complete button's caption
    ''' from whether the work order has a completion code.
    ''' </summary>
    Private Sub tampil7()
        START_DURATION_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        START_DURATION_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
        FINISH_DURATION_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        FINISH_DURATION_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"

        BukaKoneksi()
        ' The completion_code IS NOT NULL condition makes the no-row branch mean the work order
        ' has not been completed.
        CMD = New NpgsqlCommand("SELECT
            wo.completion_code,
            completion_code.keterangan as completion_desc,
            to_char(wo.completed_date,'dd Mon yyyy') as completed_date,
            left(wo.completed_time:: text,8) as completed_time,
            wo.completed_by
        FROM wo
            left join completion_code ON wo.completion_code = completion_code.kode
        where wo.kode = @kode
            AND wo.completion_code IS NOT NULL", myConnection)
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        If RD.Read Then
            COMPLETION_CODE.EditValue = If(IsDBNull(RD!completion_code), Nothing, RD!completion_code.ToString())
            COMPLETION_CODE.Properties.NullText = If(IsDBNull(RD!completion_desc), Nothing, RD!completion_desc.ToString())
            COMPLETED_DATE.Text = RD!completed_date.ToString
            COMPLETED_TIME.Text = RD!completed_time.ToString
            COMPLETED_BY.Text = RD!completed_by.ToString

            ' A completed work order gets "Uncomplete" as the caption, and an uncompleted one gets
            ' "Complete" in the Else branch.
            tombol_complete.Text = "Uncomplete"
        Else
            ' These fields are cleared explicitly so that values from a previously loaded
            ' completed order do not remain.
            COMPLETION_CODE.EditValue = Nothing
            COMPLETION_CODE.Properties.NullText = Nothing
            COMPLETED_DATE.Text = ""
            COMPLETED_TIME.Text = ""
            COMPLETED_BY.Text = ""

            tombol_complete.Text = "Complete"
        End If

        BukaKoneksi()
        ' duration_hour adds each date to its time to form timestamps, subtracts start from
        ' finish, and divides the seconds by 3600. For example, 08:00 to 10:30 on the same day
        ' gives 9000 / 3600 = 2.5. The inner join to duration_code leaves out wo_duration rows
        ' whose code has no match.
        Dim adapter As New NpgsqlDataAdapter("SELECT concat(duration_code.kode, ' - ', duration_code.keterangan) as duration_code,
            wo_duration.start_date,
            wo_duration.start_time,
            wo_duration.finish_date,
            wo_duration.finish_time,
            wo_duration.id,
            EXTRACT(EPOCH FROM (
                (wo_duration.finish_date + wo_duration.finish_time) - (wo_duration.start_date + wo_duration.start_time)
            )) / 3600 AS duration_hour
        from wo_duration
            join duration_code on wo_duration.duration_code = duration_code.kode
        where wo_duration.wo = @wo", myConnection)
        adapter.SelectCommand.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
        Dim dataset As New DataSet
        ' The table is filled under the name "photo1" and read back by that same name on the next
        ' line, so the two strings must stay identical.
        adapter.Fill(dataset, "photo1")
        DD.DataSource = dataset.Tables("photo1")
        ' BestFitColumns runs after binding, so column widths are sized to the rows just loaded.
        DDView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Loads completion_comment into COMPLETIONS_COMMENTS. A NULL value shows as empty text.
    ''' </summary>
    Private Sub tampil8()
        BukaKoneksi()
        CMD = New NpgsqlCommand("SELECT completion_comment FROM wo
            where wo.kode = @kode", myConnection)
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        If RD.Read Then
            COMPLETIONS_COMMENTS.Text = RD!completion_comment.ToString
        End If
    End Sub

    ''' <summary>
    ''' Fills the raised, created, closed and last-modified fields from the audit columns of wo. It
    ''' applies the same date masks as tampil7.
    ''' </summary>
    Private Sub tampil9()

        START_DURATION_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        START_DURATION_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
        FINISH_DURATION_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        FINISH_DURATION_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"

        BukaKoneksi()
        ' Each time column is cut to its first 8 characters of text, the same way as in tampil0.
        CMD = New NpgsqlCommand("SELECT
            originator as raised_by,
            to_char(raised_date,'dd Mon yyyy') as raised_date,
            left(raised_time:: text,8) as raised_time,

            close_by,
            to_char(close_date,'dd Mon yyyy') as close_date,
            left(close_time:: text,8) as close_time,

            modified_by,
            to_char(modified_date,'dd Mon yyyy') as modified_date,
            left(modified_time:: text,8) as modified_time
        FROM wo
        where wo.kode = @kode", myConnection)
        CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
        Dim RD As NpgsqlDataReader = CMD.ExecuteReader
        If RD.Read Then
            RAISED_BY.Text = RD!raised_by.ToString
            ' Date and time are joined with three spaces. When both are NULL, only the three
            ' spaces remain, which is what an unclosed order shows in CLOSED_DATE.
            RAISED_DATE_H.Text = RD!raised_date.ToString + "   " + RD!raised_time.ToString

            ' The creation fields reuse the originator and raised date and time; wo has no
            ' separate creation columns in this query.
            CREATION_BY.Text = RD!raised_by.ToString
            CREATION_DATE.Text = RD!raised_date.ToString + "   " + RD!raised_time.ToString

            CLOSED_BY.Text = RD!close_by.ToString
            CLOSED_DATE.Text = RD!close_date.ToString + "   " + RD!close_time.ToString

            LAST_MODIFIED_BY.Text = RD!modified_by.ToString
            LAST_MODIFIED_DATE.Text = RD!modified_date.ToString + "   " + RD!modified_time.ToString
        End If
    End Sub

    ''' <summary>
    ''' Runs no query itself. It calls map_code and then IsiControlDariGrid, in that order.
    ''' </summary>
    Private Sub tampil10()
        map_code()
        IsiControlDariGrid()
    End Sub

End Class
