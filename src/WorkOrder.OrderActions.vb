' Handles the button actions of a work-order form: saving the active tab page, completing or
' reopening a work order, adding and deleting duration entries, and storing, opening and deleting
' attachments held as bytes in wo_file. The submit button routes on the outer tab XTC (0 for the
' work order, 1 for a task) and then on the inner tab XTC1 or XTC2 to one simpan_ routine; each
' task routine updates the wo1 row whose id is in WO_TASK_NO. Some methods run on the shared
' MyConnection after BukaKoneksi, and the deletes also reuse the shared CMD field, while others
' open and dispose their own connection from KoneksiString or lokasi_data. After a write the code
' calls tampil7, tampil11 or tampil12 to reload, and selectedFileId carries the chosen attachment
' between clicks. tampil_task0 and tampil_task1 fill the task editors from the wo1 row whose id is
' ID_TASK.
Imports System.IO
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Tile
Imports Npgsql
Imports NpgsqlTypes
Imports MyApp.Shared.GlobalConfig
Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Deklarasi"

#End Region

#Region "TOMBOL"

    ''' <summary>
    ''' Saves only when the inner tab index is one of those listed. Any other page, such as XTC1
    ''' index 2 or XTC2 index 5, makes the click do nothing. For example, XTC = 1 with XTC2 = 7 runs
    ''' simpan_task5, which writes the task notes.
    ''' </summary>
    Private Sub tombol_submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_submit.Click
        If XTC.SelectedTabPageIndex = 0 Then
            If XTC1.SelectedTabPageIndex = 0 Then simpan_wo1()
            If XTC1.SelectedTabPageIndex = 1 Then simpan_wo2()
            If XTC1.SelectedTabPageIndex = 3 Then simpan_wo3()
            If XTC1.SelectedTabPageIndex = 6 Then simpan_wo4()
            If XTC1.SelectedTabPageIndex = 8 Then simpan_wo5()
            If XTC1.SelectedTabPageIndex = 10 Then simpan_wo6()
        End If
        If XTC.SelectedTabPageIndex = 1 Then
            If XTC2.SelectedTabPageIndex = 0 Then simpan_task1()
            If XTC2.SelectedTabPageIndex = 1 Then simpan_task2()
            If XTC2.SelectedTabPageIndex = 2 Then simpan_task3()
            If XTC2.SelectedTabPageIndex = 3 Then simpan_task4()
            If XTC2.SelectedTabPageIndex = 7 Then simpan_task5()
            If XTC2.SelectedTabPageIndex = 9 Then simpan_task6()
        End If
    End Sub

    ''' <summary>
    ''' Acts on the button caption. "Complete" stamps the work order as completed and closed, and
    ''' "Uncomplete" clears those fields. Any other caption does nothing.
    ''' </summary>
    Private Sub tombol_complete_Click(sender As Object, e As EventArgs) Handles tombol_complete.Click


        If tombol_complete.Text = "Complete" Then
            ' With no completion code chosen, only the message is shown and the wo row is left
            ' unchanged.
            If COMPLETION_CODE.Text = "" Then
                MsgBox("Chosee Completion Code")

            Else
                ' Completion and closing are stamped together by one statement. The server's now()
                ' fills both date and time columns, and current_user fills the by-columns with the
                ' PostgreSQL session role, so neither comes from the client machine.
                Dim query As String = "UPDATE wo SET 
                completion_code = @completion_code,
                completed_date = now(),
                completed_time = now(),
                completed_by = current_user,
                close_date = now(),
                close_time = now(),
                close_by = current_user
            WHERE kode = @kode;"

                ' The command is built on the shared MyConnection, so BukaKoneksi has to run first
                ' to make that connection usable.
                BukaKoneksi()

                Using sqlCmd As New NpgsqlCommand(query, MyConnection)
                    sqlCmd.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
                    ' EditValue is sent rather than Text, so the lookup's stored code is saved
                    ' instead of its displayed caption.
                    sqlCmd.Parameters.AddWithValue("@completion_code", COMPLETION_CODE.EditValue)

                    ' If no wo row has this kode, the update affects zero rows and no error or
                    ' message follows.
                    sqlCmd.ExecuteNonQuery()
                    tampil7()
                End Using

            End If
        Else
            If tombol_complete.Text = "Uncomplete" Then

                ' Reverses completion by nulling exactly the eight columns that the Complete
                ' branch sets, so a reopened order carries no completed or close stamps.
                Dim query_uncomplete As String = "UPDATE wo SET 
                completion_code = null,
                completed_date = null,
                completed_time = null,
                completed_by = null,
                close_date = null,
                close_time = null,
                close_by = null
            WHERE kode = @kode;"

                BukaKoneksi()

                Using sqlCmd As New NpgsqlCommand(query_uncomplete, MyConnection)
                    sqlCmd.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)

                    sqlCmd.ExecuteNonQuery()
                    tampil7()

                End Using
            End If

        End If

    End Sub

    ''' <summary>
    ''' The code and both dates are checked in that order, and the first empty one stops the save
    ''' with a message. The two time editors are not checked. If one is Nothing, Convert.ToDateTime
    ''' yields DateTime.MinValue, whose TimeOfDay is 00:00:00.
    ''' </summary>
    Private Sub tombol_save_durations_Click(sender As Object, e As EventArgs) Handles tombol_save_durations.Click
        If DURATION_CODE.Text = "" Then
            MsgBox("Chosee Duration Code")
            Exit Sub
        End If

        If START_DURATION_DATE.Text = "" Then
            MsgBox("Chosee Start Duration Date")
            Exit Sub
        End If

        If FINISH_DURATION_DATE.Text = "" Then
            MsgBox("Chosee Finish Duration Date")
            Exit Sub
        End If

        ' Opens its own connection from lokasi_data, not KoneksiString or the shared MyConnection,
        ' and disposes it when the Using block ends.
        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()

            Dim query As String = "
                INSERT INTO wo_duration (
                    wo, 
                    duration_code, 
                    start_date, 
                    start_time, 
                    finish_date, 
                    finish_time
                ) VALUES (
                    @wo, 
                    @duration_code, 
                    @start_date, 
                    @start_time, 
                    @finish_date, 
                    @finish_time
                )"
            Using sqlCmd As New NpgsqlCommand(query, conn)
                sqlCmd.Parameters.AddWithValue("wo", WORK_ORDER_NO.Text)
                sqlCmd.Parameters.AddWithValue("duration_code", DURATION_CODE.EditValue)
                sqlCmd.Parameters.AddWithValue("start_date", START_DURATION_DATE.EditValue)
                ' Only the time of day of the editor's value is kept, giving a TimeSpan for the
                ' time column. For example, an editor value of 14:30 on any date is sent as
                ' 14:30:00.
                sqlCmd.Parameters.AddWithValue("start_time", DirectCast(Convert.ToDateTime(START_DURATION_TIME.EditValue).TimeOfDay, TimeSpan))
                sqlCmd.Parameters.AddWithValue("finish_date", FINISH_DURATION_DATE.EditValue)
                sqlCmd.Parameters.AddWithValue("finish_time", DirectCast(Convert.ToDateTime(FINISH_DURATION_TIME.EditValue).TimeOfDay, TimeSpan))


                sqlCmd.ExecuteNonQuery()

                ' The inputs are cleared only after the insert succeeds. The time editors go back
                ' to the string "00:00:00" rather than Nothing.
                DURATION_CODE.EditValue = Nothing
                START_DURATION_DATE.EditValue = Nothing
                FINISH_DURATION_DATE.EditValue = Nothing
                START_DURATION_TIME.EditValue = "00:00:00"
                FINISH_DURATION_TIME.EditValue = "00:00:00"

                tampil7()

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Any runtime error jumps to jika_error, which shows Err.Description. That includes the case
    ''' where no duration row is focused and GetFocusedDataRow returns Nothing.
    ''' </summary>
    Private Sub tombol_hapus_dd_Click(sender As Object, e As EventArgs) Handles tombol_hapus_dd.Click
        On Error GoTo jika_error

        Dim tanya As String
        tanya = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If tanya = MsgBoxResult.Yes Then
            BukaKoneksi()
            Dim query As String = "delete from wo_duration where id = @id;"

            ' Reassigns the shared CMD field instead of using a local command, so whatever CMD
            ' held before is replaced.
            CMD = New NpgsqlCommand(query, myConnection)
            ' The id goes in as a string typed NpgsqlDbType.Unknown, so PostgreSQL resolves its
            ' type against the id column.
            CMD.Parameters.Add("@id", NpgsqlDbType.Unknown).Value = DDView.GetFocusedDataRow.Item("id").ToString
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            tampil7()
        End If
        Exit Sub
jika_error:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Stores one chosen document in wo_file under the current work order. It saves only the file
    ''' name, without the folder, as desc1, and tags the row with jenis "File".
    ''' </summary>
    Private Sub tombol_upload_dokumen_Click(sender As Object, e As EventArgs) Handles tombol_upload_dokumen.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Title = "Choose Document"
        openFileDialog.Filter = "Choose Document|*.pdf;*.doc;*.docx;*.txt;*.xls;*.xlsx;*.ppt;*.pptx|PDF|*.pdf|Microsoft Word|*.doc;*.docx|Microsoft Excel|*.xls;*.xlsx|Microsoft PowerPoint|*.ppt;*.pptx|Text File|*.txt"
        openFileDialog.Multiselect = False

        Dim query As String = "INSERT INTO wo_file (wo, desc1, jenis, file) 
                    VALUES (@wo, @desc1, @jenis, @file)"

        ' Pastikan dialog dibuka hanya sekali
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim filePath As String = openFileDialog.FileName
            Dim fileName As String = Path.GetFileName(filePath)
            ' The whole file is read into memory and sent as a single byte-array parameter, so
            ' memory use grows with the file size.
            Dim fileData As Byte() = File.ReadAllBytes(filePath)

            Using conn As New NpgsqlConnection(KoneksiString)
                conn.Open()

                ' Menggunakan query yang sudah didefinisikan
                Using sqlCmd As New NpgsqlCommand(query, conn)
                    ' Parameter untuk query
                    sqlCmd.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
                    sqlCmd.Parameters.AddWithValue("@desc1", fileName)
                    sqlCmd.Parameters.AddWithValue("@jenis", "File")
                    sqlCmd.Parameters.AddWithValue("@file", fileData)

                    ' Menjalankan query
                    sqlCmd.ExecuteNonQuery()
                End Using
            End Using

            ' Menampilkan pesan sukses
            XtraMessageBox.Show("Success")
            ' Reloading runs only on the OK path. Cancelling the dialog touches neither the
            ' database nor the list.
            tampil11()
        End If
    End Sub

    ''' <summary>
    ''' A file must already be chosen, meaning selectedFileId is non-empty. After a delete it is
    ''' reset to "", so a second click asks for a file again instead of deleting the same id.
    ''' </summary>
    Private Sub tombol_hapus_gc_Click(sender As Object, e As EventArgs) Handles tombol_hapus_gc.Click
        If selectedFileId = "" Then
            XtraMessageBox.Show("Chosee File")
        Else
            ' The error handler is switched on only inside this branch, and its label is in the
            ' same branch. Any failure in the delete or the reload shows Err.Description.
            On Error GoTo jika_error

            Dim tanya As String
            tanya = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
            If tanya = MsgBoxResult.Yes Then
                BukaKoneksi()
                Dim query As String = "delete from wo_file where id = @id;"

                CMD = New NpgsqlCommand(query, myConnection)
                CMD.Parameters.Add("@id", NpgsqlDbType.Unknown).Value = selectedFileId
                CMD.ExecuteNonQuery()
                MsgBox("Erase Data Successfully")
                tampil11()
                selectedFileId = ""
            End If
            Exit Sub
jika_error:
            MsgBox(Err.Description)
        End If
    End Sub
    ''' <summary>
    ''' Reads the stored name and bytes of the chosen attachment, writes them to a file in the
    ''' user's temp folder, and opens that file with the program Windows associates with its
    ''' extension.
    ''' </summary>
    Private Sub tombol_view_gc_Click(sender As Object, e As EventArgs) Handles tombol_view_gc.Click
        If selectedFileId = "" Then
            XtraMessageBox.Show("Chosee File")
        Else
            Dim fileId As String = selectedFileId

            Dim ConnectionString As String = KoneksiString
            Using conn As New NpgsqlConnection(connectionString)
                conn.Open()
                Dim query As String = "SELECT desc1 as nama_file, file as data_file FROM wo_file WHERE id = @id"
                Using sqlCmd As New NpgsqlCommand(query, conn)
                    sqlCmd.Parameters.AddWithValue("@id", fileId)
                    Using reader As NpgsqlDataReader = sqlCmd.ExecuteReader(CommandBehavior.Default)
                        ' If no wo_file row has this id, nothing is written or opened and no
                        ' message is shown.
                        If reader.Read() Then
                            Dim fileName As String = reader.GetString(0)
                            Dim fileData As Byte() = CType(reader("data_file"), Byte())
                            Dim tempFolder As String = Path.GetFullPath(Path.GetTempPath())
                            ' Path.GetFileName drops any folder part of the stored name. For
                            ' example, a stored "docs\report.pdf" becomes report.pdf in the temp
                            ' folder.
                            Dim tempFilePath As String = Path.GetFullPath(Path.Combine(tempFolder, Path.GetFileName(fileName)))
                            ' Writes only when the resolved file's folder equals the temp folder.
                            ' The separators are trimmed because GetDirectoryName returns the
                            ' folder without a trailing one. For example, a temp path of C:\Temp\
                            ' is compared as C:\Temp, and on a mismatch nothing happens.
                            If String.Equals(Path.GetDirectoryName(tempFilePath), tempFolder.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then
                                ' Overwrites any temp file of the same name, so two attachments
                                ' with the same stored name share one temp path.
                                File.WriteAllBytes(tempFilePath, fileData)

                                ' Membuka file dengan aplikasi default untuk jenis file tersebut
                                Dim psi As New ProcessStartInfo(tempFilePath) With {
                                    .UseShellExecute = True
                                }
                                ' UseShellExecute must be True to open a document, not an
                                ' executable, with its associated program. On .NET Core and later
                                ' it defaults to False.
                                Process.Start(psi)
                            End If
                        End If
                    End Using
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Stores one image under the current work order with jenis "Gambar". The typed description,
    ''' not the file name, becomes desc1, so a description is required before the dialog opens.
    ''' </summary>
    Private Sub tombol_upload_before_Click(sender As Object, e As EventArgs) Handles tombol_upload_before.Click
        If KETERANGAN_IMAGE.Text = "" Then
            XtraMessageBox.Show("Description Has Not Been Filled In Yet")
        Else
            Dim openFileDialog As New OpenFileDialog()
            openFileDialog.Title = "Choose Image"
            openFileDialog.Filter = "Choose Image|*.jpg;*.jpeg;*.png;*.gif;*.bmp"
            openFileDialog.Multiselect = False

            Dim query As String = "INSERT INTO wo_file (wo, desc1, jenis, file) 
                    VALUES (@wo, @desc1, @jenis, @file)"

            ' Pastikan dialog dibuka hanya sekali
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                Dim filePath As String = openFileDialog.FileName
                Dim fileData As Byte() = File.ReadAllBytes(filePath)

                Using conn As New NpgsqlConnection(KoneksiString)
                    conn.Open()

                    ' Menggunakan query yang sudah didefinisikan
                    Using sqlCmd As New NpgsqlCommand(query, conn)
                        ' Parameter untuk query
                        sqlCmd.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
                        sqlCmd.Parameters.AddWithValue("@desc1", KETERANGAN_IMAGE.Text)
                        sqlCmd.Parameters.AddWithValue("@jenis", "Gambar")
                        sqlCmd.Parameters.AddWithValue("@file", fileData)

                        ' Menjalankan query
                        sqlCmd.ExecuteNonQuery()
                    End Using
                End Using

                ' Menampilkan pesan sukses
                XtraMessageBox.Show("Success")
                ' The description is cleared after success, so each further image needs a new
                ' description.
                KETERANGAN_IMAGE.Text = ""
                tampil12()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the tile row's id for every context button, before the button name is checked and
    ''' outside the error handler. Only the button named tombol_hapus_before then deletes that
    ''' wo_file row.
    ''' </summary>
    Private Sub TileView1_ContextButtonClick(sender As Object, e As ContextItemClickEventArgs) Handles TileView1.ContextButtonClick
        Dim view As TileView = sender

        Dim index As Object = e.DataItem.RowHandle

        Dim id As String = view.GetRowCellValue(index, "id").ToString

        If e.Item.Name = "tombol_hapus_before" Then
            On Error GoTo jika_error

            Dim tanya As String
            tanya = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
            If tanya = MsgBoxResult.Yes Then
                BukaKoneksi()
                Dim query As String = "delete from wo_file where id = @id;"

                CMD = New NpgsqlCommand(query, myConnection)
                CMD.Parameters.Add("@id", NpgsqlDbType.Unknown).Value = id
                CMD.ExecuteNonQuery()
                MsgBox("Erase Data Successfully")
                tampil12()
            End If
            Exit Sub
jika_error:
            MsgBox(Err.Description)
        End If
    End Sub


#End Region

#Region "SIMPAN"

    ''' <summary>
    ''' Saves the task's description and its three lookup codes to the wo1 row whose id is in
    ''' WO_TASK_NO. It is the only task save that calls aturD1 afterwards.
    ''' </summary>
    Private Sub simpan_task1()

        Dim query As String = "UPDATE wo1 SET 
            keterangan = @keterangan,
            work_group = @work_group,
            assign_to_individual = @assign_to_individual,
            job_desc_code = @job_desc_code
        WHERE id = @id;"

        BukaKoneksi()

        Using sqlCmd As New NpgsqlCommand(query, MyConnection)
            sqlCmd.Parameters.AddWithValue("@id", WO_TASK_NO.Text)
            sqlCmd.Parameters.AddWithValue("@keterangan", WO_TASK_DESC.Text)
            ' An empty lookup has EditValue Nothing, which is sent as DBNull, so clearing the
            ' lookup stores NULL in the column.
            sqlCmd.Parameters.AddWithValue("@work_group", If(WORK_GROUP_TASK.EditValue Is Nothing, DBNull.Value, WORK_GROUP_TASK.EditValue))
            sqlCmd.Parameters.AddWithValue("@assign_to_individual", If(ASIGN_TO_INDIVIDUAL.EditValue Is Nothing, DBNull.Value, ASIGN_TO_INDIVIDUAL.EditValue))
            sqlCmd.Parameters.AddWithValue("@job_desc_code", If(JOB_DESC_CODE.EditValue Is Nothing, DBNull.Value, JOB_DESC_CODE.EditValue))

            sqlCmd.ExecuteNonQuery()
            aturD1()
        End Using

    End Sub

    ''' <summary>
    ''' Text is used, so an empty editor stores an empty string rather than NULL.
    ''' </summary>
    Private Sub simpan_task2()

        Dim query As String = "UPDATE wo1 SET 
            job_instruction = @job_instruction
        WHERE id = @id;"

        BukaKoneksi()

        Using sqlCmd As New NpgsqlCommand(query, MyConnection)
            sqlCmd.Parameters.AddWithValue("@id", WO_TASK_NO.Text)
            sqlCmd.Parameters.AddWithValue("@job_instruction", JOB_INSTRUCTION.Text)

            sqlCmd.ExecuteNonQuery()
        End Using

    End Sub

    ''' <summary>
    ''' All four fields come from EditValue, and Nothing is turned into DBNull, so cleared editors
    ''' store NULL.
    ''' </summary>
    Private Sub simpan_task3()

        Dim query As String = "UPDATE wo1 SET 
            completion_instruction = @completion_instruction,
            work_activity_class = @work_activity_class,
            safety_instruction = @safety_instruction,
            completion_text_code = @completion_text_code
        WHERE id = @id;"

        BukaKoneksi()

        Using sqlCmd As New NpgsqlCommand(query, MyConnection)
            sqlCmd.Parameters.AddWithValue("@id", WO_TASK_NO.Text)
            sqlCmd.Parameters.AddWithValue("@completion_instruction", If(COMPLETION_INSTRUCTION.EditValue Is Nothing, DBNull.Value, COMPLETION_INSTRUCTION.EditValue))
            sqlCmd.Parameters.AddWithValue("@work_activity_class", If(WORK_ACTIVITY_CLASSIFICATION.EditValue Is Nothing, DBNull.Value, WORK_ACTIVITY_CLASSIFICATION.EditValue))
            sqlCmd.Parameters.AddWithValue("@safety_instruction", If(SAFETY_INSTRUCTION.EditValue Is Nothing, DBNull.Value, SAFETY_INSTRUCTION.EditValue))
            sqlCmd.Parameters.AddWithValue("@completion_text_code", If(COMPLETION_TEXT_CODE.EditValue Is Nothing, DBNull.Value, COMPLETION_TEXT_CODE.EditValue))

            sqlCmd.ExecuteNonQuery()
        End Using

    End Sub

    ''' <summary>
    ''' Converts the estimated hours to Decimal before saving. An empty value or one that cannot be
    ''' parsed saves 0, which overwrites any earlier estimate.
    ''' </summary>
    Private Sub simpan_task4()
        Dim decimalHour As Decimal = 0  ' Default value

        ' Checks for Nothing first, then for blank text, so ToString is never called on Nothing
        ' and whitespace-only input keeps the default 0.
        If ESTIMATED_DURATION_HOUR.EditValue IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(ESTIMATED_DURATION_HOUR.EditValue.ToString()) Then
            ' Konversi string ke Decimal
            Dim parsedValue As Decimal

            ' The text is read in the current culture, as the editor's n2 mask shows it, so "1,5"
            ' under a culture with a decimal comma is saved as 1.5.
            If Decimal.TryParse(ESTIMATED_DURATION_HOUR.EditValue.ToString(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, parsedValue) Then
                ' NumberStyles.Any also accepts group separators, a currency symbol and a sign.
                ' For example, "1.234,5" under a decimal-comma culture is read as 1234.5.
                decimalHour = parsedValue
            Else
                ' Tangani kasus jika parsing gagal (misalnya, nilai tidak valid)
                ' decimalHour tetap 0 jika parsing gagal
            End If
        End If


        Dim query As String = "UPDATE wo1 SET 
            estimated_duration_hour = @estimated_duration_hour
        WHERE id = @id;"

        BukaKoneksi()

        Using sqlCmd As New NpgsqlCommand(query, MyConnection)
            sqlCmd.Parameters.AddWithValue("@id", WO_TASK_NO.Text)
            ' The Decimal is passed directly, so the column receives a numeric value, not text.
            sqlCmd.Parameters.AddWithValue("@estimated_duration_hour", decimalHour)

            sqlCmd.ExecuteNonQuery()
        End Using

    End Sub

    ''' <summary>
    ''' Saves the task notes from Text, so an empty box stores an empty string.
    ''' </summary>
    Private Sub simpan_task5()

        Dim query As String = "UPDATE wo1 SET 
            task_notes = @task_notes
        WHERE id = @id;"

        BukaKoneksi()

        Using sqlCmd As New NpgsqlCommand(query, MyConnection)
            sqlCmd.Parameters.AddWithValue("@id", WO_TASK_NO.Text)
            sqlCmd.Parameters.AddWithValue("@task_notes", TASK_NOTES.Text)

            sqlCmd.ExecuteNonQuery()
        End Using

    End Sub

    ''' <summary>
    ''' Saves the completion comments from Text, so an empty box stores an empty string rather than
    ''' NULL.
    ''' </summary>
    Private Sub simpan_task6()

        Dim query As String = "UPDATE wo1 SET 
            completion_comments = @completion_comments
        WHERE id = @id;"

        BukaKoneksi()

        Using sqlCmd As New NpgsqlCommand(query, MyConnection)
            sqlCmd.Parameters.AddWithValue("@id", WO_TASK_NO.Text)
            sqlCmd.Parameters.AddWithValue("@completion_comments", COMPLETION_COMMENTS.Text)

            sqlCmd.ExecuteNonQuery()
        End Using

    End Sub

#End Region


    ''' <summary>
    ''' Loads the task whose id is ID_TASK into the task header editors and switches the form to the
    ''' task tab's first page. The LEFT JOINs keep the task row even when its work order or a lookup
    ''' code has no match, leaving those columns NULL.
    ''' </summary>
    Private Sub tampil_task0()
        Using conn As New NpgsqlConnection(KoneksiString)
            conn.Open()
            ' left(creation_time::text, 8) keeps hh:mm:ss, so '14:30:15.123' becomes '14:30:15'.
            ' The status is Close whenever completion_code is set, and Open otherwise.
            Dim query As String = "SELECT 
                    wo1.id,
                    wo.kode AS work_order_no,
                    wo.keterangan AS work_order_desc,
                    wo1.seq,
                    wo1.keterangan AS task_keterangan,
                    work_group.kode AS work_group_kode,
                    work_group.keterangan AS work_group_keterangan,
                    eq_custodian.kode AS assign_to_individual_kode,
                    eq_custodian.keterangan AS assign_to_individual_keterangan,
                    job_desc_code.kode AS job_desc_code_kode,
                    job_desc_code.keterangan AS job_desc_code_keterangan,

                    to_char(wo1.creation_date,'dd Mon yyyy') as creation_date,
                    left(wo1.creation_time:: text,8) as creation_time,
    
                    CASE WHEN wo1.completion_code is not null then 'Close'
                        else 'Open' end as status
                FROM wo1
	                LEFT JOIN wo ON wo1.wo = wo.kode
	                LEFT JOIN work_group ON wo1.work_group = work_group.kode
	                LEFT JOIN eq_custodian ON wo1.assign_to_individual = eq_custodian.kode
	                LEFT JOIN job_desc_code ON wo1.job_desc_code = job_desc_code.kode
                WHERE wo1.id = @id"
            Using sqlCmd As New NpgsqlCommand(query, conn)
                sqlCmd.Parameters.AddWithValue("@id", ID_TASK)
                Using reader As NpgsqlDataReader = sqlCmd.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        WORK_ORDER_TASK.Text = reader("work_order_no").ToString
                        WORK_ORDER_DESC_TASK.Text = reader("work_order_desc").ToString
                        WO_TASK_NO.Text = reader("id").ToString
                        WO_TASK_DESC.Text = reader("task_keterangan").ToString

                        ' Each lookup gets the code as EditValue and the joined description as
                        ' NullText. A NULL code or description becomes Nothing in both places.
                        WORK_GROUP_TASK.EditValue = If(IsDBNull(reader("work_group_kode")), Nothing, reader("work_group_kode"))
                        WORK_GROUP_TASK.Properties.NullText = If(IsDBNull(reader("work_group_keterangan")), Nothing, reader("work_group_keterangan").ToString)
                        ASIGN_TO_INDIVIDUAL.EditValue = If(IsDBNull(reader("assign_to_individual_kode")), Nothing, reader("assign_to_individual_kode"))
                        ASIGN_TO_INDIVIDUAL.Properties.NullText = If(IsDBNull(reader("assign_to_individual_keterangan")), Nothing, reader("assign_to_individual_keterangan").ToString)
                        JOB_DESC_CODE.EditValue = If(IsDBNull(reader("job_desc_code_kode")), Nothing, reader("job_desc_code_kode"))
                        JOB_DESC_CODE.Properties.NullText = If(IsDBNull(reader("job_desc_code_keterangan")), Nothing, reader("job_desc_code_keterangan").ToString)

                        ' The date and time are joined with three spaces into one text field for
                        ' display only.
                        CREATION_DATE_TASK.Text = reader("creation_date").ToString & "   " & reader("creation_time").ToString
                        STATUS_TASK.Text = reader("status").ToString

                        ' The tabs are switched only when a row was found. If ID_TASK matches no
                        ' task, the form stays on its current page with its old values.
                        XTC.SelectedTabPageIndex = 1
                        XTC2.SelectedTabPageIndex = 0

                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Loads only the job instruction of the task whose id is ID_TASK. A NULL column shows as an
    ''' empty box because DBNull.ToString returns "". If no row matches, the box keeps its previous
    ''' text.
    ''' </summary>
    Private Sub tampil_task1()
        Using conn As New NpgsqlConnection(KoneksiString)
            conn.Open()
            Dim query As String = "SELECT 
                    job_instruction
                FROM wo1
                WHERE wo1.id = @id"
            Using sqlCmd As New NpgsqlCommand(query, conn)
                sqlCmd.Parameters.AddWithValue("@id", ID_TASK)
                Using reader As NpgsqlDataReader = sqlCmd.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        JOB_INSTRUCTION.Text = reader("job_instruction").ToString
                    End If
                End Using
            End Using
        End Using
    End Sub

End Class
