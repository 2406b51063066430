' Maintains job codes in two levels: grid D1 lists the rows of job_code, and tombol_tambah copies
' the focused row into KODE1/KODE2 and loads its job_code1 detail rows into grid D2. Every load,
' save, edit and delete first looks up a permission row in s_ja for the database login and this
' form's qualified name, unless the application user is postgres. Each pane's save button also
' acts as a mode switch: the caption "Save" inserts, while "Update", set by the edit handlers,
' rewrites the row whose original key the edit stored. All commands share one connection, which
' Load must create before any other handler runs.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports MyApp.Shared

Public Class JobCode
    ''' <summary>
    ''' The one connection used by every query here. koneksi creates it, BukaKoneksi reopens it
    ''' before each command, and it is closed when the form closes.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Key for the s_ja permission lookup, matched against column kode2. Load sets it to the
    ''' assembly name, a dot and the form's Name; an assembly A and a form named JobCode give
    ''' "A.JobCode".
    ''' </summary>
    Dim frm As String = ""
    ''' <summary>
    ''' The original kode of the row being edited in the master and detail panes. The edit handlers
    ''' capture it, and the update uses it as its WHERE key.
    ''' </summary>
    Dim kode_awal As String = "", kode_awal1 As String = ""
    ''' <summary>
    ''' From Open or Closed, this always ends with a freshly opened connection. The permission
    ''' readers below are never closed, and Npgsql allows only one open reader per connection, so
    ''' closing here ends any leftover reader before the next command runs.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        ' koneksi must run before aturD1, because BukaKoneksi dereferences myConnection, which
        ' stays Nothing until koneksi creates it.
        Call koneksi()
        Call aturD1()
    End Sub
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    Private Sub aturD1()
        ' Permission gate. The application user postgres skips it; anyone else needs an s_ja row
        ' for the database login (current_user) and this form, with view1 true. A missing row or a
        ' false flag exits without a message and leaves the grid as it was.
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ' Reopening here ends the permission reader still open on the connection, which would
        ' otherwise block this fill.
        Call BukaKoneksi()
        Dim da As New NpgsqlDataAdapter("select kode, keterangan from job_code order by kode asc", myConnection)
        Dim ds As New DataSet
        ' The table name only has to match between Fill and the Tables lookup; aturD2 reuses the
        ' same name in its own DataSet.
        da.Fill(ds, "jenis_kertas")
        D1.DataSource = ds.Tables("jenis_kertas")
        D1View.BestFitColumns()

    End Sub
    Private Sub aturD2()
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Call BukaKoneksi()
        ' D2 shows only the detail rows whose parent is the code in KODE1, which tombol_tambah
        ' fills.
        Dim da As New NpgsqlDataAdapter("select kode, keterangan from job_code1 where job_code = @job_code order by kode asc", myConnection)
        da.SelectCommand.Parameters.AddWithValue("@job_code", KODE1.Text)
        Dim ds As New DataSet
        da.Fill(ds, "jenis_kertas")
        D2.DataSource = ds.Tables("jenis_kertas")
        D2View.BestFitColumns()

    End Sub
    ''' <summary>
    ''' Resets the master pane to insert mode. It clears both fields, re-enables the code box that
    ''' edit disables, and restores the caption that the save handler reads as its mode.
    ''' </summary>
    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        KODE.Enabled = True
        KODE.Text = ""
        KETERANGAN.Text = ""
        tombol_simpan_rev.Text = "Save"
        KODE.Select()
    End Sub

    ''' <summary>
    ''' The same reset for the detail pane; the chosen parent in KODE1/KODE2 is kept.
    ''' </summary>
    Private Sub tombol_new_rev1_Click(sender As Object, e As EventArgs) Handles tombol_new_rev1.Click
        KODE3.Enabled = True
        KODE3.Text = ""
        KETERANGAN1.Text = ""
        tombol_simpan_rev1.Text = "Save"
        KODE3.Select()
    End Sub

    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev.Click
        ' From here on, any runtime error, including one from the permission query or the insert
        ' or update, is shown as a message and ends the handler.
        On Error GoTo err
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            ' Saving needs the simpan flag. Unlike the view check, a denial here is reported to
            ' the user.
            If reader.Read Then
                If reader.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        If KODE.Text = "" Then
            MsgBox("CODE NOT YET FILLED")
            Exit Sub
        End If
        If KETERANGAN.Text = "" Then
            MsgBox("JOB DESCRIPTION NOT YET FILLED")
            Exit Sub
        End If
        ' These two caption checks are separate Ifs, not ElseIf. That works only because Save is
        ' tested first: the Update block resets the caption to "Save", so a Save test placed after
        ' it would insert as well.
        If tombol_simpan_rev.Text = "Save" Then
            Call BukaKoneksi()
            Dim str As String
            ' The VALUES list is positional, so it relies on job_code declaring its columns in the
            ' order kode, keterangan.
            str = "insert into job_code values (@kode, @keterangan);"
            CMD = New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            ' Reloads the grid, then resets the pane; the reset also returns the caption to
            ' "Save".
            aturD1()
            tombol_new_rev_Click(tombol_new_rev, System.EventArgs.Empty)
        End If
        If tombol_simpan_rev.Text = "Update" Then
            Call BukaKoneksi()
            Dim str As String
            ' KODE is disabled in update mode, so kode normally equals kode_awal; the WHERE clause
            ' still matches on the stored original key.
            str = "update job_code set kode = @kode,
                keterangan = @keterangan where kode = @kode_awal;"
            CMD = New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
            CMD.Parameters.AddWithValue("@kode_awal", kode_awal)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD1()
            tombol_new_rev_Click(tombol_new_rev, System.EventArgs.Empty)
        End If
        Exit Sub
err:
        XtraMessageBox.Show(Err.Description)
    End Sub
    Private Sub tombol_simpan_rev1_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev1.Click
        On Error GoTo err
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        ' A parent must be chosen first through tombol_tambah, because the new detail row is tied
        ' to KODE1.
        If KODE1.Text = "" Then
            MsgBox("CHOOSE JOB DESCRIPTION")
            Exit Sub
        End If
        If KODE3.Text = "" Then
            MsgBox("CODE NOT YET FILLED")
            Exit Sub
        End If
        If KETERANGAN1.Text = "" Then
            MsgBox("JOB DESCRIPTION DETAIL NOT YET FILLED")
            Exit Sub
        End If
        If tombol_simpan_rev1.Text = "Save" Then
            Call BukaKoneksi()
            Dim str As String
            ' The VALUES list is positional, so it relies on job_code1's column order being
            ' job_code, keterangan, kode.
            str = "insert into job_code1 values (@job_code, @keterangan, @kode);"
            CMD = New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@job_code", KODE1.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN1.Text)
            CMD.Parameters.AddWithValue("@kode", KODE3.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD2()
            tombol_new_rev1_Click(tombol_new_rev1, System.EventArgs.Empty)
        End If
        If tombol_simpan_rev1.Text = "Update" Then
            Call BukaKoneksi()
            Dim str As String
            ' The row is keyed by the pair of parent code and original detail code, so equal
            ' detail codes under other parents are left untouched.
            str = "update job_code1 set kode = @kode,
                keterangan = @keterangan where kode = @kode_awal and job_code = @job_code;"
            CMD = New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE3.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN1.Text)
            CMD.Parameters.AddWithValue("@job_code", KODE1.Text)
            CMD.Parameters.AddWithValue("@kode_awal", kode_awal1)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD2()
            tombol_new_rev1_Click(tombol_new_rev1, System.EventArgs.Empty)
        End If
        Exit Sub
err:
        XtraMessageBox.Show(Err.Description)
    End Sub
    ''' <summary>
    ''' Switching to edit mode needs the edit flag in s_ja.
    ''' </summary>
    Private Sub tombol_edit_d1_Click(sender As Object, e As EventArgs) Handles tombol_edit_d1r.Click
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("edit") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        ' The reset must come first: it sets the caption to "Save", and the next lines switch it
        ' to "Update". With no data row focused, such as on an empty grid, nothing changes.
        If D1View.GetFocusedDataRow() Is Nothing Then Exit Sub
        Call tombol_new_rev_Click(tombol_new_rev, System.EventArgs.Empty)
        KODE.Enabled = False
        tombol_simpan_rev.Text = "Update"
        ' Captured before the user can change anything; the update's WHERE clause depends on it.
        kode_awal = D1View.GetFocusedDataRow()("kode").ToString()
        KODE.Text = D1View.GetFocusedDataRow()("kode").ToString()
        KETERANGAN.Text = D1View.GetFocusedDataRow()("keterangan").ToString()
    End Sub

    Private Sub tombol_edit_d2_Click(sender As Object, e As EventArgs) Handles tombol_edit_d2.Click
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("edit") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If D2View.GetFocusedDataRow() Is Nothing Then Exit Sub
        Call tombol_new_rev1_Click(tombol_new_rev1, System.EventArgs.Empty)
        ' Locks the detail code while the caption is "Update"; tombol_new_rev1 re-enables it.
        KODE3.Enabled = False
        tombol_simpan_rev1.Text = "Update"
        kode_awal1 = D2View.GetFocusedDataRow()("kode").ToString()
        KODE3.Text = D2View.GetFocusedDataRow()("kode").ToString()
        KETERANGAN1.Text = D2View.GetFocusedDataRow()("keterangan").ToString()
    End Sub

    ''' <summary>
    ''' Deletion needs the hapus flag. The error handler is set only after this check, so a failing
    ''' permission query is not caught by it.
    ''' </summary>
    Private Sub tombol_hapus_d1_Click(sender As Object, e As EventArgs) Handles tombol_hapus_d1r.Click
        Dim dr As String
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        On Error GoTo err
        dr = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If dr = vbYes Then
            Call BukaKoneksi()
            Dim str As String
            str = "delete from job_code where kode = @kode;"
            CMD = New NpgsqlCommand(str, myConnection)
            ' With no focused row, GetFocusedDataRow returns Nothing and the indexer fails; the
            ' err handler reports the failure and nothing is deleted.
            CMD.Parameters.AddWithValue("@kode", D1View.GetFocusedDataRow()("kode").ToString())
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            ' Only the master grid is reloaded; D2 and KODE1 keep showing the previously chosen
            ' parent and its detail rows.
            aturD1()
        End If
        Exit Sub
err:
        MsgBox(Err.Description)
    End Sub

    Private Sub tombol_hapus_d2_Click(sender As Object, e As EventArgs) Handles tombol_hapus_d2.Click
        Dim dr As String
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim reader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        On Error GoTo err
        dr = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If dr = vbYes Then
            Call BukaKoneksi()
            Dim str As String
            ' The parent comes from KODE1, not from the D2 row, because D2's query selects only
            ' kode and keterangan.
            str = "delete from job_code1 where kode = @kode and job_code = @job_code;"
            CMD = New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", D2View.GetFocusedDataRow()("kode").ToString())
            CMD.Parameters.AddWithValue("@job_code", KODE1.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD2()
        End If
        Exit Sub
err:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Chooses the parent: copies the focused master row's code into KODE1 and its description into
    ''' KODE2, then loads its detail rows. KODE1 then keys every later detail insert, update and
    ''' delete.
    ''' </summary>
    Private Sub tombol_tambah_Click(sender As Object, e As EventArgs) Handles tombol_tambah.Click
        If D1View.GetFocusedDataRow() Is Nothing Then Exit Sub
        KODE1.Text = D1View.GetFocusedDataRow()("kode").ToString()
        KODE2.Text = D1View.GetFocusedDataRow()("keterangan").ToString()
        Call aturD2()
    End Sub
End Class
