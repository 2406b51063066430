' Maintains code/description lists for equipment classes in PostgreSQL. The user picks an
' equipment class (EQ_CLASS1) and a list table (TABLE_NAME), and aturD1 loads that table's rows
' for the class into grid D1, plus the class's description setting from t1. Simpan inserts or
' updates a row depending on the save button's caption, RE_Hapus_Click deletes the focused row,
' and TOMBOL_SIMPAN_DESC_Click upserts the setting in t1. Every database action except the plain
' reload first checks a per-form permission row in s_ja, and all of them share the single
' myConnection created by koneksi.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Public Class EQSet1
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Dim frm As String = ""
    Dim kode_awal As String = ""
    ''' <summary>
    ''' Closes the connection if it is open and then reopens it, so every caller starts on a freshly
    ''' opened connection whatever state the previous step left it in.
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
    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview lets custRev_KeyDown see F1/F3/F5 before the focused control does. frm becomes
    ''' "&lt;assembly name&gt;.&lt;form name&gt;" and is the key matched against s_ja.kode2. koneksi
    ''' must run before anything calls BukaKoneksi, because it creates myConnection.
    ''' </summary>
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        KeyPreview = True
        frm = Reflection.Assembly.GetExecutingAssembly.GetName.Name + "." + Me.Name
        Call koneksi()
        Kosong()
    End Sub

    ''' <summary>
    ''' Shows the edit/delete menu only over a real data row (RowHandle &gt;= 0), so the menu
    ''' handlers always have a focused row to read.
    ''' </summary>
    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        If e.HitInfo.InRow = True And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' The data source is cleared first, so a user without view1 permission, or with no s_ja row,
    ''' gets an empty dropdown with no message. The check is skipped when the configured user name
    ''' is "postgres"; otherwise it needs an s_ja row for the database current_user and this form.
    ''' The lookup stores eq_class.kode as its value and shows keterangan.
    ''' </summary>
    Private Sub EQ_CLASS1_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EQ_CLASS1.QueryPopUp
        EQ_CLASS1.Properties.DataSource = Nothing
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim myReadera As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If myReadera.Read Then
                If myReadera.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            BukaKoneksi()
            Dim dsr As New NpgsqlDataAdapter("Select kode, keterangan from eq_class order by kode asc", myConnection)
            Dim dsr1 As New DataSet()
            dsr.Fill(dsr1, "sales")
            EQ_CLASS1.Properties.DataSource = dsr1.Tables("sales")
            EQ_CLASS1.Properties.DisplayMember = "keterangan"
            EQ_CLASS1.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing until both a class and a table are chosen. First it reads t1's column named by
    ''' the selected table for this class into DESCRIPTION. If t1 has no row for the class,
    ''' DESCRIPTION keeps its previous text. Then it loads kode/keterangan from the selected table,
    ''' filtered to the class, into the grid. Example: table "X" and class "A" run "select X as xx
    ''' from t1 where kode_eq_class = 'A'" and then "select kode, keterangan from X where
    ''' kode_eq_class = 'A'".
    ''' </summary>
    Private Sub aturD1()
        If EQ_CLASS1.Text = "" Then Exit Sub
        If TABLE_NAME.Text = "" Then Exit Sub
        BukaKoneksi()
        CMD = New NpgsqlCommand("select " & TABLE_NAME.Text & " as xx from t1 where kode_eq_class = @kelas", myConnection)
        CMD.Parameters.AddWithValue("@kelas", Convert.ToString(EQ_CLASS1.EditValue))
        Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If myReader.Read Then
            DESCRIPTION.Text = myReader.Item("xx").ToString
        End If
        BukaKoneksi()
        Dim dsr As New NpgsqlDataAdapter("select kode, keterangan from " & TABLE_NAME.Text & " 
            where kode_eq_class = @kelas order by kode asc", myConnection)
        dsr.SelectCommand.Parameters.AddWithValue("@kelas", Convert.ToString(EQ_CLASS1.EditValue))
        Dim dsr1 As New DataSet()
        dsr.Fill(dsr1, "jenis_kertas")
        D1.DataSource = dsr1.Tables("jenis_kertas")
        D1View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Resets the entry fields to insert mode. The button caption "Save" is the mode flag that
    ''' Simpan tests.
    ''' </summary>
    Private Sub Kosong()
        KODE.Enabled = True
        KODE.Text = ""
        KETERANGAN.Text = ""
        TOMBOL_SIMPAN_LIST.Text = "Save"
        KODE.Select()
    End Sub

    ''' <summary>
    ''' Needs simpan permission, then a chosen class, chosen table, code and description. The error
    ''' handler covers the permission query as well.
    ''' </summary>
    Private Sub Simpan()
        On Error GoTo kesalahan
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If myReader.Read Then
                If myReader.Item("simpan") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        If EQ_CLASS1.Text = "" Then
            MsgBox("CHOSE EQUIPMENT CLASS")
            Exit Sub
        End If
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
        ' The insert lists no columns, so the target table's columns must be ordered as class,
        ' code, description. Kosong sets the caption back to "Save", so the Update block below is
        ' skipped after an insert even though it is a separate If.
        If TOMBOL_SIMPAN_LIST.Text = "Save" Then
            BukaKoneksi()
            Dim sSQL As String
            sSQL = "insert into " & TABLE_NAME.Text & " 
                values (@kelas, @kode, @ket);"
            CMD = New NpgsqlCommand(sSQL, myConnection)
            CMD.Parameters.AddWithValue("@kelas", Convert.ToString(EQ_CLASS1.EditValue))
            CMD.Parameters.AddWithValue("@kode", KODE.Text)
            CMD.Parameters.AddWithValue("@ket", KETERANGAN.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD1()
            Kosong()
        End If
        ' Only keterangan changes. The row is located by kode_awal, the code captured when editing
        ' began, because KODE is disabled in this mode.
        If TOMBOL_SIMPAN_LIST.Text = "Update" Then
            BukaKoneksi()
            Dim sSQL As String
            sSQL = "update " & TABLE_NAME.Text & " set keterangan = @ket where kode = @kode_awal and kode_eq_class = @kelas;"
            CMD = New NpgsqlCommand(sSQL, myConnection)
            CMD.Parameters.AddWithValue("@kelas", Convert.ToString(EQ_CLASS1.EditValue))
            CMD.Parameters.AddWithValue("@ket", KETERANGAN.Text)
            CMD.Parameters.AddWithValue("@kode_awal", kode_awal)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            aturD1()
            Kosong()
        End If
        Exit Sub
kesalahan:
        DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
    End Sub

    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Kosong()
    End Sub

    ''' <summary>
    ''' The button and F1 both go through Simpan.
    ''' </summary>
    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles TOMBOL_SIMPAN_LIST.Click
        Simpan()
    End Sub

    ''' <summary>
    ''' Needs edit permission. Kosong runs first and the mode switch comes after it, so the reset
    ''' does not undo KODE being disabled or the "Update" caption.
    ''' </summary>
    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If myReader.Read Then
                If myReader.Item("edit") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        Kosong()
        KODE.Enabled = False
        TOMBOL_SIMPAN_LIST.Text = "Update"
        kode_awal = D1View.GetFocusedDataRow().Item("kode").ToString
        KODE.Text = D1View.GetFocusedDataRow().Item("kode").ToString
        KETERANGAN.Text = D1View.GetFocusedDataRow().Item("keterangan").ToString
    End Sub

    ''' <summary>
    ''' Needs hapus permission. The error handler starts only after the permission check, so errors
    ''' in that query are not caught here. Deletion asks for confirmation and then removes the
    ''' focused row's code under the current class.
    ''' </summary>
    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If myReader.Read Then
                If myReader.Item("hapus") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        On Error GoTo kesalahan
        Dim pesan As String
        pesan = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If pesan = vbYes Then
            BukaKoneksi()
            Dim sSQL As String
            sSQL = "delete from " & TABLE_NAME.Text & " 
                where kode = @kode and kode_eq_class = @kelas;"
            CMD = New NpgsqlCommand(sSQL, myConnection)
            CMD.Parameters.AddWithValue("@kelas", Convert.ToString(EQ_CLASS1.EditValue))
            CMD.Parameters.AddWithValue("@kode", D1View.GetFocusedDataRow().Item("kode").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD1()
            Kosong()
        End If
        Exit Sub
kesalahan:
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' F1 saves, F3 clears the entry fields, F5 reloads the grid. These work because Load sets
    ''' KeyPreview.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Simpan()
        End If
        If e.KeyCode = Keys.F3 Then
            Kosong()
        End If
        If e.KeyCode = Keys.F5 Then
            aturD1()
        End If
    End Sub

    ''' <summary>
    ''' Stores DESCRIPTION into t1's column named after the selected table for this class, and needs
    ''' simpan permission. The insert ensures a t1 row exists. If it already exists and a unique
    ''' constraint rejects the insert, ON CONFLICT DO NOTHING skips it, and the update that follows
    ''' in the same command still sets the column.
    ''' </summary>
    Private Sub TOMBOL_SIMPAN_DESC_Click(sender As Object, e As EventArgs) Handles TOMBOL_SIMPAN_DESC.Click
        On Error GoTo kesalahan
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If myReader.Read Then
                If myReader.Item("simpan") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        If EQ_CLASS1.Text = "" Then
            MsgBox("CHOSE EQUIPMENT CLASS")
            Exit Sub
        End If
        If TABLE_NAME.Text = "" Then
            MsgBox("CHOSE TABLE NAME")
            Exit Sub
        End If
        If DESCRIPTION.Text = "" Then
            MsgBox("DESCRIPTION SETTING NOT YET FILLED")
            Exit Sub
        End If
        BukaKoneksi()
        Dim sSQL As String
        sSQL = "insert into t1 (kode_eq_class) values (@kelas) ON CONFLICT DO NOTHING;"
        sSQL &= vbCrLf & "update t1 set " & TABLE_NAME.Text & " = @desc
            where kode_eq_class = @kelas"
        CMD = New NpgsqlCommand(sSQL, myConnection)
        CMD.Parameters.AddWithValue("@kelas", Convert.ToString(EQ_CLASS1.EditValue))
        CMD.Parameters.AddWithValue("@desc", DESCRIPTION.Text)
        CMD.ExecuteNonQuery()
        MsgBox("Success")
        Exit Sub
kesalahan:
        DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Changing either the class or the table reloads the grid and the description.
    ''' </summary>
    Private Sub EQ_CLASS1_EditValueChanged(sender As Object, e As EventArgs) Handles EQ_CLASS1.EditValueChanged
        aturD1()
    End Sub

    Private Sub TABLE_NAME_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TABLE_NAME.SelectedIndexChanged
        aturD1()
    End Sub
End Class
