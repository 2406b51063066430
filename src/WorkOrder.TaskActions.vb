' Handles the button actions on the task side of the work order form: it deletes equipment and
' dispatch rows, completes or reopens a task, saves a dispatch entry, adds a task, deletes a work
' order or task, and rebuilds a work order from a standard job template. Several handlers act on
' the task key in ID_TASK or the work order number in WORK_ORDER_NO. They write to PostgreSQL
' through Npgsql and afterwards usually call one of the form's tampil or aturD1 routines. Some
' handlers reuse the shared myConnection and CMD opened by BukaKoneksi, while others open their
' own short-lived connection in a Using block. The rebuild handler gathers many statements into
' one parameterised batch, numbered through ParameterTeks, and runs it in a single
' ExecuteNonQuery.
Imports Npgsql
Imports DevExpress.XtraEditors
Imports MyApp.Shared

Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub tombol_hapus_eq_sj2_Click(sender As Object, e As EventArgs) Handles tombol_hapus_eq_sj2.Click
        ' Any runtime error here jumps to the jump label and shows its description instead of
        ' propagating, including the case where no row is focused and indexing the returned row
        ' fails.
        On Error GoTo jump
        Dim jawaban As String
        jawaban = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If jawaban = vbYes Then
            BukaKoneksi()
            Dim hapus = "delete from wo1_eq where id = @id;"
            CMD = New NpgsqlCommand(hapus, myConnection)
            ' The key comes from the row focused in the grid, not from ID_TASK, so the delete
            ' targets whichever equipment line the user selected.
            CMD.Parameters.AddWithValue("@id", DEQView.GetFocusedDataRow()("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            tampil_task6()
        End If
        ' Exit Sub keeps the normal path from falling through into the error handler below.
        Exit Sub

jump:
        MsgBox(Err.Description)
    End Sub


    ''' <summary>
    ''' One button works in both directions, and its caption decides which. "Complete" stamps the
    ''' task as complete, while "Uncomplete" clears it back to open. Any other caption does nothing.
    ''' No error handler is set here, so database errors propagate to the caller.
    ''' </summary>
    Private Sub tombol_complete_task_Click(sender As Object, e As EventArgs) Handles tombol_complete_task.Click
        If tombol_complete_task.Text = "Complete" Then
            ' The check reads the displayed Text, but the value written to the database is the
            ' editor's EditValue.
            If COMPLETION_CODE_TASK.Text = "" Then
                MsgBox("Chosee Completion Code")
            Else
                ' The date, time and user are filled in by the database server through now() and
                ' current_user, not taken from the client clock or login.
                Dim sql_complete_task As String = "UPDATE wo1 SET 
                completion_code = @completion_code,
                completed_date = now(),
                completed_time = now(),
                completed_by = current_user
            WHERE id = @id;"
                BukaKoneksi()
                Using perintah As New NpgsqlCommand(sql_complete_task, myConnection)
                    perintah.Parameters.AddWithValue("@id", ID_TASK)
                    perintah.Parameters.AddWithValue("@completion_code", COMPLETION_CODE_TASK.EditValue)
                    perintah.ExecuteNonQuery()
                    tampil_task8()
                End Using
            End If
        Else
            If tombol_complete_task.Text = "Uncomplete" Then
                ' Reverses completion by nulling the same four columns, so the row reads as never
                ' completed.
                Dim sql_complete_task As String = "UPDATE wo1 SET 
                completion_code = null,
                completed_date = null,
                completed_time = null,
                completed_by = null
            WHERE id = @id;"
                BukaKoneksi()
                Using perintah As New NpgsqlCommand(sql_complete_task, myConnection)
                    perintah.Parameters.AddWithValue("@id", ID_TASK)
                    perintah.ExecuteNonQuery()
                    tampil_task8()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the assignee and the four date editors, then inserts one dispatch row for the
    ''' current task and clears the inputs. The time editors are not checked. Their EditValue goes
    ''' through Convert.ToDateTime, so a value that cannot convert raises an error and lands in the
    ''' handler.
    ''' </summary>
    Private Sub tombol_save_dispatch_Click(sender As Object, e As EventArgs) Handles tombol_save_dispatch.Click
        On Error GoTo jump
        If ASSIGN_PERSON.Text = "" Then
            MsgBox("Chosee Assign Person")
            Exit Sub
        ElseIf PLAN_START_DATE.Text = "" Then
            MsgBox("Chosee Plan Start Date")
            Exit Sub
        ElseIf PLAN_FINISH_DATE.Text = "" Then
            MsgBox("Chosee Plan Finish Date")
            Exit Sub
        ElseIf ACT_START_DATE.Text = "" Then
            MsgBox("Chosee Actual Start Date")
            Exit Sub
        ElseIf ACT_FINISH_DATE.Text = "" Then
            MsgBox("Chosee Actual Finish Date")
            Exit Sub
        End If


        ' Uses its own connection built from lokasi_data instead of the shared myConnection. Both
        ' Using blocks close it even when an error jumps to the handler.
        Using koneksi = New NpgsqlConnection(lokasi_data)
            koneksi.Open()

            Dim sql_save_task = "
            INSERT INTO wo1_dispatch (
                wo1,
                assign_person,
                plan_start_date,
                plan_start_time,
                plan_finish_date,
                plan_finish_time,
                act_start_date,
                act_start_time,
                act_finish_date,
                act_finish_time
            ) VALUES (
                @wo1,
                @assign_person,
                @plan_start_date,
                @plan_start_time,
                @plan_finish_date,
                @plan_finish_time,
                @act_start_date,
                @act_start_time,
                @act_finish_date,
                @act_finish_time
            )"

            Using perintah As New NpgsqlCommand(sql_save_task, koneksi)
                ' These parameter names omit the @ prefix. Npgsql still matches them to the
                ' @-named placeholders in the SQL.
                perintah.Parameters.AddWithValue("wo1", ID_TASK)
                perintah.Parameters.AddWithValue("assign_person", ASSIGN_PERSON.EditValue)
                perintah.Parameters.AddWithValue("plan_start_date", PLAN_START_DATE.EditValue)
                ' TimeOfDay keeps only the clock part, so a DateTime of any day at 08:30 is stored
                ' as 08:30:00 and its date portion is dropped.
                perintah.Parameters.AddWithValue("plan_start_time", Convert.ToDateTime(PLAN_START_TIME.EditValue).TimeOfDay)
                perintah.Parameters.AddWithValue("plan_finish_date", PLAN_FINISH_DATE.EditValue)
                perintah.Parameters.AddWithValue("plan_finish_time", Convert.ToDateTime(PLAN_FINISH_TIME.EditValue).TimeOfDay)
                perintah.Parameters.AddWithValue("act_start_date", ACT_START_DATE.EditValue)
                perintah.Parameters.AddWithValue("act_start_time", Convert.ToDateTime(ACT_START_TIME.EditValue).TimeOfDay)
                perintah.Parameters.AddWithValue("act_finish_date", ACT_FINISH_DATE.EditValue)
                perintah.Parameters.AddWithValue("act_finish_time", Convert.ToDateTime(ACT_FINISH_TIME.EditValue).TimeOfDay)

                perintah.ExecuteNonQuery()

                ' The inputs are cleared only after ExecuteNonQuery succeeds, so on failure the
                ' user's entries remain for another attempt.
                ASSIGN_PERSON.EditValue = Nothing
                PLAN_START_DATE.EditValue = Nothing
                PLAN_FINISH_DATE.EditValue = Nothing
                ACT_START_DATE.EditValue = Nothing
                ACT_FINISH_DATE.EditValue = Nothing
                ' Time editors are reset to midnight rather than left empty.
                PLAN_START_TIME.EditValue = "00:00:00"
                PLAN_FINISH_TIME.EditValue = "00:00:00"
                ACT_START_TIME.EditValue = "00:00:00"
                ACT_FINISH_TIME.EditValue = "00:00:00"

                tampil_task10()

            End Using
        End Using

        Exit Sub

jump:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the equipment delete, but for the row focused in DDispatchView.
    ''' It then calls tampil_task10, the same routine the dispatch save path calls.
    ''' </summary>
    Private Sub tombol_hapus_dispatch_Click(sender As Object, e As EventArgs) Handles tombol_hapus_dispatch.Click
        On Error GoTo jump
        Dim jawaban As String
        jawaban = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If jawaban = vbYes Then
            BukaKoneksi()
            Dim hapus = "delete from wo1_dispatch where id = @id;"
            CMD = New NpgsqlCommand(hapus, myConnection)
            CMD.Parameters.AddWithValue("@id", DDispatchView.GetFocusedDataRow()("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            tampil_task10()
        End If
        Exit Sub

jump:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Deletes whatever the current tab shows. On tab 0 it deletes the whole work order header by
    ''' its kode, and on tab 1 it deletes the task identified by ID_TASK. Each branch asks for
    ''' confirmation first.
    ''' </summary>
    Private Sub tombol_hapus_rev_Click(sender As Object, e As EventArgs) Handles tombol_hapus_rev.Click
        If XTC.SelectedTabPageIndex = 0 Then
            Dim result As DialogResult = XtraMessageBox.Show("Are you sure you want to delete this record ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                Dim sql As String = "DELETE FROM wo WHERE kode = @kode"

                Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
                    conn.Open()

                    Using perintah As New NpgsqlCommand(sql, conn)
                        perintah.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
                        perintah.ExecuteNonQuery()
                    End Using
                End Using

                XtraMessageBox.Show("Record has been deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes once the header is removed. Exit Sub then ends the handler, so
                ' the tab 1 check below is never reached.
                Me.Close()
                Exit Sub
            End If
        End If

        If XTC.SelectedTabPageIndex = 1 Then
            Dim result As DialogResult = XtraMessageBox.Show("Are you sure you want to delete this record ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                Dim sql As String = "DELETE FROM wo1 WHERE id = @id"
                ' Opens a fresh connection from GlobalConfig.KoneksiString instead of using the
                ' shared one.
                Using conn As New NpgsqlConnection(GlobalConfig.KoneksiString)
                    conn.Open()
                    Using perintah As New NpgsqlCommand(sql, conn)
                        perintah.Parameters.AddWithValue("@id", ID_TASK)
                        perintah.ExecuteNonQuery()
                    End Using
                End Using
                ' After the task row is removed, aturD1 is called and the view returns to the
                ' first tab.
                aturD1()
                XTC.SelectedTabPageIndex = 0
                XtraMessageBox.Show("Record has been deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends a new task to the work order with the next three-digit sequence: max(seq) plus one,
    ''' or 001 when the work order has no tasks yet. The new task id is the work order number
    ''' followed by that sequence.
    ''' </summary>
    Private Sub tombol_add_task_Click(sender As Object, e As EventArgs) Handles tombol_add_task.Click
        BukaKoneksi()
        Dim urutan As String
        urutan = ""
        CMD = New NpgsqlCommand("select max(seq) as urut from wo1 
            where wo = @wo", myConnection)
        CMD.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
        ' max() without GROUP BY always returns exactly one row, so Read succeeds and a work order
        ' with no tasks shows up as DBNull rather than as an empty result.
        Dim dr = CMD.ExecuteReader(CommandBehavior.Default)
        If dr.Read Then
            If IsDBNull(dr!urut) = True Then
                urutan = "001"
            Else
                Dim angka As Double
                Dim urut As String
                ' Worked example: a max seq of 007 gives 7 + 1 = 8. Str returns " 8" with a
                ' leading sign space, Trim removes it, and Right of "0008" keeps "008". Values
                ' above 999 keep only their last three digits.
                angka = dr!urut + 1
                urut = Strings.Right("000" & Trim(Str(angka)), 3)
                urutan = urut
            End If
        End If
        dr.Close()
        ' The reader and connection are closed here, and BukaKoneksi is called again before the
        ' insert.
        myConnection.Close()

        ' SIMPAN TASK
        BukaKoneksi()
        Dim sql_save_task As String = "
            INSERT INTO wo1 (
                id, wo, seq
            ) VALUES (
                @id, @wo, @seq);"

        Using perintah As New NpgsqlCommand(sql_save_task, myConnection)
            ' Example: work order WO5 with sequence 008 gives the id WO5008.
            perintah.Parameters.AddWithValue("@id", WORK_ORDER_NO.Text & urutan)
            perintah.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
            perintah.Parameters.AddWithValue("@seq", urutan)
            perintah.ExecuteNonQuery()
            aturD1()
        End Using
    End Sub

    ''' <summary>
    ''' Replaces the work order header, then adds task, equipment, material, resource, job code and
    ''' reference code rows copied from the chosen standard job template. Nothing happens unless a
    ''' work request number is present and the user confirms.
    ''' </summary>
    Private Sub tombol_rebuild_Click(sender As Object, e As EventArgs) Handles tombol_rebuild.Click
        If STANDART_JOB.Text = "" Then
            XtraMessageBox.Show("Chosee Standart Job")
            Exit Sub
        End If
        If WORK_REQUEST_NO.Text <> "" Then
            Dim result As DialogResult = XtraMessageBox.Show("Are you sure you want to rebuild Standart Job ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                ' One command collects every parameter for the batch. kutip adds each value
                ' through ParameterTeks and returns the placeholder name to splice into the SQL,
                ' so the batch text holds only placeholders.
                Dim perintahRebuild As New NpgsqlCommand()
                Dim kutip = Function(nilai As Object) ParameterTeks(perintahRebuild, nilai)

                ' The header is deleted first so the insert that follows can reuse the same kode
                ' within the same batch.
                Dim sql = "DELETE FROM wo WHERE kode = " & kutip(WORK_ORDER_NO.Text) & ";"

                sql = sql & "
insert into wo (kode, keterangan, work_order_type, maintenance_type, work_group, 
assigned_to, 
                originator_priority, egi_component, egi_modifier, extend_desc, work_request_id, equipment_number, standart_job)
                select " & kutip(WORK_ORDER_NO.Text) & ", 
                    keterangan, 
                    work_order_type, 
                    maintenance_type, 
                    work_group, 
                    assigned_to, 
                    priority,
                    egi_component, 
                    egi_modifier, 
                    extend_desc, 
                    " & kutip(WORK_REQUEST_NO.Text) & ",
                    " & kutip(EQUIPMENT_NUMBER.Text) & ",
                    " & kutip(STANDART_JOB.EditValue) & "
                from standart_job 
                where kode = " & kutip(STANDART_JOB.EditValue) & ";"

                'sub task 1
                BukaKoneksi()
                Dim sj1 As New DataTable
                ' The template reads use separate adapter commands, each with its own @p0, so they
                ' are independent of the parameter numbering in perintahRebuild.
                Using dtadapter As New NpgsqlDataAdapter("select * from standart_job1 where standart_job = @p0", myConnection)
                    ParameterTeks(dtadapter.SelectCommand, STANDART_JOB.EditValue)
                    dtadapter.Fill(sj1)
                End Using
                For Each row As DataRow In sj1.Rows
                    ' Each template task becomes a wo1 row whose id is the work order number plus
                    ' the template seq, the same key scheme tombol_add_task uses.
                    sql = sql & "
insert into wo1 (id, wo, seq, keterangan, work_group, assign_to_individual, job_desc_code, 
                            completion_instruction, work_activity_class, safety_instruction, completion_text_code, job_instruction, 
                            estimated_duration_hour)
                        values(" & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq"))) & "," & kutip(WORK_ORDER_NO.Text) & "," & kutip(row("seq")) & "," & kutip(row("keterangan")) & "," & kutip(row("work_group")) & "," & kutip(row("assign_to_individual")) & "," & kutip(row("job_desc_code")) & "," & kutip(row("completion_instruction")) & "," & kutip(row("work_activity_class")) & "," & kutip(row("safety_instruction")) & "," & kutip(row("completion_text_code")) & "," & kutip(row("job_instruction")) & "," & kutip(row("estimated_duration_hour")) & ");"

                    'EQ
                    Dim sj1eq As New DataTable
                    Using dtadapter1 As New NpgsqlDataAdapter("select * from standart_job1_eq where standart_job1 = @p0", myConnection)
                        ParameterTeks(dtadapter1.SelectCommand, row("id"))
                        dtadapter1.Fill(sj1eq)
                    End Using
                    ' Counters start at -1 and are incremented before use, so the first child gets
                    ' the suffix 000. Example: for work order WO5 and task seq 001, the third
                    ' equipment line gets id WO5001002 and is linked to wo1 WO5001.
                    Dim nomorEQ = -1
                    For Each rowEQ As DataRow In sj1eq.Rows
                        nomorEQ = nomorEQ + 1
                        Dim urutanEQ = Strings.Right("000" & nomorEQ.ToString(), 3)
                        sql = sql & "
insert into wo1_eq (id, wo1, eq_type, satuan, qty, rate)
                                values(" & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq")) & urutanEQ) & "," & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq"))) & "," & kutip(rowEQ("eq_type")) & "," & kutip(rowEQ("satuan")) & "," & kutip(rowEQ("qty")) & "," & kutip(rowEQ("rate")) & ");"
                    Next

                    'material
                    Dim sj1material As New DataTable
                    Using dtadapter2 As New NpgsqlDataAdapter("select * from standart_job1_material where standart_job1 = @p0", myConnection)
                        ParameterTeks(dtadapter2.SelectCommand, row("id"))
                        dtadapter2.Fill(sj1material)
                    End Using
                    ' The counter is reset for each child table, so for one task the equipment,
                    ' material and resource ids each restart at 000.
                    nomorEQ = -1
                    For Each rowMATERIAL As DataRow In sj1material.Rows
                        nomorEQ = nomorEQ + 1
                        Dim urutanEQ = Strings.Right("000" & nomorEQ.ToString(), 3)
                        sql = sql & "
insert into wo1_material (id, wo1, kode_barang, qty)
                                values(" & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq")) & urutanEQ) & "," & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq"))) & "," & kutip(rowMATERIAL("kode_barang")) & "," & kutip(rowMATERIAL("qty")) & ");"
                    Next

                    'RESOURCE
                    Dim sj1resource As New DataTable
                    Using dtadapter3 As New NpgsqlDataAdapter("select * from standart_job1_resource where standart_job1 = @p0", myConnection)
                        ParameterTeks(dtadapter3.SelectCommand, row("id"))
                        dtadapter3.Fill(sj1resource)
                    End Using
                    nomorEQ = -1
                    For Each rowRESOURCE As DataRow In sj1resource.Rows
                        nomorEQ = nomorEQ + 1
                        Dim urutanEQ = Strings.Right("000" & nomorEQ.ToString(), 3)
                        sql = sql & "
insert into wo1_resource (id, wo1, resource_class, resource_type, hours, rate)
                                values(" & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq")) & urutanEQ) & "," & kutip(WORK_ORDER_NO.Text & Convert.ToString(row("seq"))) & "," & kutip(rowRESOURCE("resource_class")) & "," & kutip(rowRESOURCE("resource_type")) & "," & kutip(rowRESOURCE("hours")) & "," & kutip(rowRESOURCE("rate")) & ");"
                    Next
                Next

                'JOB CODE 
                Dim jobcode As New DataTable
                Using dtadapterJOBCODE As New NpgsqlDataAdapter("select * from standart_job_job_code where standart_job = @p0", myConnection)
                    ParameterTeks(dtadapterJOBCODE.SelectCommand, STANDART_JOB.EditValue)
                    dtadapterJOBCODE.Fill(jobcode)
                End Using
                ' Each job code id is the work order number plus a three-digit index starting at
                ' 000, one per template row.
                Dim nomor = -1
                For Each rowjc As DataRow In jobcode.Rows
                    nomor = nomor + 1
                    Dim urutan = Strings.Right("000" & nomor.ToString(), 3)
                    sql = sql & "
insert into wo_job_code (id, wo, job_code, job_code1)
                            values(" & kutip(WORK_ORDER_NO.Text & urutan) & "," & kutip(WORK_ORDER_NO.Text) & "," & kutip(rowjc("job_code")) & "," & kutip(rowjc("job_code1")) & ");"
                Next

                'REFERENSI CODE
                sql = sql & "
insert into wo_reff_code (wo, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
                    select " & kutip(WORK_ORDER_NO.Text) & ", t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric 
                    from standart_job_reff_code where standart_job = " & kutip(STANDART_JOB.EditValue) & ";"

                ' The whole accumulated batch runs in a single ExecuteNonQuery on the shared
                ' connection, with every value supplied through the parameters gathered in
                ' perintahRebuild.
                BukaKoneksi()
                CMD = perintahRebuild
                CMD.CommandText = sql
                CMD.Connection = myConnection
                CMD.ExecuteNonQuery()


                XtraMessageBox.Show("Rebuild standard job succeeded.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Afterwards the view returns to its first tab and calls tampil0 and aturD1, the
                ' same steps the refresh button takes.
                XTC1.SelectedTabPageIndex = 0
                tampil0()
                aturD1()
            End If
        End If
    End Sub

    Private Shared Function ParameterTeks(perintah As NpgsqlCommand, nilai As Object) As String
        Dim nama = "@p" & perintah.Parameters.Count.ToString()
        perintah.Parameters.Add(New NpgsqlParameter(nama, NpgsqlTypes.NpgsqlDbType.Unknown) With {.Value = If(IsDBNull(nilai), nilai, Convert.ToString(nilai))})
        Return nama
    End Function

    ''' <summary>
    ''' Resets both tab controls to their first page, then calls tampil0 and aturD1.
    ''' </summary>
    Private Sub tombol_refresh_Click(sender As Object, e As EventArgs) Handles tombol_refresh.Click
        XTC.SelectedTabPageIndex = 0
        XTC1.SelectedTabPageIndex = 0
        tampil0()
        aturD1()
    End Sub
End Class
