' Holds the StandartJob form's handlers for tasks, lookups, costs and materials. Adding a task
' stores a standart_job1 row whose seq is one above the current maximum, padded to three digits.
' Each lookup editor reloads its code/description list when opened, once an s_ja permission row
' for the user and frm allows viewing. Switching tabs recomputes the task's labour, equipment and
' material totals or reloads a grid. The handlers share the CMD command, the connection named both
' myConnection and MyConnection (one member, since VB ignores case), ID_TASK for the focused task
' and STANDART_JOB_CODE for the job.
Imports DevExpress.XtraEditors
Imports MyApp.Shared
Imports Npgsql

Partial Public Class StandartJob
    Inherits XtraForm

    Private Sub tombol_add_task_Click(sender As Object, e As EventArgs) Handles tombol_add_task.Click
        ' An enabled job code field means the header has not been fixed yet, so no task may hang
        ' off it.
        If STANDART_JOB_CODE.Enabled = True Then
            XtraMessageBox.Show("Invalid Standart Job Code")
        Else
            ' The next sequence is the highest seq stored for this job plus one. Zero padding
            ' keeps three-digit codes in numeric order even when compared as text.
            BukaKoneksi()
            Dim urut As String = ""
            CMD = New NpgsqlCommand("select max(seq) as urut from standart_job1 
            where standart_job = @standart_job", myConnection)
            CMD.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
            Dim DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            ' An aggregate without GROUP BY always returns one row, so Read succeeds even for a
            ' job with no tasks. MAX is then NULL, which gives the first code "001".
            If DR_1.Read Then
                If IsDBNull(DR_1("urut")) Then
                    urut = "001"
                Else
                    ' DR_1("urut") is late-bound, so a stored "007" is converted to the number 7
                    ' and d becomes 8.
                    Dim d As Double = DR_1("urut") + 1
                    ' Str(8) yields " 8" with a leading space for the sign. Trim gives "8", "000"
                    ' & "8" gives "0008", and Strings.Right keeps the last three characters,
                    ' "008".
                    Dim urutan As String = Strings.Right("000" & Trim(Str(d)), 3)
                    urut = urutan
                End If
            End If

            ' The reader is closed before the connection is reused, because an open reader keeps
            ' the connection busy for any further command.
            DR_1.Close()
            myConnection.Close()
            BukaKoneksi()
            ' The task id is the job code followed by the sequence, so job "SJ01" with sequence
            ' "008" gets id "SJ01008". Two tasks of one job therefore differ only in their last
            ' three characters.
            Dim QUERY = "
            INSERT INTO standart_job1 (
                id, standart_job, seq
            ) VALUES (
                @id, @standart_job, @seq);"

            Using cmd = New NpgsqlCommand(QUERY, myConnection)
                cmd.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text & urut)
                cmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                cmd.Parameters.AddWithValue("@seq", urut)
                cmd.ExecuteNonQuery()
                ' aturD1 is called only after ExecuteNonQuery returns, so it runs after the new
                ' row exists.
                aturD1()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Opening the work group dropdown reloads its list from the database each time. The list is
    ''' cleared first, so any early exit leaves the editor empty rather than showing a stale list.
    ''' </summary>
    Private Sub WORK_GROUP_TASK_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WORK_GROUP_TASK.QueryPopUp
        WORK_GROUP_TASK.Properties.DataSource = Nothing
        ' Any login other than "postgres" must pass the form permission check. The check matches
        ' kode1 against the server-side current_user and kode2 against frm, and requires view1 to
        ' be true. With no matching row, or with view1 false, the handler leaves without loading.
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            ' CommandBehavior.CloseConnection closes the connection when the reader is disposed.
            ' Leaving the Using block through Exit Sub still disposes it.
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            ' Only kode and keterangan are read. The editor stores kode as its value and shows
            ' keterangan to the user.
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from work_group order by kode asc", MyConnection)
            Dim ds As New DataSet
            ' Fill leaves the connection in the state it found it, which is why the Finally block
            ' closes it whether loading worked or not.
            da2.Fill(ds, "sales")
            WORK_GROUP_TASK.Properties.DataSource = ds.Tables("sales")
            WORK_GROUP_TASK.Properties.DisplayMember = "keterangan"
            WORK_GROUP_TASK.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern as the work group dropdown, listing rows from
    ''' eq_custodian for the individual assignment editor.
    ''' </summary>
    Private Sub ASIGN_TO_INDIVIDUAL_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ASIGN_TO_INDIVIDUAL.QueryPopUp
        ASIGN_TO_INDIVIDUAL.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            ASIGN_TO_INDIVIDUAL.Properties.DataSource = ds.Tables("sales")
            ASIGN_TO_INDIVIDUAL.Properties.DisplayMember = "keterangan"
            ASIGN_TO_INDIVIDUAL.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern, filling the job description code editor from
    ''' job_desc_code.
    ''' </summary>
    Private Sub JOB_DESC_CODE_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles JOB_DESC_CODE.QueryPopUp
        JOB_DESC_CODE.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from job_desc_code order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            JOB_DESC_CODE.Properties.DataSource = ds.Tables("sales")
            JOB_DESC_CODE.Properties.DisplayMember = "keterangan"
            JOB_DESC_CODE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern, filling the completion instruction editor from
    ''' completion_instruction.
    ''' </summary>
    Private Sub COMPLETION_INSTRUCTION_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles COMPLETION_INSTRUCTION.QueryPopUp
        COMPLETION_INSTRUCTION.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from completion_instruction order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            COMPLETION_INSTRUCTION.Properties.DataSource = ds.Tables("sales")
            COMPLETION_INSTRUCTION.Properties.DisplayMember = "keterangan"
            COMPLETION_INSTRUCTION.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern, filling the work activity classification editor from
    ''' work_activity_class.
    ''' </summary>
    Private Sub WORK_ACTIVITY_CLASSIFICATION_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WORK_ACTIVITY_CLASSIFICATION.QueryPopUp
        WORK_ACTIVITY_CLASSIFICATION.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from work_activity_class order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            WORK_ACTIVITY_CLASSIFICATION.Properties.DataSource = ds.Tables("sales")
            WORK_ACTIVITY_CLASSIFICATION.Properties.DisplayMember = "keterangan"
            WORK_ACTIVITY_CLASSIFICATION.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern, filling the safety instruction editor from
    ''' safety_instruction.
    ''' </summary>
    Private Sub SAFETY_INSTRUCTION_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SAFETY_INSTRUCTION.QueryPopUp
        SAFETY_INSTRUCTION.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from safety_instruction order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            SAFETY_INSTRUCTION.Properties.DataSource = ds.Tables("sales")
            SAFETY_INSTRUCTION.Properties.DisplayMember = "keterangan"
            SAFETY_INSTRUCTION.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern, filling the completion text code editor from
    ''' completion_text_code.
    ''' </summary>
    Private Sub COMPLETION_TEXT_CODE_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles COMPLETION_TEXT_CODE.QueryPopUp
        COMPLETION_TEXT_CODE.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from completion_text_code order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            COMPLETION_TEXT_CODE.Properties.DataSource = ds.Tables("sales")
            COMPLETION_TEXT_CODE.Properties.DisplayMember = "keterangan"
            COMPLETION_TEXT_CODE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the material lines of the task held in ID_TASK into the material grid. Each line's
    ''' total is worked out in SQL as quantity times the item's hpp, which is also shown as the
    ''' price; qty 4 at hpp 2500 gives 10000.
    ''' </summary>
    Private Sub aturDMaterial()
        BukaKoneksi()
        ' master_barang is LEFT JOINed, so a line whose kode_barang has no item row still appears,
        ' with empty item fields, price and total.
        Dim da2 As NpgsqlDataAdapter = New NpgsqlDataAdapter("SELECT 
            sjm.id,
            sjm.kode_barang,
            mb.nama_barang,
            mb.part_number,
            mb.mnemonic,
            mb.keterangan,
            sjm.qty,
            mb.hpp as price,
            sjm.qty * mb.hpp as total
        FROM standart_job1_material sjm
	        LEFT JOIN standart_job1 sj ON sjm.standart_job1 = sj.id
	        LEFT JOIN master_barang mb ON sjm.kode_barang = mb.kode_barang
        where sjm.standart_job1 = @id", MyConnection)
        da2.SelectCommand.Parameters.AddWithValue("@id", ID_TASK)
        Dim ds1 As DataSet = New DataSet
        da2.Fill(ds1, "photo1")
        DMaterial.DataSource = ds1.Tables("photo1")
        ' Columns are resized after binding so their widths match the newly loaded data.
        DMaterialView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Each time a tab page is selected, its data is reloaded, so changes made in dialogs or other
    ''' tabs show up. Page 2 shows task totals, 3 materials, 4 resources and 5 equipment; other
    ''' pages load nothing.
    ''' </summary>
    Private Sub XTC2_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles XTC2.SelectedPageChanged
        If XTC2.SelectedTabPageIndex = 2 Then
            hitung()
        End If
        If XTC2.SelectedTabPageIndex = 3 Then
            aturDMaterial()
        End If
        If XTC2.SelectedTabPageIndex = 4 Then
            aturDResource()
        End If
        If XTC2.SelectedTabPageIndex = 5 Then
            aturDEquipment1()
        End If
    End Sub
    ''' <summary>
    ''' Fills the task-level totals for ID_TASK with three independent queries, each on its own
    ''' short-lived connection closed by its Using block.
    ''' </summary>
    Private Sub hitung()
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            ' Labour hours are summed, and labour cost is the sum of hours times rate per resource
            ' row. Rows (2 h, rate 50) and (3 h, rate 10) give 5 hours and a cost of 100 + 30 =
            ' 130.
            Dim query As String = "SELECT sum(standart_job1_resource.hours) as lab_hours,
	                sum(standart_job1_resource.hours * standart_job1_resource.rate) AS lab_cost
                FROM standart_job1_resource
                where standart_job1_resource.standart_job1 = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", ID_TASK)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    ' SUM over no rows returns one row holding NULL, and DBNull.ToString gives "".
                    ' A task with no resources therefore shows empty labels rather than zero.
                    If reader.Read() Then
                        LAB_HOURS.Text = reader("lab_hours").ToString()
                        LAB_COST.Text = reader("lab_cost").ToString()
                    End If
                End Using
            End Using
        End Using
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            ' Equipment cost is the sum of qty times rate over the task's equipment rows. qty 2 at
            ' rate 75 adds 150.
            Dim query As String = "SELECT sum(standart_job1_eq.qty * standart_job1_eq.rate) AS eq_cost
                FROM standart_job1_eq
                where standart_job1_eq.standart_job1 = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", ID_TASK)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        EQ_COST.Text = reader("eq_cost").ToString()
                    End If
                End Using
            End Using
        End Using
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            ' This total uses an inner JOIN to master_barang. Unlike the material grid, lines
            ' whose item code has no master row add nothing to the material cost.
            Dim query As String = "SELECT sum(sjm.qty * mb.hpp) as total
            FROM standart_job1_material sjm
	            JOIN master_barang mb ON sjm.kode_barang = mb.kode_barang
            where sjm.standart_job1 = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", ID_TASK)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        MATERIAL_COST.Text = reader("total").ToString()
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills the job-level totals for every task of the job in STANDART_JOB_CODE. It joins each
    ''' task to its resource, equipment and material rows, and sums estimated_duration_hour over the
    ''' tasks.
    ''' </summary>
    Private Sub hitung1()
        ' The labels start at "0". Each aggregate query still returns a row, so a job with no
        ' matching rows ends with "" from the NULL sum.
        LAB_HOURS1.Text = "0"
        LAB_COST1.Text = "0"
        EQ_COST1.Text = "0"
        MATERIAL_COST1.Text = "0"
        ESTIMATED_DURATION_HOUR1.Text = "0"
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            ' Labour is summed across all tasks of the job. Task A with 2 h at 50 and task B with
            ' 1 h at 20 give 3 hours and a cost of 120.
            Dim query As String = "SELECT sum(standart_job1_resource.hours) as lab_hours,
	                sum(standart_job1_resource.hours * standart_job1_resource.rate) AS lab_cost
                FROM standart_job1
                    JOIN standart_job1_resource ON standart_job1.id = standart_job1_resource.standart_job1
                where standart_job1.standart_job = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        LAB_HOURS1.Text = reader("lab_hours").ToString()
                        LAB_COST1.Text = reader("lab_cost").ToString()
                    End If
                End Using
            End Using
        End Using
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            Dim query As String = "SELECT sum(standart_job1_eq.qty * standart_job1_eq.rate) AS eq_cost
                FROM standart_job1
                    JOIN standart_job1_eq ON standart_job1.id = standart_job1_eq.standart_job1
                where standart_job1.standart_job = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        EQ_COST1.Text = reader("eq_cost").ToString()
                    End If
                End Using
            End Using
        End Using
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            ' Material cost at job level is qty times hpp over every task's lines. As in the task
            ' total, items missing from master_barang are dropped by the inner JOIN.
            Dim query As String = "SELECT sum(standart_job1_material.qty * master_barang.hpp) as total
            FROM standart_job1
                JOIN standart_job1_material ON standart_job1.id = standart_job1_material.standart_job1
	            JOIN master_barang ON standart_job1_material.kode_barang = master_barang.kode_barang
            where standart_job1.standart_job = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        MATERIAL_COST1.Text = reader("total").ToString()
                    End If
                End Using
            End Using
        End Using
        Using connection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            connection.Open()
            ' Duration is read from the task rows themselves, so each task counts once whatever
            ' resources it has.
            Dim query As String = "SELECT sum(estimated_duration_hour) as total
            FROM standart_job1
            where standart_job1.standart_job = @id"

            Using command As New NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("@id", STANDART_JOB_CODE.Text)
                Using reader As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                    If reader.Read() Then
                        ESTIMATED_DURATION_HOUR1.Text = reader("total").ToString()
                    End If
                End Using
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Prepares the material search dialog for the focused task before showing it. The task id and
    ''' empty input fields are set first, so the dialog does not show values left from its last use.
    ''' </summary>
    Private Sub tombol_add_material_Click(sender As Object, e As EventArgs) Handles tombol_add_material.Click
        SJCariMaterial.TASK_ID = ID_TASK
        SJCariMaterial.KODE_BARANG.Text = ""
        SJCariMaterial.NAMA_BARANG.Text = ""
        SJCariMaterial.PART_NUMBER.Text = ""
        SJCariMaterial.QTY.Text = "0"
        ' ShowDialog is modal, so the grid reload below runs only after the dialog closes, however
        ' it was closed.
        SJCariMaterial.ShowDialog()
        aturDMaterial()
    End Sub

    ''' <summary>
    ''' Deleting a material line requires the hapus right in the same s_ja permission row used by
    ''' the lookups. A missing row or a false flag shows "Access Locked" and stops before anything
    ''' is asked.
    ''' </summary>
    Private Sub TOMBOL_HAPUS_DMATERIAL_Click(sender As Object, e As EventArgs) Handles TOMBOL_HAPUS_DMATERIAL.Click
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("Select * from s_ja where kode1 = current_user And kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
            End Using
        End If

        ' From here any runtime error, such as having no focused grid row to read an id from,
        ' jumps to err1 and its description is shown. Errors in the permission check above are not
        ' covered by this handler.
        On Error GoTo err1
        Dim pesan As String
        pesan = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        ' The row is deleted only after the user answers Yes. The line is identified by its own id
        ' column from the focused grid row.
        If pesan = vbYes Then
            BukaKoneksi()
            Dim SQL1 As String
            SQL1 = "delete from standart_job1_material where id = @id;"
            CMD = New NpgsqlCommand(SQL1, myConnection)
            CMD.Parameters.AddWithValue("@id", DMaterialView.GetFocusedDataRow()("id").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            ' The grid is reloaded after the delete so the erased line disappears.
            aturDMaterial()
        End If
        Exit Sub
err1:
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Opens the APL dialog for the focused task. Lines it adds appear because the material grid is
    ''' reloaded once the modal dialog closes.
    ''' </summary>
    Private Sub tombol_add_apl_Click(sender As Object, e As EventArgs) Handles tombol_add_apl.Click
        SJCariAPL.TASK_ID = ID_TASK
        SJCariAPL.ShowDialog()
        aturDMaterial()
    End Sub
    ''' <summary>
    ''' Same permission gate and load pattern as the other dropdowns, filling the resource class
    ''' editor from resource_class.
    ''' </summary>
    Private Sub RESOURCE_CLASS_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RESOURCE_CLASS.QueryPopUp
        Me.RESOURCE_CLASS.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Using DR_1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If DR_1.Read Then
                If DR_1("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If
        Try
            BukaKoneksi()
            Dim da2 As New NpgsqlDataAdapter("Select kode, keterangan 
                from resource_class order by kode asc", MyConnection)
            Dim ds As New DataSet
            da2.Fill(ds, "sales")
            Me.RESOURCE_CLASS.Properties.DataSource = ds.Tables("sales")
            Me.RESOURCE_CLASS.Properties.DisplayMember = "keterangan"
            Me.RESOURCE_CLASS.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If MyConnection.State = ConnectionState.Open Then
                MyConnection.Close()
            End If
        End Try
    End Sub

End Class
