' Saves a standard job from the form's fields to PostgreSQL, either as a new record or as an
' update of an existing one, depending on whether the code field can still be edited. Both paths
' work on the shared myConnection inside one transaction. Each writes the header row in
' standart_job, then one standart_job_job_code row per control in PC1, then one
' standart_job_reff_code row per control in PC2. On success the transaction commits. On any error
' the handler hands the open transaction to batalSimpan, which rolls it back and disposes it, and
' then the error text is shown.
Imports DevExpress.XtraEditors
Imports Npgsql

Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub simpan1()
        ' Any runtime error in this method, including a failed cast or a database error, jumps to
        ' the handler at the end and shows only the error text. Database statements that already
        ' ran in the open transaction are rolled back by this handler.
        On Error GoTo jump
        ' Starts as Nothing so that an error raised before BeginTransaction, or after the commit
        ' has cleared it, reaches batalSimpan with no transaction to roll back.
        Dim trx As NpgsqlTransaction = Nothing
        ' Only an exactly empty string is rejected, so a code or description of only spaces passes
        ' both checks and is saved as typed.
        If STANDART_JOB_CODE.Text = "" Then
            XtraMessageBox.Show("Please Fill Standart Job Code")
            Exit Sub
        End If
        If KETERANGAN.Text = "" Then
            XtraMessageBox.Show("Please Fill Description")
            Exit Sub
        End If
        ' The code field being editable marks a record that has not been saved yet. A successful
        ' insert disables the field further down, so the next save on the same form takes the
        ' update branch.
        If STANDART_JOB_CODE.Enabled = True Then
            Dim insertQuery As String = "
            INSERT INTO standart_job (
                kode, keterangan, work_order_type, maintenance_type, work_group, assigned_to, 
                originator_id, priority, egi_component, egi_modifier, extend_desc, eq_district
            ) VALUES (
                @kode, @keterangan, @work_order_type, @maintenance_type, @work_group, @assigned_to, 
                @originator_id, @priority, @egi_component, @egi_modifier, @extend_desc, @eq_district);"

            ' Unlike the update branch, this branch does not call BukaKoneksi first, so it needs
            ' myConnection to be open already.
            trx = myConnection.BeginTransaction()
            Using insertCommand As New NpgsqlCommand(insertQuery, myConnection)
                insertCommand.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                insertCommand.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
                ' This lookup pattern sends NULL when EditValue is Nothing or renders as an empty
                ' string, and otherwise sends the EditValue object itself rather than its text.
                ' For example, an EditValue of "" is stored as NULL, and an EditValue of 5 is
                ' stored as 5.
                insertCommand.Parameters.AddWithValue("@work_order_type", If(String.IsNullOrEmpty(WORK_ORDER_TYPE.EditValue?.ToString()), DBNull.Value, WORK_ORDER_TYPE.EditValue))
                insertCommand.Parameters.AddWithValue("@maintenance_type", If(String.IsNullOrEmpty(MAINTENANCE_TYPE.EditValue?.ToString()), DBNull.Value, MAINTENANCE_TYPE.EditValue))
                insertCommand.Parameters.AddWithValue("@work_group", If(String.IsNullOrEmpty(WORK_GROUP.EditValue?.ToString()), DBNull.Value, WORK_GROUP.EditValue))
                insertCommand.Parameters.AddWithValue("@assigned_to", If(String.IsNullOrEmpty(ASSIGNED_TO.EditValue?.ToString()), DBNull.Value, ASSIGNED_TO.EditValue))
                insertCommand.Parameters.AddWithValue("@originator_id", If(String.IsNullOrEmpty(ORIGINATOR_ID.EditValue?.ToString()), DBNull.Value, ORIGINATOR_ID.EditValue))
                insertCommand.Parameters.AddWithValue("@priority", If(String.IsNullOrEmpty(ORIGINATOR_PRIORITY.EditValue?.ToString()), DBNull.Value, ORIGINATOR_PRIORITY.EditValue))
                insertCommand.Parameters.AddWithValue("@egi_component", If(String.IsNullOrEmpty(COMPONENT_CODE.EditValue?.ToString()), DBNull.Value, COMPONENT_CODE.EditValue))
                insertCommand.Parameters.AddWithValue("@egi_modifier", If(String.IsNullOrEmpty(MODIFIER_CODE.EditValue?.ToString()), DBNull.Value, MODIFIER_CODE.EditValue))
                ' The extended description is sent as plain Text, so an empty box is stored as an
                ' empty string, not NULL.
                insertCommand.Parameters.AddWithValue("@extend_desc", EXTENDED_DESC.Text)
                insertCommand.Parameters.AddWithValue("@eq_district", If(String.IsNullOrEmpty(STANDART_JOB_DISTRICT.EditValue?.ToString()), DBNull.Value, STANDART_JOB_DISTRICT.EditValue))
                insertCommand.ExecuteNonQuery()
            End Using

            Dim insertQuery_2 As String = "
            INSERT INTO standart_job_job_code (standart_job, id, job_code, job_code1)
            VALUES (@standart_job, @id, @job_code, @job_code1);"

            ' Row ids are the job code with a running count appended, in PC1.Controls order. For
            ' example, code "SJ01" with three controls yields "SJ011", "SJ012" and "SJ013".
            Dim penomoran As Integer = 0
            For Each PC1a As Control In PC1.Controls
                penomoran += 1
                Using insertCommand As New NpgsqlCommand(insertQuery_2, myConnection)
                    insertCommand.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                    insertCommand.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text & penomoran.ToString)
                    ' The control's Name is stored as the job code, so renaming a control in PC1
                    ' changes the value written here.
                    insertCommand.Parameters.AddWithValue("@job_code", PC1a.Name)
                    ' Every child of PC1 must be a SearchLookUpEdit. Any other control makes CType
                    ' throw, which jumps to the handler and rolls back the whole save, including
                    ' the header row.
                    Dim ctrl As SearchLookUpEdit = CType(PC1a, SearchLookUpEdit)
                    ' Only Nothing becomes NULL here. Unlike the header lookups, an empty-string
                    ' EditValue is stored as it is.
                    insertCommand.Parameters.AddWithValue("@job_code1", If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue))
                    insertCommand.ExecuteNonQuery()
                End Using
            Next

            Dim insertQuery_3 As String = "
            INSERT INTO standart_job_reff_code
            (standart_job, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
            VALUES (@standart_job, @t3, @t31, @isi_text, @isi_date, @isi_boolean, @isi_time, @isi_memo, @isi_numeric);"

            ' Each PC2 control produces one row. All value columns start as NULL and at most one
            ' of them is filled according to the control's type. A control matching none of the
            ' types stores only its name.
            For Each PC2a As Control In PC2.Controls()
                Using insertCommand As New NpgsqlCommand(insertQuery_3, myConnection)
                    insertCommand.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                    insertCommand.Parameters.AddWithValue("@t3", PC2a.Name)
                    insertCommand.Parameters.AddWithValue("@t31", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_text", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_date", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_boolean", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_time", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_memo", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_numeric", DBNull.Value)

                    ' TextEdit is tested last because most of the editors checked before it derive
                    ' from TextEdit in DevExpress, and an earlier TextEdit test would store them
                    ' as text.
                    If TypeOf PC2a Is SearchLookUpEdit Then
                        Dim ctrl As SearchLookUpEdit = CType(PC2a, SearchLookUpEdit)
                        insertCommand.Parameters("@t31").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is CheckEdit Then
                        Dim ctrl As CheckEdit = CType(PC2a, CheckEdit)
                        ' A check box always stores True or False, never NULL.
                        insertCommand.Parameters("@isi_boolean").Value = ctrl.Checked
                    ElseIf TypeOf PC2a Is SpinEdit Then
                        Dim ctrl As SpinEdit = CType(PC2a, SpinEdit)
                        insertCommand.Parameters("@isi_numeric").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is DateEdit Then
                        Dim ctrl As DateEdit = CType(PC2a, DateEdit)
                        insertCommand.Parameters("@isi_date").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is TimeEdit Then
                        Dim ctrl As TimeEdit = CType(PC2a, TimeEdit)
                        insertCommand.Parameters("@isi_time").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is MemoEdit Then
                        Dim ctrl As MemoEdit = CType(PC2a, MemoEdit)
                        ' Text that is empty or only whitespace becomes NULL. Any other text is
                        ' stored unchanged, including leading and trailing spaces.
                        insertCommand.Parameters("@isi_memo").Value = If(Not String.IsNullOrWhiteSpace(ctrl.Text), ctrl.Text, DBNull.Value)
                    ElseIf TypeOf PC2a Is TextEdit Then
                        Dim ctrl As TextEdit = CType(PC2a, TextEdit)
                        insertCommand.Parameters("@isi_text").Value = If(Not String.IsNullOrWhiteSpace(ctrl.Text), ctrl.Text, DBNull.Value)
                    End If

                    insertCommand.ExecuteNonQuery()
                End Using
            Next
            ' After the commit, trx is cleared so that an error in the form updates that follow
            ' reaches batalSimpan with Nothing and no rollback is tried on a finished transaction.
            trx.Commit()
            trx = Nothing
            ' Locking the code field is what switches later saves of this record to the update
            ' branch.
            STANDART_JOB_CODE.Enabled = False
            STATUS.Text = "INACTIVE"
            tombol_aktif.Text = "ACTIVE"
            aturD1()
        ElseIf STANDART_JOB_CODE.Enabled = False Then
            BukaKoneksi()
            trx = myConnection.BeginTransaction()
            ' One batch updates the header and then deletes every child row for the code, and the
            ' loops below insert them again from the current controls. If no header row has this
            ' code, the UPDATE changes nothing without raising an error, and the child rows are
            ' still inserted. The modified date, time and user come from the database session, not
            ' from the form.
            Dim updateQuery As String = "
            UPDATE standart_job SET
                keterangan = @keterangan,
                work_order_type = @work_order_type,
                maintenance_type = @maintenance_type,
                work_group = @work_group,
                assigned_to = @assigned_to,
                originator_id = @originator_id,
                priority = @priority,
                egi_component = @egi_component,
                egi_modifier = @egi_modifier,
                extend_desc = @extend_desc,
                modified_date = CURRENT_DATE,
                modified_time = CURRENT_TIME,
                modified_by = CURRENT_USER,
                eq_district = @eq_district
            WHERE kode = @kode;

            DELETE FROM standart_job_job_code WHERE standart_job = @kode;
            DELETE FROM standart_job_reff_code WHERE standart_job = @kode;"

            Using updateCommand As New NpgsqlCommand(updateQuery, myConnection)
                ' Parameters are matched by name, so their order differs from the insert branch
                ' without effect. The single @kode value serves the UPDATE and both DELETEs.
                updateCommand.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                updateCommand.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
                updateCommand.Parameters.AddWithValue("@work_order_type", If(String.IsNullOrEmpty(WORK_ORDER_TYPE.EditValue?.ToString()), DBNull.Value, WORK_ORDER_TYPE.EditValue))
                updateCommand.Parameters.AddWithValue("@maintenance_type", If(String.IsNullOrEmpty(MAINTENANCE_TYPE.EditValue?.ToString()), DBNull.Value, MAINTENANCE_TYPE.EditValue))
                updateCommand.Parameters.AddWithValue("@work_group", If(String.IsNullOrEmpty(WORK_GROUP.EditValue?.ToString()), DBNull.Value, WORK_GROUP.EditValue))
                updateCommand.Parameters.AddWithValue("@assigned_to", If(String.IsNullOrEmpty(ASSIGNED_TO.EditValue?.ToString()), DBNull.Value, ASSIGNED_TO.EditValue))
                updateCommand.Parameters.AddWithValue("@originator_id", If(String.IsNullOrEmpty(ORIGINATOR_ID.EditValue?.ToString()), DBNull.Value, ORIGINATOR_ID.EditValue))
                updateCommand.Parameters.AddWithValue("@priority", If(String.IsNullOrEmpty(ORIGINATOR_PRIORITY.EditValue?.ToString()), DBNull.Value, ORIGINATOR_PRIORITY.EditValue))
                updateCommand.Parameters.AddWithValue("@egi_component", If(String.IsNullOrEmpty(COMPONENT_CODE.EditValue?.ToString()), DBNull.Value, COMPONENT_CODE.EditValue))
                updateCommand.Parameters.AddWithValue("@egi_modifier", If(String.IsNullOrEmpty(MODIFIER_CODE.EditValue?.ToString()), DBNull.Value, MODIFIER_CODE.EditValue))
                updateCommand.Parameters.AddWithValue("@eq_district", If(String.IsNullOrEmpty(STANDART_JOB_DISTRICT.EditValue?.ToString()), DBNull.Value, STANDART_JOB_DISTRICT.EditValue))
                updateCommand.Parameters.AddWithValue("@extend_desc", EXTENDED_DESC.Text)
                updateCommand.ExecuteNonQuery()
            End Using

            Dim insertQuery_2 As String = "
            INSERT INTO standart_job_job_code (standart_job, id, job_code, job_code1)
            VALUES (@standart_job, @id, @job_code, @job_code1);"

            ' Because the DELETE above removed the old rows, numbering starts again at the code
            ' plus 1, just as it does for a new record.
            Dim penomoran As Integer = 0
            For Each PC1a As Control In PC1.Controls
                penomoran += 1
                Using insertCommand As New NpgsqlCommand(insertQuery_2, myConnection)
                    insertCommand.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                    insertCommand.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text & penomoran.ToString)
                    insertCommand.Parameters.AddWithValue("@job_code", PC1a.Name)
                    Dim ctrl As SearchLookUpEdit = CType(PC1a, SearchLookUpEdit)
                    insertCommand.Parameters.AddWithValue("@job_code1", If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue))
                    insertCommand.ExecuteNonQuery()
                End Using
            Next

            Dim insertQuery_3 As String = "
            INSERT INTO standart_job_reff_code
            (standart_job, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
            VALUES (@standart_job, @t3, @t31, @isi_text, @isi_date, @isi_boolean, @isi_time, @isi_memo, @isi_numeric);"

            ' This repeats the insert branch's type-to-column mapping. An edit to one copy needs
            ' the same edit in the other, or new and updated records will store values in
            ' different columns.
            For Each PC2a As Control In PC2.Controls()
                Using insertCommand As New NpgsqlCommand(insertQuery_3, myConnection)
                    insertCommand.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                    insertCommand.Parameters.AddWithValue("@t3", PC2a.Name)
                    insertCommand.Parameters.AddWithValue("@t31", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_text", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_date", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_boolean", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_time", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_memo", DBNull.Value)
                    insertCommand.Parameters.AddWithValue("@isi_numeric", DBNull.Value)

                    If TypeOf PC2a Is SearchLookUpEdit Then
                        Dim ctrl As SearchLookUpEdit = CType(PC2a, SearchLookUpEdit)
                        insertCommand.Parameters("@t31").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is CheckEdit Then
                        Dim ctrl As CheckEdit = CType(PC2a, CheckEdit)
                        insertCommand.Parameters("@isi_boolean").Value = ctrl.Checked
                    ElseIf TypeOf PC2a Is SpinEdit Then
                        Dim ctrl As SpinEdit = CType(PC2a, SpinEdit)
                        insertCommand.Parameters("@isi_numeric").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is DateEdit Then
                        Dim ctrl As DateEdit = CType(PC2a, DateEdit)
                        insertCommand.Parameters("@isi_date").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is TimeEdit Then
                        Dim ctrl As TimeEdit = CType(PC2a, TimeEdit)
                        insertCommand.Parameters("@isi_time").Value = If(ctrl.EditValue Is Nothing, DBNull.Value, ctrl.EditValue)
                    ElseIf TypeOf PC2a Is MemoEdit Then
                        Dim ctrl As MemoEdit = CType(PC2a, MemoEdit)
                        insertCommand.Parameters("@isi_memo").Value = If(Not String.IsNullOrWhiteSpace(ctrl.Text), ctrl.Text, DBNull.Value)
                    ElseIf TypeOf PC2a Is TextEdit Then
                        Dim ctrl As TextEdit = CType(PC2a, TextEdit)
                        insertCommand.Parameters("@isi_text").Value = If(Not String.IsNullOrWhiteSpace(ctrl.Text), ctrl.Text, DBNull.Value)
                    End If

                    insertCommand.ExecuteNonQuery()
                End Using
            Next
            ' Unlike the insert branch, a successful update leaves the code field, status and
            ' button text as they are.
            trx.Commit()
            trx = Nothing
        End If
        ' Leaving here keeps a successful save from falling through into the error handler.
        Exit Sub
jump:
        ' The message is read before batalSimpan runs, because an exception caught inside its Try
        ' block can replace the contents of Err.
        Dim pesan As String = Err.Description
        batalSimpan(trx)
        XtraMessageBox.Show(pesan)
    End Sub

    ''' <summary>
    ''' Nothing means no transaction is open, either because none was begun or because it was
    ''' already committed, so there is nothing to do. A failing rollback is swallowed so the caller
    ''' still shows the original error, and the transaction is disposed either way.
    ''' </summary>
    Private Sub batalSimpan(trx As NpgsqlTransaction)
        If trx Is Nothing Then Exit Sub
        Try
            trx.Rollback()
        Catch
        End Try
        trx.Dispose()
    End Sub
End Class
