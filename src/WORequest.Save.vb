' Loads the standard-job lookup when its popup opens, and saves a new work request together with
' its reference codes and pending files. Both the popup and the save first check a per-user row in
' s_ja for the current database user; this check is skipped when the configured user name is
' "postgres". Saving validates the required fields and calls autoID to put the next year-prefixed
' number into WORK_REQUEST_ID. That text is then the key for the main row, for one reference-code
' row per PC1 child control, and for the file-link update. The shared myConnection is opened with
' BukaKoneksi before each database step and closed after it.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports MyApp.Shared

Partial Public Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Refills the STANDART_JOB lookup every time its popup is about to open, so the list follows
    ''' the current standart_job table. The data source is cleared first, so a user denied by the
    ''' access check sees an empty list instead of rows from an earlier opening.
    ''' </summary>
    Private Sub STANDART_JOB_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles STANDART_JOB.QueryPopUp
        STANDART_JOB.Properties.DataSource = Nothing

        ' The access row is matched on PostgreSQL current_user and the form key frm, or an empty
        ' string when frm is Nothing. If there is no row, or the row's view1 is false, the handler
        ' ends with the reader and connection closed.
        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim VRD As NpgsqlDataReader

            VRD = CMD.ExecuteReader(CommandBehavior.Default)
            If VRD.Read Then
                If VRD.Item("view1") = False Then VRD.Close() : myConnection.Close() : Exit Sub
            Else
                VRD.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            ' The left join keeps jobs that have no district. PostgreSQL concat skips nulls, so
            ' for those jobs the district text becomes " - ".
            Dim adapter As New NpgsqlDataAdapter("Select standart_job.kode, standart_job.keterangan,
                eq_district.kode as kode_district,
                concat(eq_district.kode, ' - ', eq_district.keterangan) as district
            from standart_job 
                left join eq_district on standart_job.eq_district = eq_district.kode
            order by standart_job.kode asc", myConnection)

            Dim ds As New DataSet()
            ' "sales" is only the name under which the result table is stored in the DataSet and
            ' read back on the next line.
            adapter.Fill(ds, "sales")
            STANDART_JOB.Properties.DataSource = ds.Tables("sales")
            ' Users see keterangan, while EditValue holds kode, which simpan later writes into the
            ' standart_job column.
            STANDART_JOB.Properties.DisplayMember = "keterangan"
            STANDART_JOB.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' The connection is closed whether filling succeeded or failed; a failure is only
            ' reported in a message box.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev.Click
        simpan()
    End Sub

    ''' <summary>
    ''' Puts the next request number into WORK_REQUEST_ID: the four-digit current year followed by a
    ''' six-digit running number that restarts for each new year.
    ''' </summary>
    Private Sub autoID()
        Dim VRD As NpgsqlDataReader
        BukaKoneksi()

        Dim tahun_sekarang As String = Format(Now, "yyyy")

        ' right(..., 6) takes the running-number part of the largest ID that starts with the
        ' current year.
        Dim ini As String = "select right(max(work_request_id), 6) as urut from work_request 
            where left(work_request_id,4) = @tahun_sekarang"

        CMD = New NpgsqlCommand(ini, myConnection)
        CMD.Parameters.AddWithValue("@tahun_sekarang", tahun_sekarang)
        VRD = CMD.ExecuteReader(CommandBehavior.Default)

        If VRD.Read Then
            ' The aggregate always returns one row. Its value is null when the year has no
            ' requests yet, which gives suffix 000001.
            If IsDBNull(VRD.Item("urut")) Then
                WORK_REQUEST_ID.Text = tahun_sekarang & "000001"
            Else
                Dim akhir As Double
                ' Example: the largest ID ends in "000041". Adding 1 converts the text to 42, Str
                ' gives " 42", Trim drops the leading space, and padding with Right(..., 6) yields
                ' "000042". A count past 999999 would keep only its last six digits.
                akhir = VRD.Item("urut") + 1
                Dim isi As String = Microsoft.VisualBasic.Right("000000" & Trim(Str(akhir)), 6)
                WORK_REQUEST_ID.Text = tahun_sekarang & isi
            End If
        End If

        VRD.Close()
        myConnection.Close()
    End Sub
    ''' <summary>
    ''' Validates the form, checks save permission, then writes everything inside one transaction.
    ''' The form is cleared with kosong only after the commit succeeds.
    ''' </summary>
    Private Sub simpan()
        Try
            ' The checks run in this order and stop at the first empty field, so each attempt
            ' shows only one message.
            If DESC1.Text = "" Then XtraMessageBox.Show("Description Has Not Been Filled In Yet") : Exit Sub
            If CLASSIFICATION.Text = "" Then XtraMessageBox.Show("Choose Classification") : Exit Sub
            If EQUIPMENT_REFERENCE.Text = "" Then XtraMessageBox.Show("Choose Equipment Reference") : Exit Sub
            If REQUIRED_BY_DATE.Text = "" Then XtraMessageBox.Show("Required By Date Has Not Been Filled In Yet") : Exit Sub
            If REQUIRED_BY_TIME.Text = "" Then XtraMessageBox.Show("Required By Time Has Not Been Filled In Yet") : Exit Sub

            ' Same s_ja lookup as the popup, but gated by the simpan column. A missing row is also
            ' treated as locked.
            If GlobalConfig.nama_user <> "postgres" Then
                BukaKoneksi()
                Dim commandPR As New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                commandPR.Parameters.AddWithValue("@kode2", If(frm, ""))
                Dim readerPR As NpgsqlDataReader = commandPR.ExecuteReader(CommandBehavior.Default)
                If readerPR.Read() Then
                    If readerPR("simpan") = False Then
                        XtraMessageBox.Show("Akses Dikunci")
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Akses Dikunci")
                    Exit Sub
                End If
            End If

            ' The ID is computed before the transaction begins. WORK_REQUEST_ID.Text is then the
            ' key for every insert and for the file update below.
            autoID()

            BukaKoneksi()
            ' If any statement throws before Commit, the transaction is disposed uncommitted and
            ' its work is rolled back. The Catch shows the error, and kosong is skipped.
            Using myTransaction As NpgsqlTransaction = myConnection.BeginTransaction()

                Dim queryMain As String = "INSERT INTO work_request (
                work_request_id, desc1, desc2, desc3, employe, wr_class, eq_register, region, required_by_date, required_by_time,
                assiged_to, work_group, owner_id, standart_job, standart_job_district, request_type, priority,
                a11, a12, a13, a14, a15, a16, a17, a18, a19, a110) 
            VALUES (
                @work_request_id, @desc1, @desc2, @desc3, @employe, @wr_class, @eq_register, @region, @required_by_date, @required_by_time,
                @assiged_to, @work_group, @owner_id, @standart_job, @standart_job_district, @request_type, @priority,
                @a11, @a12, @a13, @a14, @a15, @a16, @a17, @a18, @a19, @a110)"

                Using cmdMain As New NpgsqlCommand(queryMain, myConnection)
                    cmdMain.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
                    cmdMain.Parameters.AddWithValue("@desc1", DESC1.Text)
                    cmdMain.Parameters.AddWithValue("@desc2", DESC2.Text)
                    cmdMain.Parameters.AddWithValue("@desc3", DESC3.Text)
                    ' For optional lookups, Nothing or empty text becomes SQL NULL. The four
                    ' required values are passed as they are, because validation has already
                    ' rejected empty text for them.
                    cmdMain.Parameters.AddWithValue("@employe", If(String.IsNullOrEmpty(EMPLOYE.EditValue?.ToString()), DBNull.Value, EMPLOYE.EditValue))
                    cmdMain.Parameters.AddWithValue("@wr_class", CLASSIFICATION.EditValue)
                    cmdMain.Parameters.AddWithValue("@eq_register", EQUIPMENT_REFERENCE.EditValue)
                    cmdMain.Parameters.AddWithValue("@region", If(String.IsNullOrEmpty(REGION.EditValue?.ToString()), DBNull.Value, REGION.EditValue))
                    cmdMain.Parameters.AddWithValue("@required_by_date", REQUIRED_BY_DATE.EditValue)
                    cmdMain.Parameters.AddWithValue("@required_by_time", REQUIRED_BY_TIME.EditValue)
                    cmdMain.Parameters.AddWithValue("@assiged_to", If(String.IsNullOrEmpty(ASSIGNED_TO.EditValue?.ToString()), DBNull.Value, ASSIGNED_TO.EditValue))
                    cmdMain.Parameters.AddWithValue("@work_group", If(String.IsNullOrEmpty(WORK_GROUP.EditValue?.ToString()), DBNull.Value, WORK_GROUP.EditValue))
                    cmdMain.Parameters.AddWithValue("@owner_id", If(String.IsNullOrEmpty(OWNER_ID.EditValue?.ToString()), DBNull.Value, OWNER_ID.EditValue))
                    cmdMain.Parameters.AddWithValue("@standart_job", If(String.IsNullOrEmpty(STANDART_JOB.EditValue?.ToString()), DBNull.Value, STANDART_JOB.EditValue))
                    cmdMain.Parameters.AddWithValue("@standart_job_district", If(String.IsNullOrEmpty(STANDART_JOB_DISTRICT.EditValue?.ToString()), DBNull.Value, STANDART_JOB_DISTRICT.EditValue))
                    cmdMain.Parameters.AddWithValue("@request_type", If(String.IsNullOrEmpty(REQUEST_TYPE.EditValue?.ToString()), DBNull.Value, REQUEST_TYPE.EditValue))
                    cmdMain.Parameters.AddWithValue("@priority", If(String.IsNullOrEmpty(PRIORITY1.EditValue?.ToString()), DBNull.Value, PRIORITY1.EditValue))

                    ' Columns a11 to a110 come from editors S1 to S10; for example "@a1" & 10
                    ' gives @a110. Controls.Find with True also searches nested containers. A
                    ' missing control, a non-BaseEdit control, or a blank or whitespace value all
                    ' give NULL, so all ten parameters always exist.
                    For i As Integer = 1 To 10
                        Dim paramName As String = "@a1" & i.ToString()
                        Dim controlName As String = "S" & i.ToString()
                        Dim ctrl = Controls.Find(controlName, True).FirstOrDefault()
                        If ctrl IsNot Nothing Then
                            Dim val As Object = Nothing
                            If TypeOf ctrl Is DevExpress.XtraEditors.BaseEdit Then
                                Dim editor = CType(ctrl, DevExpress.XtraEditors.BaseEdit)
                                val = editor.EditValue
                            End If
                            cmdMain.Parameters.AddWithValue(paramName, If(val Is Nothing OrElse val.ToString().Trim() = "", DBNull.Value, val))
                        Else
                            cmdMain.Parameters.AddWithValue(paramName, DBNull.Value)
                        End If

                    Next

                    cmdMain.ExecuteNonQuery()
                End Using

                Dim query As String = "INSERT INTO work_request_reff_code 
                (work_request_id, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
                VALUES (@work_request_id, @t3, @t31, @isi_text, @isi_date, @isi_boolean, @isi_time, @isi_memo, @isi_numeric)"

                ' Writes one row per direct child of PC1, keyed by the control's Name in t3.
                ' Controls of types not listed below still get a row, with every value column
                ' NULL.
                For Each ctrl As Control In PC1.Controls
                    Using cmd As New NpgsqlCommand(query, myConnection, myTransaction)
                        cmd.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
                        cmd.Parameters.AddWithValue("@t3", ctrl.Name)
                        ' Every value column starts as NULL, so only the column that matches the
                        ' editor type gets filled.
                        cmd.Parameters.AddWithValue("@t31", DBNull.Value)
                        cmd.Parameters.AddWithValue("@isi_text", DBNull.Value)
                        cmd.Parameters.AddWithValue("@isi_date", DBNull.Value)
                        cmd.Parameters.AddWithValue("@isi_boolean", DBNull.Value)
                        cmd.Parameters.AddWithValue("@isi_time", DBNull.Value)
                        cmd.Parameters.AddWithValue("@isi_memo", DBNull.Value)
                        cmd.Parameters.AddWithValue("@isi_numeric", DBNull.Value)

                        ' The order of these checks matters. SearchLookUpEdit, SpinEdit, DateEdit,
                        ' TimeEdit and MemoEdit derive from TextEdit, so the TextEdit test must
                        ' stay last or those editors would be stored as plain text. A
                        ' SearchLookUpEdit stores its key value in t31.
                        If TypeOf ctrl Is DevExpress.XtraEditors.SearchLookUpEdit Then
                            Dim combo = DirectCast(ctrl, DevExpress.XtraEditors.SearchLookUpEdit)
                            cmd.Parameters("@t31").Value = If(combo.EditValue Is Nothing, DBNull.Value, combo.EditValue)
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.CheckEdit Then
                            Dim chk = DirectCast(ctrl, DevExpress.XtraEditors.CheckEdit)
                            ' A CheckEdit always writes true or false, never NULL.
                            cmd.Parameters("@isi_boolean").Value = chk.Checked
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.SpinEdit Then
                            Dim spin = DirectCast(ctrl, DevExpress.XtraEditors.SpinEdit)
                            cmd.Parameters("@isi_numeric").Value = If(spin.EditValue Is Nothing, DBNull.Value, spin.EditValue)
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.DateEdit Then
                            Dim date1 = DirectCast(ctrl, DevExpress.XtraEditors.DateEdit)
                            cmd.Parameters("@isi_date").Value = If(date1.EditValue Is Nothing, DBNull.Value, date1.EditValue)
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.TimeEdit Then
                            Dim time1 = DirectCast(ctrl, DevExpress.XtraEditors.TimeEdit)
                            cmd.Parameters("@isi_time").Value = If(time1.EditValue Is Nothing, DBNull.Value, time1.EditValue)
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.MemoEdit Then
                            Dim memo = DirectCast(ctrl, DevExpress.XtraEditors.MemoEdit)
                            cmd.Parameters("@isi_memo").Value = If(Not String.IsNullOrWhiteSpace(memo.Text), CType(memo.Text, Object), DBNull.Value)
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.TextEdit Then
                            Dim text1 = DirectCast(ctrl, DevExpress.XtraEditors.TextEdit)
                            cmd.Parameters("@isi_text").Value = If(Not String.IsNullOrWhiteSpace(text1.Text), CType(text1.Text, Object), DBNull.Value)
                        End If

                        cmd.ExecuteNonQuery()
                    End Using
                Next

                ' Links files that the current database user attached earlier but that are not yet
                ' tied to a request (work_request_id is null) to the new ID. This runs in the same
                ' transaction, so the files stay unlinked if the save fails.
                Dim updateQuery As String = "update work_request_file set work_request_id = @work_request_id
                            where nama_user = current_user and work_request_id is null"
                Using updateCmd As New NpgsqlCommand(updateQuery, myConnection, myTransaction)
                    updateCmd.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
                    updateCmd.ExecuteNonQuery()
                End Using

                myTransaction.Commit()

                XtraMessageBox.Show("Success")
            End Using
            ' Reached only when every step above, including the commit, has succeeded.
            kosong()
        Catch ex As Exception
            XtraMessageBox.Show("Terjadi kesalahan: " & ex.Message)
        Finally
            ' Finally also runs after the early Exit Sub returns, which can happen before any
            ' connection exists, hence the check for Nothing. It also closes the connection left
            ' open when the permission check exits.
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

End Class
