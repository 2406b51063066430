' Copies a standard job under a new code entered by the user. The copy includes its task rows,
' their equipment, material and resource rows, and its equipment, job-code and reference-code
' links, and the form is then reloaded on the new code. The copy is built as one SQL text:
' task-level rows are read on separate connections and appended as INSERTs with their values
' written inline, while the other tables are copied with INSERT ... SELECT. The whole text runs in
' a single ExecuteNonQuery with @new_code and @old_code bound. The file also switches the form's
' inputs between editable and read-only from the STATUS value, and fills the district lookup after
' a per-user permission check.
Imports Npgsql
Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Builds the whole copy as one SQL batch before writing anything. The parent row comes first,
    ''' then task rows, then rows keyed by task id, then the job-level link tables, so every
    ''' statement follows the rows its ids are built from.
    ''' </summary>
    Private Sub tombol_save_as_Click(sender As Object, e As EventArgs) Handles tombol_save_as.Click
        ' Any runtime error jumps to Err_ and shows Err.Description. An error raised before the
        ' batch executes means nothing has been written.
        On Error GoTo Err_

        ' The code on the form is read before the prompt. Every copied row is selected by this
        ' value.
        Dim oldCode As String = STANDART_JOB_CODE.Text
        Dim newCode As String = InputBox("Enter a new code for the copied data:", "Save As")

        ' InputBox returns an empty string when the user cancels, so both cancelling and blank
        ' input stop here.
        If String.IsNullOrWhiteSpace(newCode) Then
            MessageBox.Show("New code is required!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' New ids are formed by appending seq and suffixes to this code, so only the code itself
        ' is limited to 6 characters.
        If newCode.Length > 6 Then
            MessageBox.Show("New code cannot be longer than 6 characters!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim query As String

        ' This connection is used only to check the source row. The SQL text built inside this
        ' block is executed later on myConnection, after this connection is disposed.
        Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            conn.Open()


            Dim cekQuery As String = "SELECT * FROM standart_job WHERE kode = @kode"
            Dim dtOriginal As New DataTable()
            Dim originalRow As DataRow

            Using cekAdapter As New NpgsqlDataAdapter(cekQuery, conn)
                cekAdapter.SelectCommand.Parameters.AddWithValue("@kode", oldCode)
                cekAdapter.Fill(dtOriginal)
            End Using

            ' If no row has the old code, the method exits before anything is written, and the
            ' Using blocks dispose the open connection.
            If dtOriginal.Rows.Count = 0 Then
                MessageBox.Show("Data with the old code was not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            originalRow = dtOriginal.Rows(0)
            ' Copies the listed columns of the parent row and replaces only kode. It assigns query
            ' rather than appending, so it starts the batch.
            query = "
            INSERT INTO standart_job (kode, keterangan, work_order_type, maintenance_type, work_group, assigned_to, 
                originator_id, priority, egi_component, egi_modifier, resource_hours, extend_desc, eq_district)
            SELECT @new_code, keterangan, work_order_type, maintenance_type, work_group, assigned_to, 
                originator_id, priority, egi_component, egi_modifier, resource_hours, extend_desc, eq_district
            FROM standart_job
            WHERE kode = @old_code;"


            ' Appends one INSERT per task row of the old job. The id is the new code followed by
            ' seq, so new code "AB12" with seq "10" gives "AB1210", and standart_job is set to the
            ' new code. Text values have single quotes doubled so they stay inside the quoted SQL
            ' literals.
            Using conn_job1 As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                conn_job1.Open()
                Dim queryGetJob1 As String = "SELECT seq, keterangan, work_group,
                assign_to_individual, job_desc_code, completion_instruction, work_activity_class, safety_instruction,
                completion_text_code, job_instruction, estimated_duration_hour
            FROM standart_job1 where standart_job = @old_code"
                Using cmdGetJob1 As New NpgsqlCommand(queryGetJob1, conn_job1)
                    cmdGetJob1.Parameters.AddWithValue("@old_code", oldCode)
                    Using reader1 As NpgsqlDataReader = cmdGetJob1.ExecuteReader(CommandBehavior.Default)
                        ' With no task rows nothing is appended here, and the joins below on
                        ' standart_job1 find no rows either.
                        If reader1.HasRows Then
                            While reader1.Read()
                                ' A null estimated_duration_hour turns into "" through ToString,
                                ' and nullif then makes it NULL before the numeric cast.
                                query &= "
INSERT INTO standart_job1 
                                (id, standart_job, seq, keterangan, work_group,
                                 assign_to_individual, job_desc_code, completion_instruction, work_activity_class, safety_instruction,
                                 completion_text_code, job_instruction, estimated_duration_hour)
                            VALUES (
                              @new_code || '" & reader1("seq").ToString().Replace("'", "''") & "',
                              @new_code,
                              '" & reader1("seq").ToString().Replace("'", "''") & "',
                              '" & reader1("keterangan").ToString().Replace("'", "''") & "',
                              '" & reader1("work_group").ToString().Replace("'", "''") & "',
                              '" & reader1("assign_to_individual").ToString().Replace("'", "''") & "',
                              '" & reader1("job_desc_code").ToString().Replace("'", "''") & "',
                              '" & reader1("completion_instruction").ToString().Replace("'", "''") & "',
                              '" & reader1("work_activity_class").ToString().Replace("'", "''") & "',
                              '" & reader1("safety_instruction").ToString().Replace("'", "''") & "',
                              '" & reader1("completion_text_code").ToString().Replace("'", "''") & "',
                              '" & reader1("job_instruction").ToString().Replace("'", "''") & "',
                              nullif('" & reader1("estimated_duration_hour").ToString() & "','')::numeric
                            );"
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' Each equipment row is joined to its task to get seq, because its new parent id must
            ' be rebuilt as new code plus seq, matching the task ids inserted above.
            Using conn_eq As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                conn_eq.Open()
                Dim query_eq As String = "SELECT 
                standart_job1_eq.eq_type,
                standart_job1_eq.satuan,
                standart_job1_eq.qty,
                standart_job1_eq.rate,
                standart_job1.seq
            FROM standart_job1_eq
	            JOIN standart_job1 ON standart_job1_eq.standart_job1 = standart_job1.id
            where standart_job1.standart_job = @old_code"
                Using cmd_eq As New NpgsqlCommand(query_eq, conn_eq)
                    cmd_eq.Parameters.AddWithValue("@old_code", oldCode)
                    Using reader_eq As NpgsqlDataReader = cmd_eq.ExecuteReader(CommandBehavior.Default)
                        If reader_eq.HasRows Then
                            ' The counter starts at 1 and is incremented before use, so the first
                            ' row gets suffix "002" and the next "003". The counter runs across
                            ' all tasks of the job and is not reset per task. With new code "AB12"
                            ' and seq "10", the first id is "AB1210002".
                            Dim counter As Integer = 1
                            While reader_eq.Read()
                                counter += 1
                                Dim kode As String = counter.ToString("D3")

                                query &= "
INSERT INTO standart_job1_eq 
                                (standart_job1, id, eq_type, satuan, qty, rate)
                            VALUES (
                              @new_code || '" & reader_eq("seq").ToString().Replace("'", "''") & "',
                              @new_code || '" & reader_eq("seq").ToString().Replace("'", "''") & kode & "',
                              '" & reader_eq("eq_type").ToString().Replace("'", "''") & "',
                              '" & reader_eq("satuan").ToString().Replace("'", "''") & "',
                              nullif('" & reader_eq("qty").ToString().Replace("'", "''") & "','')::numeric,
                              nullif('" & reader_eq("rate").ToString() & "','')::numeric
                            );"
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' Material rows are rebuilt the same way, but their id uses kode_barang instead of a
            ' counter. For example, new code "AB12", seq "10" and kode_barang "M5" give id
            ' "AB1210M5", with parent "AB1210".
            Using conn_match As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                conn_match.Open()
                Dim query_match As String = "SELECT 
                standart_job1_material.kode_barang,
                standart_job1_material.qty,
                standart_job1.seq
            FROM standart_job1_material
	            JOIN standart_job1 ON standart_job1_material.standart_job1 = standart_job1.id
            where standart_job1.standart_job = @old_code"
                Using cmd_match As New NpgsqlCommand(query_match, conn_match)
                    cmd_match.Parameters.AddWithValue("@old_code", oldCode)
                    Using reader_match As NpgsqlDataReader = cmd_match.ExecuteReader(CommandBehavior.Default)
                        If reader_match.HasRows Then
                            While reader_match.Read()

                                query &= "
INSERT INTO standart_job1_material 
                                (standart_job1, id, kode_barang, qty)
                            VALUES (
                              @new_code || '" & reader_match("seq").ToString().Replace("'", "''") & "',
                              @new_code || '" & reader_match("seq").ToString().Replace("'", "''") & reader_match("kode_barang").ToString().Replace("'", "''") & "',
                              '" & reader_match("kode_barang").ToString().Replace("'", "''") & "',
                              nullif('" & reader_match("qty").ToString() & "','')::numeric
                            );"
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' Resource rows follow the equipment pattern: the parent is new code plus seq, and the
            ' id adds a three-digit suffix from a separate counter that also begins at "002".
            Using conn_res As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                conn_res.Open()
                Dim query_res As String = "SELECT 
                standart_job1_resource.resource_class,
                standart_job1_resource.resource_type,
                standart_job1_resource.hours,
                standart_job1_resource.rate,
                standart_job1.seq
            FROM standart_job1_resource
	            JOIN standart_job1 ON standart_job1_resource.standart_job1 = standart_job1.id
            where standart_job1.standart_job = @old_code"
                Using cmd_res As New NpgsqlCommand(query_res, conn_res)
                    cmd_res.Parameters.AddWithValue("@old_code", oldCode)
                    Using reader_res As NpgsqlDataReader = cmd_res.ExecuteReader(CommandBehavior.Default)
                        If reader_res.HasRows Then
                            ' Like the equipment counter, this one starts at 1 and is incremented
                            ' before formatting, so the suffixes run "002", "003", ... across all
                            ' resource rows of the job.
                            Dim counter As Integer = 1
                            While reader_res.Read()
                                counter += 1
                                Dim kode As String = counter.ToString("D3")
                                query &= "
INSERT INTO standart_job1_resource 
                                (standart_job1, id, resource_class, resource_type, hours, rate)
                            VALUES (
                              @new_code || '" & reader_res("seq").ToString().Replace("'", "''") & "',
                              @new_code || '" & reader_res("seq").ToString().Replace("'", "''") & kode & "',
                              '" & reader_res("resource_class").ToString().Replace("'", "''") & "',
                              '" & reader_res("resource_type").ToString().Replace("'", "''") & "',
                              nullif('" & reader_res("hours").ToString().Replace("'", "''") & "','')::numeric,
                              nullif('" & reader_res("rate").ToString() & "','')::numeric
                            );"
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' Equipment links are numbered in SQL: row_number over the old ids, zero-padded to 3
            ' digits and appended to the new code. With new code "AB12", this gives "AB12001",
            ' "AB12002", ... in the order of the old ids.
            query = query & "

            INSERT INTO standart_job_equipment (id, standart_job, eq_register, egi_level1)
                SELECT concat(@new_code, lpad(row_number() over (order by id)::text, 3, '0')), 
                @new_code, 
                eq_register, 
                egi_level1
            FROM standart_job_equipment
                WHERE standart_job = @old_code;"

            ' Job-code links use the same numbering scheme as the equipment links, starting at
            ' "001".
            query = query & "

            INSERT INTO standart_job_job_code (id, standart_job, job_code, job_code1)
                SELECT concat(@new_code, lpad(row_number() over (order by id)::text, 3, '0')), 
                @new_code, 
                job_code, 
                job_code1
            FROM standart_job_job_code
                WHERE standart_job = @old_code;"

            ' Reference codes are copied without an id column, and only standart_job is replaced
            ' by the new code.
            query = query & "

            INSERT INTO standart_job_reff_code (standart_job, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
                SELECT @new_code, 
                t3, 
                t31, 
                isi_text, 
                isi_date, 
                isi_boolean, 
                isi_time, 
                isi_memo, 
                isi_numeric
            FROM standart_job_reff_code
                WHERE standart_job = @old_code;"
        End Using
        ' The batch runs on the form's shared myConnection and CMD. The two parameters are bound
        ' once and serve every statement in the text.
        BukaKoneksi()
        CMD = New NpgsqlCommand(query, myConnection)
        CMD.Parameters.AddWithValue("@new_code", newCode)
        CMD.Parameters.AddWithValue("@old_code", oldCode)
        CMD.ExecuteNonQuery()

        MessageBox.Show("Data has been successfully copied with the new code: " & newCode, "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The code field now shows the copy and is locked, so the reload that follows and any
        ' later edits work on the new code.
        STANDART_JOB_CODE.Text = newCode
        STANDART_JOB_CODE.Enabled = False

        panggilSTDJob()
        aturD1()
        ' Returns the view to the first tab after the reload.
        XTC.SelectedTabPageIndex = 0
        Exit Sub

Err_:
        DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Makes the form read-only by disabling the layout groups, buttons and inputs, and by turning
    ''' off editing on four grid columns. It touches exactly the controls that aktif re-enables.
    ''' </summary>
    Private Sub tidak_aktif()
        LayoutControlGroup3.Enabled = False
        LayoutControlGroup5.Enabled = False
        LayoutControlGroup23.Enabled = False
        LayoutControlGroup24.Enabled = False

        GridColumn22.OptionsColumn.AllowEdit = False

        PC1.Enabled = False
        EXTENDED_DESC.Enabled = False
        PC2.Enabled = False
        tombol_upload_dokumen.Enabled = False
        tombol_hapus_gc.Enabled = False
        tombol_upload_before.Enabled = False

        KETERANGAN.Enabled = False
        tombol_add_task.Enabled = False
        tombol_submit.Enabled = False
        tombol_refresh.Enabled = False
        tombol_hapus_rev.Enabled = False
        STANDART_JOB_TASK.Enabled = False
        KETERANGAN_TASK.Enabled = False

        LayoutControlGroup16.Enabled = False
        JOB_INSTRUCTION.Enabled = False

        LayoutControlGroup21.Enabled = False
        tombol_add_material.Enabled = False
        tombol_add_apl.Enabled = False
        GridColumn36.OptionsColumn.AllowEdit = False

        RESOURCE_CLASS.Enabled = False
        RESOURCE_TYPE.Enabled = False
        HOURS_REQUIRED.Enabled = False
        RATE_AMMOUNT.Enabled = False
        tombol_simpan_resource.Enabled = False
        GridColumn41.OptionsColumn.AllowEdit = False

        EQUIPMENT_TYPE.Enabled = False
        UNIT_QTY.Enabled = False
        UOM.Enabled = False
        RATE_EQUIPMENT.Enabled = False
        tombol_simpan_equipment.Enabled = False
        GridColumn44.OptionsColumn.AllowEdit = False

    End Sub

    ''' <summary>
    ''' The exact mirror of tidak_aktif: it enables the same controls and grid columns.
    ''' </summary>
    Private Sub aktif()
        LayoutControlGroup3.Enabled = True
        LayoutControlGroup5.Enabled = True
        LayoutControlGroup23.Enabled = True
        LayoutControlGroup24.Enabled = True

        GridColumn22.OptionsColumn.AllowEdit = True

        PC1.Enabled = True
        EXTENDED_DESC.Enabled = True
        PC2.Enabled = True
        tombol_upload_dokumen.Enabled = True
        tombol_hapus_gc.Enabled = True
        tombol_upload_before.Enabled = True

        KETERANGAN.Enabled = True
        tombol_add_task.Enabled = True
        tombol_submit.Enabled = True
        tombol_refresh.Enabled = True
        tombol_hapus_rev.Enabled = True
        STANDART_JOB_TASK.Enabled = True
        KETERANGAN_TASK.Enabled = True

        LayoutControlGroup16.Enabled = True
        JOB_INSTRUCTION.Enabled = True

        LayoutControlGroup21.Enabled = True
        tombol_add_material.Enabled = True
        tombol_add_apl.Enabled = True
        GridColumn36.OptionsColumn.AllowEdit = True

        RESOURCE_CLASS.Enabled = True
        RESOURCE_TYPE.Enabled = True
        HOURS_REQUIRED.Enabled = True
        RATE_AMMOUNT.Enabled = True
        tombol_simpan_resource.Enabled = True
        GridColumn41.OptionsColumn.AllowEdit = True

        EQUIPMENT_TYPE.Enabled = True
        UNIT_QTY.Enabled = True
        UOM.Enabled = True
        RATE_EQUIPMENT.Enabled = True
        tombol_simpan_equipment.Enabled = True
        GridColumn44.OptionsColumn.AllowEdit = True

    End Sub

    ''' <summary>
    ''' Only the exact texts "ACTIVE" and "INACTIVE" change edit access; any other STATUS text
    ''' leaves the controls as they were. ACTIVE locks editing, and INACTIVE unlocks it.
    ''' </summary>
    Private Sub STATUS_EditValueChanged(sender As Object, e As EventArgs) Handles STATUS.EditValueChanged
        If STATUS.Text = "ACTIVE" Then
            tidak_aktif()
        End If
        If STATUS.Text = "INACTIVE" Then
            aktif()
        End If
    End Sub

    ''' <summary>
    ''' Loads the district list each time the popup is requested, after a view-permission check for
    ''' users other than "postgres".
    ''' </summary>
    Private Sub STANDART_JOB_DISTRICT_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles STANDART_JOB_DISTRICT.QueryPopUp
        ' The list is cleared first, so if the permission check exits early the popup opens empty.
        STANDART_JOB_DISTRICT.Properties.DataSource = Nothing

        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()
            ' Looks up the permission row for the database's current_user and this form's frm
            ' value. A null frm is sent as an empty string.
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", If(frm, ""))
            ' CloseConnection closes myConnection when the reader is disposed, including on the
            ' Exit Sub paths inside the Using.
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                ' If there is no permission row, or its view1 flag is false, the method exits and
                ' the list stays empty.
                If dr.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using

        End If

        Try
            BukaKoneksi()
            ' Each item displays as "kode - keterangan" and carries kode as its value, ordered by
            ' kode.
            Dim da As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from eq_district order by kode asc", myConnection)
            Dim ds As New DataSet
            da.Fill(ds, "sales")

            STANDART_JOB_DISTRICT.Properties.DataSource = ds.Tables("sales")
            STANDART_JOB_DISTRICT.Properties.DisplayMember = "keterangan"
            STANDART_JOB_DISTRICT.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' The connection is closed whether the load succeeds or fails. Errors are shown in a
            ' message box and leave the list empty.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    Private Sub STANDART_JOB_CODE_EditValueChanged(sender As Object, e As EventArgs) Handles STANDART_JOB_CODE.EditValueChanged
    End Sub

End Class
