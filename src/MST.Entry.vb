' Backs a maintenance-task entry form that creates, edits, copies and deletes rows in the
' PostgreSQL mst table, and projects upcoming schedule dates for the selected task. The Enabled
' state of G1 acts as the form's mode flag: True means the next submit inserts a new row, and
' False means it updates the row that was loaded. Timer1 polls that flag to toggle the copy and
' delete buttons and to lock STATISTIC_TYPE. Every save, lookup and delete keys the row by the
' concatenation of equipment number, four-character task number and statistic type. Equipment
' details are filled in from eq_register by Enter in either search box or by the search dialog.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports MyApp.Shared
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports Npgsql
Imports NpgsqlTypes
Imports System.Data

Partial Public Class MST
    Inherits XtraForm


    ''' <summary>
    ''' Validates the required fields, then inserts or updates one mst row depending on the mode
    ''' flag. Validation stops at the first empty field and shows its message, so the user fixes one
    ''' field per attempt.
    ''' </summary>
    Private Sub tombol_submit_Click(sender As Object, e As EventArgs) Handles tombol_submit.Click

        ' Any runtime error after this point, such as a failed connection or a duplicate key on
        ' insert, jumps to L0 and is shown as a message instead of ending the program.
        On Error GoTo L0

        If EQUIPMENT_NUMBER.Text = "" Then
            MsgBox("Select Equipment")
            Exit Sub
        End If

        ' Only the character count is checked, so "0010" passes and "10" is rejected; four
        ' characters keep the composite id the same width as the padded value loaded back from the
        ' database.
        If TASK_NUMBER.Text.Length <> 4 Then
            MessageBox.Show("Task number must be exactly 4 digits!", _
                    "Validation", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Warning)
            Exit Sub
        End If

        If TASK_DESCRIPTION.Text = "" Then
            MsgBox("Select Task Description")
            Exit Sub
        End If

        If WORK_GROUP.Text = "" Then
            MsgBox("Select Work Group")
            Exit Sub
        End If

        If STANDART_JOB_NO.Text = "" Then
            MsgBox("Select Standart Job")
            Exit Sub
        End If

        If JOB_DESC_CODE.Text = "" Then
            MsgBox("Select Job Description Code")
            Exit Sub
        End If

        If SCHEDULE_INDICATOR.Text = "" Then
            MsgBox("Select Schedule Indicator")
            Exit Sub
        End If

        If STATISTIC_TYPE.Text = "" Then
            MsgBox("Select Statistic Type")
            Exit Sub
        End If

        Dim v_id As String

        ' The row key is plain concatenation. For example, equipment "EQ100", task "0010" and
        ' statistic type "HR" give "EQ1000010HR". Update and delete rebuild the key the same way,
        ' so the three fields must be unchanged for them to hit the same row.
        v_id = EQUIPMENT_NUMBER.Text + TASK_NUMBER.Text & STATISTIC_TYPE.EditValue

        ' True means new-record mode, set by the new and copy buttons; False means a row was
        ' loaded by search or was just inserted.
        If G1.Enabled = True Then

            Dim sqlInsert As String = "
            INSERT INTO public.mst (
                id,
                equipment_number,
                task_number,
                task_description,
                work_group,
                standart_job,
                job_desc_code,
                expired_date,
                schedule_indicator,
                statistic_type,
                schedule_freq1,
                last_schedule_stat1
            ) VALUES (
                @id,
                @equipment_number,
                @task_number,
                @task_description,
                @work_group,
                @standart_job,
                @job_desc_code,
                @expired_date,
                @schedule_indicator,
                @statistic_type,
                @schedule_freq1,
                @last_schedule_stat1
            );"

            BukaKoneksi()
            Using cmd As New NpgsqlCommand(sqlInsert, myConnection)
                cmd.Parameters.AddWithValue("@id", v_id)
                cmd.Parameters.AddWithValue("@equipment_number", EQUIPMENT_NUMBER.Text)
                ' The id keeps the padded text, but task_number is stored as the number Val
                ' returns, so "0010" is written as 10. The search handler pads it back to "0010".
                cmd.Parameters.AddWithValue("@task_number", Val(TASK_NUMBER.Text))
                cmd.Parameters.AddWithValue("@task_description", TASK_DESCRIPTION.Text)
                cmd.Parameters.AddWithValue("@work_group", WORK_GROUP.EditValue)
                cmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_NO.EditValue)
                cmd.Parameters.AddWithValue("@job_desc_code", JOB_DESC_CODE.EditValue)
                ' An empty or missing date is sent as SQL NULL; any other value is converted with
                ' CDate, so unparseable text raises an error that goes to L0.
                cmd.Parameters.AddWithValue(
                    "@expired_date",
                    If(EXPIRED_DATE.EditValue IsNot Nothing AndAlso EXPIRED_DATE.EditValue.ToString() <> "",
                       CDate(EXPIRED_DATE.EditValue),
                       DBNull.Value)
                )
                cmd.Parameters.AddWithValue("@schedule_indicator", SCHEDULE_INDICATOR.Text)
                cmd.Parameters.AddWithValue("@statistic_type", STATISTIC_TYPE.EditValue)
                cmd.Parameters.AddWithValue("@schedule_freq1", Val(SCHEDULE_FREQ1.Text))
                cmd.Parameters.AddWithValue("@last_schedule_stat1", Val(LAST_SCHEDULE_STAT1.Text))
                cmd.ExecuteNonQuery()

                ' Switching to update mode after a successful insert makes a second submit update
                ' the same id instead of inserting a duplicate.
                G1.Enabled = False

            End Using

        ElseIf G1.Enabled = False Then

            ' The id itself is not in the SET list; the row is located by the id rebuilt from the
            ' current fields and its other columns are overwritten.
            Dim SqlUpdate As String = "
            UPDATE public.mst SET
                equipment_number   = @equipment_number,
                task_number        = @task_number,
                task_description   = @task_description,
                work_group         = @work_group,
                standart_job       = @standart_job,
                job_desc_code      = @job_desc_code,
                expired_date       = @expired_date,
                schedule_indicator = @schedule_indicator,
                statistic_type     = @statistic_type,
                schedule_freq1     = @schedule_freq1,
                last_schedule_stat1 = @last_schedule_stat1
            WHERE id = @id;"

            BukaKoneksi()
            Using cmd As New NpgsqlCommand(SqlUpdate, myConnection)
                cmd.Parameters.AddWithValue("@id", v_id)
                cmd.Parameters.AddWithValue("@equipment_number", EQUIPMENT_NUMBER.Text)
                cmd.Parameters.AddWithValue("@task_number", Val(TASK_NUMBER.Text))
                cmd.Parameters.AddWithValue("@task_description", TASK_DESCRIPTION.Text)
                cmd.Parameters.AddWithValue("@work_group", WORK_GROUP.EditValue)
                cmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_NO.EditValue)
                cmd.Parameters.AddWithValue("@job_desc_code", JOB_DESC_CODE.EditValue)
                cmd.Parameters.AddWithValue(
                    "@expired_date",
                    If(EXPIRED_DATE.EditValue IsNot Nothing AndAlso EXPIRED_DATE.EditValue.ToString() <> "",
                       CDate(EXPIRED_DATE.EditValue),
                       DBNull.Value)
                )
                cmd.Parameters.AddWithValue("@schedule_indicator", SCHEDULE_INDICATOR.Text)
                cmd.Parameters.AddWithValue("@statistic_type", STATISTIC_TYPE.EditValue)
                cmd.Parameters.AddWithValue("@schedule_freq1", Val(SCHEDULE_FREQ1.Text))
                cmd.Parameters.AddWithValue("@last_schedule_stat1", Val(LAST_SCHEDULE_STAT1.Text))
                cmd.ExecuteNonQuery()
            End Using

        End If

        ' Exit Sub keeps the success path from falling through into the error handler.
        Exit Sub

' Err.Description carries the message of whatever failed, including server errors raised by
' ExecuteNonQuery.
L0:
        XtraMessageBox.Show(Err.Description)

    End Sub

    ''' <summary>
    ''' Pressing Enter in the equipment search box looks up eq_register by exact equipment number on
    ''' a private connection that the Using blocks dispose.
    ''' </summary>
    Private Sub S_EQUIPMENT_NUMBER_KeyDown(sender As Object, e As KeyEventArgs) Handles S_EQUIPMENT_NUMBER.KeyDown
        If e.KeyCode = Keys.Enter Then
            Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
                conn.Open()
                Dim sql As String
                sql = "SELECT * FROM eq_register WHERE equipment_number = @equipment_number"
                Using cmd As New NpgsqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@equipment_number", S_EQUIPMENT_NUMBER.Text)
                    Using reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)

                        ' Only the first row is read; on success focus moves to TASK_NUMBER, which
                        ' is the next field the submit checks require.
                        If reader.Read() Then

                            EQUIPMENT_NUMBER.Text = reader("equipment_number").ToString()
                            PLANT_NUMBER.Text = reader("plant_number").ToString()
                            EGI.Text = reader("egi_level").ToString()
                            DESC1.Text = reader("desc1").ToString()
                            DESC2.Text = reader("desc2").ToString()

                            TASK_NUMBER.Select()
                        Else
                            ' On a miss, all five equipment fields are cleared, so the submit's
                            ' empty EQUIPMENT_NUMBER check blocks saving a stale equipment.
                            MsgBox("Equipment not found")
                            EQUIPMENT_NUMBER.Text = ""
                            PLANT_NUMBER.Text = ""
                            EGI.Text = ""
                            DESC1.Text = ""
                            DESC2.Text = ""
                        End If

                    End Using
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same lookup keyed by plant number. With no ORDER BY, if several equipment rows share a plant
    ''' number, the database decides which one comes first and gets used.
    ''' </summary>
    Private Sub S_PLANT_NUMBER_KeyDown(sender As Object, e As KeyEventArgs) Handles S_PLANT_NUMBER.KeyDown
        If e.KeyCode = Keys.Enter Then
            Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
                conn.Open()
                Dim sql As String
                sql = "SELECT * FROM eq_register WHERE plant_number = @plant_number"
                Using cmd As New NpgsqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@plant_number", S_PLANT_NUMBER.Text)
                    Using reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)

                        If reader.Read() Then

                            EQUIPMENT_NUMBER.Text = reader("equipment_number").ToString()
                            PLANT_NUMBER.Text = reader("plant_number").ToString()
                            EGI.Text = reader("egi_level").ToString()
                            DESC1.Text = reader("desc1").ToString()
                            DESC2.Text = reader("desc2").ToString()

                            TASK_NUMBER.Select()
                        Else
                            MsgBox("Equipment not found")
                            EQUIPMENT_NUMBER.Text = ""
                            PLANT_NUMBER.Text = ""
                            EGI.Text = ""
                            DESC1.Text = ""
                            DESC2.Text = ""
                        End If

                    End Using
                End Using
            End Using
        End If
    End Sub

    Private Sub tombol_refresh_Click(sender As Object, e As EventArgs) Handles tombol_refresh.Click
        panggilWorkGroup()
        panggilStandartJob()
        panggilJobDesc()
        panggilStatistic()
    End Sub

    ''' <summary>
    ''' Runs when the third tab (index 2) is shown, and fills its read-only fields from the standard
    ''' job currently chosen in STANDART_JOB_NO.
    ''' </summary>
    Private Sub XTC_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles XTC.SelectedPageChanged
        If XTC.SelectedTabPageIndex = 2 Then

            ' The fields are cleared first, so a job with no matching view row leaves them blank
            ' rather than showing the previous job's details.
            DESC_STANDART_JOB.Text = ""
            WORK_GROUP_STANDART_JOB.Text = ""
            MAINTENANCE_TYPE.Text = ""
            WORK_ORDER_TYPE.Text = ""
            ORIGINATOR_PRIORITY.Text = ""
            COMPONENT_CODE.Text = ""
            MODIFIER_CODE.Text = ""
            DURATION_HOURS.Text = ""

            BukaKoneksi()
            ' The left join keeps a job that has no standart_job1 rows, and coalesce turns its
            ' missing sum into 0. Grouping by every displayed view column gives one row per job.
            ' For example, two rows of 1.5 and 2 hours give 3.5.
            CMD = New NpgsqlCommand("select v_standart_job.keterangan,
                v_standart_job.work_group,
                concat(v_standart_job.maintenance_type, ' - ', v_standart_job.maintenance_type_ket) as maintenance_type,
                concat(v_standart_job.work_order_type, ' - ', v_standart_job.work_order_type_ket) as work_order_type,
                v_standart_job.originator_id_ket as originator_id,
                concat(v_standart_job.egi_component, ' - ', v_standart_job.egi_component_ket) as egi_component,
                concat(v_standart_job.egi_modifier, ' - ', v_standart_job.egi_modifier_ket) as egi_modifier,
                coalesce(sum(standart_job1.estimated_duration_hour),0) as estimated_duration_hour
            from v_standart_job 
                left join standart_job1 on v_standart_job.kode = standart_job1.standart_job
            where v_standart_job.kode = @kode
            group by v_standart_job.keterangan,
                v_standart_job.work_group,
                v_standart_job.maintenance_type, v_standart_job.maintenance_type_ket,
                v_standart_job.work_order_type, v_standart_job.work_order_type_ket,
                v_standart_job.originator_id_ket,
                v_standart_job.egi_component, v_standart_job.egi_component_ket,
                v_standart_job.egi_modifier, v_standart_job.egi_modifier_ket", myConnection)
            ' Convert.ToString turns a Nothing EditValue into an empty string.
            ' NpgsqlDbType.Unknown leaves the parameter's type for PostgreSQL to infer from the
            ' comparison with kode.
            CMD.Parameters.Add(New NpgsqlParameter("@kode", NpgsqlDbType.Unknown) With {.Value = Convert.ToString(STANDART_JOB_NO.EditValue)})
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                DESC_STANDART_JOB.Text = DR("keterangan").ToString
                WORK_GROUP_STANDART_JOB.Text = DR("work_group").ToString
                MAINTENANCE_TYPE.Text = DR("maintenance_type").ToString
                WORK_ORDER_TYPE.Text = DR("work_order_type").ToString
                ORIGINATOR_PRIORITY.Text = DR("originator_id").ToString
                COMPONENT_CODE.Text = DR("egi_component").ToString
                MODIFIER_CODE.Text = DR("egi_modifier").ToString
                DURATION_HOURS.Text = DR("estimated_duration_hour").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls the mode flag on every tick. In update mode, copy and delete are available and
    ''' STATISTIC_TYPE is locked, because it is part of the row key.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If G1.Enabled = False Then
            tombol_save_as.Enabled = True
            tombol_hapus_rev.Enabled = True
            STATISTIC_TYPE.Enabled = False
        Else
            tombol_save_as.Enabled = False
            tombol_hapus_rev.Enabled = False
            STATISTIC_TYPE.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resets every field and puts the form in new-record mode. Search and delete also call it to
    ''' clear the form.
    ''' </summary>
    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click

        G1.Enabled = True

        EQUIPMENT_NUMBER.Text = ""
        PLANT_NUMBER.Text = ""
        EGI.Text = ""
        DESC1.Text = ""
        DESC2.Text = ""

        TASK_NUMBER.Text = ""

        DESC_STANDART_JOB.Text = ""
        WORK_GROUP_STANDART_JOB.Text = ""
        MAINTENANCE_TYPE.Text = ""
        WORK_ORDER_TYPE.Text = ""
        ORIGINATOR_PRIORITY.Text = ""
        COMPONENT_CODE.Text = ""
        MODIFIER_CODE.Text = ""
        DURATION_HOURS.Text = ""

        TASK_DESCRIPTION.Text = ""
        WORK_GROUP.EditValue = Nothing
        STANDART_JOB_NO.EditValue = Nothing
        JOB_DESC_CODE.EditValue = Nothing
        EXPIRED_DATE.EditValue = Nothing
        SCHEDULE_INDICATOR.Text = ""
        STATISTIC_TYPE.EditValue = Nothing
        ' The two schedule figures restart at "0" rather than blank, because submit sends them
        ' through Val and they feed the schedule arithmetic in tombol_view.
        SCHEDULE_FREQ1.Text = "0"
        LAST_SCHEDULE_STAT1.Text = "0"

        ' Returns to the first tab, where the submit fields are.
        XTC.SelectedTabPageIndex = 0

    End Sub

    ''' <summary>
    ''' Opens the task search dialog, then loads the chosen mst row through the v_mst view.
    ''' </summary>
    Private Sub tombol_new_search_Click(sender As Object, e As EventArgs) Handles tombol_new_search.Click

        ' kode_mst is cleared before the dialog opens, so an id left over from an earlier search
        ' is not loaded again if nothing is picked.
        MSTCari.kode_mst = ""
        MSTCari.ShowDialog()

        Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
            conn.Open()
            Dim sql As String
            sql = "SELECT * FROM v_mst WHERE id = @id"
            Using cmd As New NpgsqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", MSTCari.kode_mst)
                Using reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)
                    ' If no row matches, nothing on the form changes.
                    If reader.Read() Then

                        ' Clears everything first, so fields that come back null do not keep
                        ' values from the previous record. Then the mode is forced to update.
                        tombol_new_rev_Click(Nothing, EventArgs.Empty)

                        G1.Enabled = False

                        EQUIPMENT_NUMBER.Text = reader("equipment_number").ToString
                        PLANT_NUMBER.Text = reader("plant_number").ToString
                        EGI.Text = reader("egi").ToString
                        DESC1.Text = reader("equipment_description1").ToString
                        DESC2.Text = reader("equipment_description2").ToString

                        ' Pads the stored number back to four digits, for example 10 to "0010", so
                        ' the length check passes and the rebuilt id matches the inserted one.
                        TASK_NUMBER.Text = CInt(reader("task_number")).ToString("0000")
                        TASK_DESCRIPTION.Text = reader("task_description").ToString
                        WORK_GROUP.EditValue = reader("work_group")
                        STANDART_JOB_NO.EditValue = reader("standart_job")
                        JOB_DESC_CODE.EditValue = reader("job_desc_code")
                        EXPIRED_DATE.EditValue = reader("expired_date")
                        SCHEDULE_INDICATOR.Text = reader("schedule_indicator").ToString
                        STATISTIC_TYPE.EditValue = reader("statistic_type")
                        SCHEDULE_FREQ1.Text = reader("schedule_freq1").ToString
                        LAST_SCHEDULE_STAT1.Text = reader("last_schedule_stat1").ToString

                        XTC.SelectedTabPageIndex = 0
                    End If
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Returns to insert mode while keeping the loaded values; the next submit inserts a new row.
    ''' Timer1 then unlocks STATISTIC_TYPE, so a different statistic type produces a new key.
    ''' </summary>
    Private Sub tombol_save_as_Click(sender As Object, e As EventArgs) Handles tombol_save_as.Click
        G1.Enabled = True
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the row whose key is rebuilt from the current fields, then
    ''' resets the form to new-record mode.
    ''' </summary>
    Private Sub tombol_hapus_rev_Click(sender As Object, e As EventArgs) Handles tombol_hapus_rev.Click

        Dim msg As DialogResult = XtraMessageBox.Show("Are you sure you want to delete this record ?",
                                        "Confirmation",
                                        MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Question)

        If msg = DialogResult.Yes Then

            Dim sql As String = "DELETE FROM mst WHERE id = @id"

            Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
                conn.Open()
                Using cmd As New NpgsqlCommand(sql, conn)
                    ' The key is built the same way as in submit, so it matches the row that was
                    ' loaded or saved as long as those three fields are unchanged.
                    cmd.Parameters.AddWithValue("@id", EQUIPMENT_NUMBER.Text + TASK_NUMBER.Text & STATISTIC_TYPE.EditValue)
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            XtraMessageBox.Show("Record has been deleted successfully.",
                            "Delete",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

            tombol_new_rev_Click(Nothing, EventArgs.Empty)

        Else

        End If

    End Sub

    ''' <summary>
    ''' Picks an equipment number through the search dialog, then fills the equipment fields from
    ''' eq_register.
    ''' </summary>
    Private Sub tombol_cari_equipment_Click(sender As Object, e As EventArgs) Handles tombol_cari_equipment.Click

        MSTCariEQ.EQ_NUMBER = ""
        MSTCariEQ.ShowDialog()

        ' A blank result means the dialog closed without a selection, so the form is left as it
        ' is.
        If MSTCariEQ.EQ_NUMBER = "" Then
            Exit Sub
        End If

        Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
            conn.Open()
            Dim sql As String
            sql = "SELECT * FROM eq_register WHERE equipment_number = @equipment_number"
            Using cmd As New NpgsqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@equipment_number", MSTCariEQ.EQ_NUMBER)
                Using reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then

                        EQUIPMENT_NUMBER.Text = reader("equipment_number").ToString()
                        PLANT_NUMBER.Text = reader("plant_number").ToString()
                        EGI.Text = reader("egi_level").ToString()
                        DESC1.Text = reader("desc1").ToString()
                        DESC2.Text = reader("desc2").ToString()

                        TASK_NUMBER.Select()
                    Else
                        MsgBox("Equipment not found")
                        EQUIPMENT_NUMBER.Text = ""
                        PLANT_NUMBER.Text = ""
                        EGI.Text = ""
                        DESC1.Text = ""
                        DESC2.Text = ""
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Lists projected schedule dates for the current equipment and task in D1. The suppressed mode
    ''' keeps one task per date across all of the equipment's tasks.
    ''' </summary>
    Private Sub tombol_view_Click(sender As Object, e As EventArgs) Handles tombol_view.Click
        Dim v_equipment_number As String
        v_equipment_number = EQUIPMENT_NUMBER.Text

        ' Unsuppressed mode lists every projected instance of the task.
        If chkSuppres.Checked = False Then

            BukaKoneksi()
            ' For each i from 1 to MAX_INSTANCE, the days ahead are floor((i × schedule_freq1 +
            ' last_schedule_stat1 − cumulative_value) ÷ avg_value), added to the last entry date.
            ' For example, with freq 250, last stat 1000, cumulative 1100 and avg 20, i=1 gives
            ' 7.5, so 7 days ahead, and i=2 gives 20 days. A zero avg_value yields a null date,
            ' and a blank MAX_INSTANCE gives Val 0, so the series and the grid are empty.
            Dim SQLquery As New NpgsqlDataAdapter("SELECT res1.last_entry_date + res1.next_day::integer AS next_sched_date,
	            res1.id as reference,
	            res1.description,
                res1.task_number
            FROM ( SELECT floor(
            ((i * mst.schedule_freq1) + mst.last_schedule_stat1 - v_last_s.cumulative_value) / 
                NULLIF(v_last_s.avg_value, 0)
            ) AS next_day,
	             v_last_s.entry_date AS last_entry_date,
	            mst.id,
	            mst.task_description as description,
                mst.task_number
            FROM mst
	            LEFT JOIN v_last_s ON mst.equipment_number = v_last_s.equipment_number AND mst.statistic_type = v_last_s.statistic_type
                CROSS JOIN generate_series(1,'" & Val(MAX_INSTANCE.Text) & "') i
            where mst.equipment_number = @equipment_number) res1
            where res1.task_number = @task_number", myConnection)
            ' Unknown typing lets PostgreSQL infer the types, so the padded task text can be
            ' compared with task_number values written from Val.
            SQLquery.SelectCommand.Parameters.Add(New NpgsqlParameter("@equipment_number", NpgsqlDbType.Unknown) With {.Value = v_equipment_number})
            SQLquery.SelectCommand.Parameters.Add(New NpgsqlParameter("@task_number", NpgsqlDbType.Unknown) With {.Value = TASK_NUMBER.Text})

            Dim DS As New DataSet()
            ' "photo1" is only the DataSet table name; the same name is used to read the table
            ' back for binding.
            SQLquery.Fill(DS, "photo1")
            D1.DataSource = DS.Tables("photo1")
            D1View.BestFitColumns()

        End If

        ' The projection is computed for all of the equipment's tasks before the task filter.
        ' DISTINCT ON, ordered by date then id, keeps only the lowest-id task on each date. The
        ' current task therefore loses any date already taken by a task whose id sorts lower.
        If chkSuppres.Checked = True Then

            BukaKoneksi()
            ' The outer ORDER BY sorts by id descending, then date ascending. Within the single
            ' filtered task, this puts the dates in ascending order.
            Dim SQLquery As New NpgsqlDataAdapter("select res1.id as reference,
	            res1.next_sched_date,
	            res1.description,
                res1.task_number
            from (select DISTINCT ON (res1.next_sched_date)
                res1.next_sched_date,
                res1.id,
	            res1.description,
                res1.task_number
            from (SELECT res1.last_entry_date + res1.next_day::integer AS next_sched_date,
	            res1.id,
	            res1.description,
                res1.task_number
            FROM ( SELECT floor(
            ((i * mst.schedule_freq1) + mst.last_schedule_stat1 - v_last_s.cumulative_value) / 
                NULLIF(v_last_s.avg_value, 0)
            ) AS next_day,
	             v_last_s.entry_date AS last_entry_date,
	            mst.id,
	            mst.task_description as description,
                mst.task_number
            FROM mst
	            LEFT JOIN v_last_s ON mst.equipment_number = v_last_s.equipment_number AND mst.statistic_type = v_last_s.statistic_type
            CROSS JOIN generate_series(1,'" & Val(MAX_INSTANCE.Text) & "') i
            where mst.equipment_number = @equipment_number) res1) res1

            ORDER BY res1.next_sched_date, res1.id) res1
            where res1.task_number = @task_number
            order by res1.id desc, res1.next_sched_date asc", myConnection)
            SQLquery.SelectCommand.Parameters.Add(New NpgsqlParameter("@equipment_number", NpgsqlDbType.Unknown) With {.Value = v_equipment_number})
            SQLquery.SelectCommand.Parameters.Add(New NpgsqlParameter("@task_number", NpgsqlDbType.Unknown) With {.Value = TASK_NUMBER.Text})

            Dim DS As New DataSet()
            SQLquery.Fill(DS, "photo1")
            D1.DataSource = DS.Tables("photo1")
            D1View.BestFitColumns()

        End If
    End Sub

    ''' <summary>
    ''' Shows the raw EditValue of chkSuppres, whereas tombol_view reads the check box through
    ''' Checked.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        MsgBox(chkSuppres.EditValue)
    End Sub

End Class
