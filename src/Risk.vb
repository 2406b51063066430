' A form for maintaining the kode/keterangan rows of whichever table is picked in TABLE_NAME, plus
' one description per table, stored in the column of that name on row id '1' of table a1. The Load
' handler builds a single shared connection, and every query reopens it through BukaKoneksi.
' Saving, editing, deleting and saving the description each first check s_ja for the current
' database user and this form's name; the user "postgres" skips that check. The caption of
' TOMBOL_SIMPAN_LIST acts as the mode: RE_Edit sets "Update" and stores kode_awal, and Kosong sets
' it back to "Save".
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql
Imports MyApp.Shared

Public Class Risk
    ''' <summary>
    ''' Created only in koneksi, which the Load handler calls, so every other method depends on Load
    ''' having run first.
    ''' </summary>
    Private myConnection As NpgsqlConnection
    Private CMD As NpgsqlCommand
    Private lokasi_data As String
    ''' <summary>
    ''' Set on Load to the assembly name, a dot and the form's Name, for example "X.Risk" for
    ''' assembly X. It is the kode2 value looked up in s_ja.
    ''' </summary>
    Dim frm As String = ""
    ''' <summary>
    ''' The code of the row chosen for editing. KODE is disabled in Update mode, and this value is
    ''' the key in the update's WHERE.
    ''' </summary>
    Dim kode_awal As String = ""
    ''' <summary>
    ''' Closes before opening, so any reader left open by an earlier query on this connection is
    ''' discarded and the next command can run.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub

    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Lets the form's KeyDown handler see F1, F3 and F5 even while an editor has focus.
        KeyPreview = True
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + "." + Name
        koneksi()
        Kosong()
    End Sub


    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' A RowHandle of 0 or more limits the menu to data rows, so Edit and Delete always have a
        ' focused data row.
        If (e.HitInfo.InRow = True And e.HitInfo.RowHandle >= 0) Then
            PU_Option.ShowPopup(Control.MousePosition)
        End If
    End Sub

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Shows the table's description from the a1 column named after the table, then fills the grid
    ''' with kode and keterangan sorted by kode. With no table chosen it does nothing. If a1 has no
    ''' row, DESCRIPTION keeps its previous text.
    ''' </summary>
    Private Sub aturD1()
        If TABLE_NAME.Text = "" Then Exit Sub
        'init tampilan awal
        BukaKoneksi()
        CMD = New NpgsqlCommand("select " & TABLE_NAME.Text & " as xx from a1", myConnection)
        Dim dr As NpgsqlDataReader
        dr = CMD.ExecuteReader(CommandBehavior.Default)
        If dr.Read Then
            DESCRIPTION.Text = dr!xx.ToString
        End If

        ' Reopening closes the reader from the description query before the adapter uses the same
        ' connection.
        BukaKoneksi()
        Dim da As New NpgsqlDataAdapter("select kode, keterangan from " + TABLE_NAME.Text + " order by kode asc", myConnection)
        Dim ds As New DataSet()
        da.Fill(ds, "jenis_kertas")
        D1.DataSource = ds.Tables("jenis_kertas")
        D1View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Returns the inputs to insert mode: an empty, enabled KODE and the "Save" caption.
    ''' </summary>
    Private Sub Kosong()
        KODE.Enabled = True
        KODE.Text = ""
        KETERANGAN.Text = ""
        TOMBOL_SIMPAN_LIST.Text = "Save"
        KODE.Select()
    End Sub

    Private Sub Simpan()
        ' Any runtime error in the steps below jumps to salah, which shows its description.
        On Error GoTo salah
        ' For any other user, a matching s_ja row whose simpan is true is required. A missing row
        ' also locks access.
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader
            dr = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else 'akses kunci
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If

        End If

        Dim perintah As String
        If TABLE_NAME.Text = "" Then
            MsgBox("CHOSE TABLE NAME")
            Exit Sub
        End If


        If KODE.Text = "" Then
            MsgBox("CODE NOT YET FILLED")
            Exit Sub
        End If
        If KETERANGAN.Text = "" Then
            MsgBox("DESCRIPTION LIST NOT YET FILLED")
            Exit Sub
        End If

        ' The insert has no column list, so the two values fill the table's first two columns in
        ' table order.
        If TOMBOL_SIMPAN_LIST.Text = "Save" Then
            BukaKoneksi()
            perintah = "insert into " & TABLE_NAME.Text & " 
                values (@kode, @keterangan);"
            CMD = New NpgsqlCommand(perintah, myConnection)
            CMD.Parameters.AddWithValue("@kode", KODE.Text)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD1()
            Kosong()
        End If

        ' The two branches are exclusive for one click. After an insert, Kosong leaves the caption
        ' as "Save", so this check fails.
        If TOMBOL_SIMPAN_LIST.Text = "Update" Then
            BukaKoneksi()
            ' Only keterangan changes. The row is found by kode_awal, the code as it was when
            ' editing started.
            perintah = "update " & TABLE_NAME.Text & " set keterangan = @keterangan where kode = @kode_awal;"
            CMD = New NpgsqlCommand(perintah, myConnection)
            CMD.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
            CMD.Parameters.AddWithValue("@kode_awal", kode_awal)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD1()
            Kosong()
        End If

        Exit Sub
salah:
        XtraMessageBox.Show(Err.Description)
    End Sub

    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Kosong()
    End Sub

    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles TOMBOL_SIMPAN_LIST.Click
        Simpan()
    End Sub

    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        ' Edit rights come from the edit column of the same s_ja row used for saving.
        If Not GlobalConfig.nama_user = "postgres" Then  'Master selalu bisa secara default
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader
            dr = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr!edit = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        Kosong()
        KODE.Enabled = False
        TOMBOL_SIMPAN_LIST.Text = "Update"

        ' Takes the row the grid has focused, which the popup guarantees is a data row when opened
        ' from the menu.
        kode_awal = D1View.GetFocusedDataRow()!kode.ToString
        KODE.Text = D1View.GetFocusedDataRow()!kode.ToString
        KETERANGAN.Text = D1View.GetFocusedDataRow()!keterangan.ToString
    End Sub


    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        Dim hasil As String
        If Not GlobalConfig.nama_user = "postgres" Then  'Master selalu bisa secara default
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader
            dr = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr!hapus = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' Set after the permission check, so only the confirmation and the delete itself branch to
        ' salah.
        On Error GoTo salah
        hasil = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If hasil = vbYes Then
            BukaKoneksi()
            Dim perintah As String = "delete from " & TABLE_NAME.Text & " 
                where kode = @kode;"
            CMD = New NpgsqlCommand(perintah, myConnection)
            ' The row to delete is the one focused in the grid, not the one whose code is typed in
            ' KODE.
            CMD.Parameters.AddWithValue("@kode", D1View.GetFocusedDataRow()!kode.ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD1()
            Kosong()
        End If
        Exit Sub
salah:
        MsgBox(Err.Description)
    End Sub


    ''' <summary>
    ''' F1 saves, F3 clears the inputs and F5 reloads the grid and description.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then Simpan()
        If e.KeyCode = Keys.F3 Then Kosong()
        If e.KeyCode = Keys.F5 Then aturD1()
    End Sub

    ''' <summary>
    ''' Requires the simpan right, like row saving. It writes DESCRIPTION into the a1 column named
    ''' after the chosen table.
    ''' </summary>
    Private Sub TOMBOL_SIMPAN_DESC_Click(sender As Object, e As EventArgs) Handles TOMBOL_SIMPAN_DESC.Click
        On Error GoTo salah
        Dim perintah As String
        If Not GlobalConfig.nama_user = "postgres" Then  'Master selalu bisa secara default
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader
            dr = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        'CHOSE TABLE NAME
        If TABLE_NAME.Text = "" Then
            MsgBox("CHOSE TABLE NAME")
            Exit Sub
        End If

        'DESCRIPTION SETTING
        If DESCRIPTION.Text = "" Then
            MsgBox("DESCRIPTION SETTING NOT YET FILLED")
            Exit Sub
        End If

        BukaKoneksi()
        ' Ensures row id '1' exists without disturbing an existing one, so the update that follows
        ' always has a row to change.
        perintah = "insert into a1 (id) values ('1') ON CONFLICT DO NOTHING;"

        ' Both statements are sent as one command. For table T, this sets a1.T to DESCRIPTION on
        ' row '1'.
        perintah = perintah & vbCrLf & "update a1 set " & TABLE_NAME.Text & " = @description
            where id = '1'"
        CMD = New NpgsqlCommand(perintah, myConnection)
        CMD.Parameters.AddWithValue("@description", DESCRIPTION.Text)
        CMD.ExecuteNonQuery()
        MsgBox("Success")
        Exit Sub
salah:
        XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Choosing another table reloads its description and rows at once.
    ''' </summary>
    Private Sub TABLE_NAME_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TABLE_NAME.SelectedIndexChanged
        aturD1()
    End Sub

End Class
