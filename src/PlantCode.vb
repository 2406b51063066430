' A Windows form for maintaining a two-level list of plant codes in PostgreSQL: the grid D1 lists
' rows of plant_code, and the grid D2 lists the plant_code1 rows of the plant picked with
' tombol_tambah. Every action first looks up the current database user's row for this form in s_ja
' and reads its view1, simpan, edit or hapus flag, unless the configured user name is "postgres".
' Each save handler inserts or updates depending on its button caption, "Save" or "Update". The
' edit handlers switch the caption to "Update" and store the original key in kode_awal or
' kode_awal1. All commands share one connection and the CMD field, and the connection is reopened
' before each use.
Imports Npgsql
Public Class PlantCode

    ''' <summary>
    ''' Created in koneksi during Load, so every handler assumes Load has already run.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Reused by every query, so each handler replaces it before setting parameters.
    ''' </summary>
    Dim CMD As NpgsqlCommand

    Dim lokasi_data As String
    ''' <summary>
    ''' Holds "AssemblyName.FormName", the key matched against s_ja.kode2 to find this form's
    ''' permission row.
    ''' </summary>
    Dim frm As String = ""

    ''' <summary>
    ''' Original codes of the rows being edited, kept so an update can change the code itself and
    ''' still find the row by its old value.
    ''' </summary>
    Dim kode_awal As String = "", kode_awal1 As String = ""

    ''' <summary>
    ''' Closes an open connection before reopening it, so each command starts on a freshly opened
    ''' connection and nothing from an earlier command, such as a permission reader, is still
    ''' running on it.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub

    ''' <summary>
    ''' Releases the shared connection when the form closes.
    ''' </summary>
    Private Sub user1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' frm must be set before aturD1, because aturD1's permission lookup uses it, and koneksi must
    ''' run first so that the connection exists.
    ''' </summary>
    Private Sub user1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        Call koneksi()
        Call aturD1()
    End Sub

    ''' <summary>
    ''' Only builds the connection object; it is opened later through BukaKoneksi.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Fills D1 with every plant_code row sorted by kode, but only when the user may view this
    ''' form.
    ''' </summary>
    Private Sub aturD1()
        ' The "postgres" login skips the s_ja lookup and always gets the data.
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            ' current_user is evaluated by PostgreSQL, so the match uses the database session's
            ' role, not the configured name.
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            ' No s_ja row for this user and form counts as no view permission, and the grid is
            ' left unchanged without a message.
            If d_akses.Read Then
                If d_akses("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Call BukaKoneksi()
        Dim da_jenis_kertas As New NpgsqlDataAdapter("select kode, keterangan from plant_code order by kode asc", myConnection)
        Dim ds_jenis_kertas As New DataSet
        da_jenis_kertas.Fill(ds_jenis_kertas, "jenis_kertas")
        D1.DataSource = ds_jenis_kertas.Tables("jenis_kertas")
        ' Sizes the columns to the freshly bound data.
        D1View.BestFitColumns()
    End Sub


    ''' <summary>
    ''' Same permission gate as aturD1, then loads only the plant_code1 rows whose plant_code equals
    ''' KODE1, the plant chosen through tombol_tambah.
    ''' </summary>
    Private Sub aturD2()
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Call BukaKoneksi()
        ' An empty KODE1 is still sent as the filter value, which loads only plant_code1 rows
        ' whose plant_code is an empty string.
        Dim da_jenis_kertas As New NpgsqlDataAdapter("select kode, keterangan from plant_code1 where plant_code = @plant_code order by kode asc", myConnection)
        da_jenis_kertas.SelectCommand.Parameters.AddWithValue("@plant_code", KODE1.Text)
        Dim ds_jenis_kertas As New DataSet
        da_jenis_kertas.Fill(ds_jenis_kertas, "jenis_kertas")
        D2.DataSource = ds_jenis_kertas.Tables("jenis_kertas")
        D2View.BestFitColumns()
    End Sub


    ''' <summary>
    ''' Clears the plant entry fields and sets the caption back to "Save", so the next save inserts
    ''' instead of updating.
    ''' </summary>
    Private Sub tombol_new_rev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_new_rev.Click
        KODE.Text = ""
        KETERANGAN.Text = ""

        tombol_simpan_rev.Text = "Save"
        KODE.Select()
    End Sub

    Private Sub tombol_new_rev1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_new_rev1.Click
        KODE3.Text = ""
        KETERANGAN1.Text = ""

        tombol_simpan_rev1.Text = "Save"
        KODE3.Select()
    End Sub

    ''' <summary>
    ''' Checks the simpan flag, then requires both fields to be filled and, depending on the
    ''' caption, inserts a new plant or updates the one loaded by the D1 edit handler.
    ''' </summary>
    Private Sub tombol_simpan_rev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_simpan_rev.Click
        ' Any runtime error after this point, including one raised by the database such as a
        ' constraint violation, jumps to salah and is shown as its description.
        On Error GoTo salah
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("simpan") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If KODE.Text = "" Then
            MsgBox("CODE NOT YET FILLED")
            Exit Sub
        End If
        If KETERANGAN.Text = "" Then
            MsgBox("PLANT DESCRIPTION NOT YET FILLED")
            Exit Sub
        End If

        ' In the Save branch the caption stays "Save", so the Update test below is false for the
        ' same click, and after an update the reset sets it back to "Save".
        If tombol_simpan_rev.Text = "Save" Then
            Call BukaKoneksi()
            ' The values are given without column names, so they depend on the table's column
            ' order being kode, then keterangan.
            Dim QUERY As String = "insert into plant_code values (@kode, @keterangan);"
            CMD = New NpgsqlCommand(QUERY, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            Call aturD1()
            ' Refreshes D1 and clears the fields, which also puts the form back into insert mode.
            Call tombol_new_rev_Click(tombol_new_rev, System.EventArgs.Empty)
        End If

        If tombol_simpan_rev.Text = "Update" Then
            Call BukaKoneksi()
            ' Matching on kode_awal, not on the new code, lets a user rename a plant: editing code
            ' A to B sets kode = B where kode = A.
            Dim QUERY As String = "update plant_code set kode = @kode,
                keterangan = @keterangan where kode = @kode_awal;"
            CMD = New NpgsqlCommand(QUERY, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
            CMD.Parameters.AddWithValue("@kode_awal", Me.kode_awal)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            Call aturD1()
            Call tombol_new_rev_Click(tombol_new_rev, System.EventArgs.Empty)
        End If
        Exit Sub
salah:
        DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Detail version of the save handler: a plant must be selected into KODE1 first, and the row
    ''' is written under that plant.
    ''' </summary>
    Private Sub tombol_simpan_rev1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_simpan_rev1.Click
        On Error GoTo salah
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("simpan") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If


        ' KODE1 is filled only by tombol_tambah, so this asks the user to choose a plant from D1
        ' before adding details.
        If KODE1.Text = "" Then
            MsgBox("CHOOSE PLANT DESCRIPTION")
            Exit Sub
        End If

        If KODE3.Text = "" Then
            MsgBox("CODE NOT YET FILLED")
            Exit Sub
        End If
        If KETERANGAN1.Text = "" Then
            MsgBox("PLANT DETAIL DESCRIPTION NOT YET FILLED")
            Exit Sub
        End If

        If tombol_simpan_rev1.Text = "Save" Then
            Call BukaKoneksi()
            ' Positional insert, relying on the plant_code1 column order being plant_code,
            ' keterangan, kode.
            Dim QUERY As String = "insert into plant_code1 values (@plant_code, @keterangan, @kode);"
            CMD = New NpgsqlCommand(QUERY, myConnection)
            CMD.Parameters.AddWithValue("@plant_code", KODE1.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN1.Text)
            CMD.Parameters.AddWithValue("@kode", KODE3.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            Call aturD2()
            Call tombol_new_rev1_Click(tombol_new_rev1, System.EventArgs.Empty)
        End If

        If tombol_simpan_rev1.Text = "Update" Then
            Call BukaKoneksi()
            ' The row is found by its old code together with the plant now in KODE1, so the row
            ' being edited must belong to the currently selected plant.
            Dim QUERY As String = "update plant_code1 set kode = @kode,
                keterangan = @keterangan where kode = @kode_awal and plant_code = @plant_code;"
            CMD = New NpgsqlCommand(QUERY, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE3.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN1.Text)
            CMD.Parameters.AddWithValue("@plant_code", KODE1.Text)
            CMD.Parameters.AddWithValue("@kode_awal", Me.kode_awal1)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            Call aturD2()
            Call tombol_new_rev1_Click(tombol_new_rev1, System.EventArgs.Empty)
        End If
        Exit Sub
salah:
        DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Checks the edit flag, then loads the focused D1 row into the entry fields and switches the
    ''' save button into update mode.
    ''' </summary>
    Private Sub tombol_edit_d1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_edit_d1r.Click
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("edit") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' Without a focused row there is nothing to edit, and the form stays as it was.
        If D1View.GetFocusedDataRow Is Nothing Then Exit Sub
        ' Clearing first through the "new" handler means the caption is set to "Update" only after
        ' that handler has set it to "Save".
        Call tombol_new_rev_Click(tombol_new_rev, System.EventArgs.Empty)
        tombol_simpan_rev.Text = "Update"
        ' Taken from the grid, not from KODE, so it keeps the row's key even if the user changes
        ' KODE before saving.
        Me.kode_awal = D1View.GetFocusedDataRow.Item("kode").ToString
        KODE.Text = D1View.GetFocusedDataRow.Item("kode").ToString
        KETERANGAN.Text = D1View.GetFocusedDataRow.Item("keterangan").ToString
    End Sub

    ''' <summary>
    ''' Detail counterpart: loads the focused D2 row and records its code in kode_awal1 for the
    ''' update's where clause.
    ''' </summary>
    Private Sub tombol_edit_d2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_edit_d2.Click
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("edit") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If D2View.GetFocusedDataRow Is Nothing Then Exit Sub
        Call tombol_new_rev1_Click(tombol_new_rev1, System.EventArgs.Empty)
        tombol_simpan_rev1.Text = "Update"
        Me.kode_awal1 = D2View.GetFocusedDataRow.Item("kode").ToString
        KODE3.Text = D2View.GetFocusedDataRow.Item("kode").ToString
        KETERANGAN1.Text = D2View.GetFocusedDataRow.Item("keterangan").ToString
    End Sub

    ''' <summary>
    ''' Deletes the focused plant after a Yes/No confirmation, then reloads D1. The hapus permission
    ''' check runs before the error handler is set.
    ''' </summary>
    Private Sub tombol_hapus_d1_Click(ByVal sender As System.Object, ByVal e2 As System.EventArgs) Handles tombol_hapus_d1r.Click
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("hapus") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' Errors from this point on are shown in a message box, including the one raised when no
        ' D1 row is focused, because the Item access below then fails.
        On Error GoTo salah
        Dim tanya As String
        ' Only Yes continues; No leaves the data untouched.
        tanya = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        If tanya = vbYes Then
            Call BukaKoneksi()
            Dim Query As String
            Query = "delete from plant_codE where kode = @kode;"
            CMD = New NpgsqlCommand(Query, myConnection)
            ' Deletes by the focused row's kode, which is plant_code's only filter column here.
            CMD.Parameters.AddWithValue("@kode", D1View.GetFocusedDataRow.Item("kode").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            Call aturD1()
        End If
        Exit Sub
salah:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Deletes one detail row, identified by its code and by the plant currently in KODE1, then
    ''' reloads D2.
    ''' </summary>
    Private Sub tombol_hapus_d2_Click(ByVal sender As System.Object, ByVal e2 As System.EventArgs) Handles tombol_hapus_d2.Click
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            Dim d_akses As NpgsqlDataReader
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", Me.frm)
            d_akses = CMD.ExecuteReader(CommandBehavior.Default)
            If d_akses.Read Then
                If d_akses("hapus") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        On Error GoTo salah
        Dim tanya As String
        tanya = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        If tanya = vbYes Then
            Call BukaKoneksi()
            Dim Query As String
            ' Both keys are needed because the same detail code may exist under several plants.
            Query = "delete from plant_code1 where kode = @kode and plant_code = @plant_code;"
            CMD = New NpgsqlCommand(Query, myConnection)
            CMD.Parameters.AddWithValue("@kode", D2View.GetFocusedDataRow.Item("kode").ToString)
            CMD.Parameters.AddWithValue("@plant_code", KODE1.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            Call aturD2()
        End If
        Exit Sub
salah:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Picks the focused D1 plant as the parent for the detail section: its code goes into KODE1,
    ''' its description into KODE2, and D2 is reloaded for it.
    ''' </summary>
    Private Sub tombol_tambah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tombol_tambah.Click
        If D1View.GetFocusedDataRow Is Nothing Then Exit Sub
        KODE1.Text = D1View.GetFocusedDataRow.Item("kode").ToString
        KODE2.Text = D1View.GetFocusedDataRow.Item("keterangan").ToString
        Call aturD2()

    End Sub
End Class
