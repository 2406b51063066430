' Maintains an item master table in PostgreSQL through a form with a grid, two lookup editors and
' entry fields. Load builds the form key, creates the shared connection, binds the grid to an
' instant-feedback source and fills the category and unit lookups. For every user except
' "postgres", each action first checks this form's row in s_ja for the current database user. The
' save button's caption acts as the mode flag: "Save" inserts a row and "Update" updates one.
' After every insert, update or delete, the entry fields are cleared and the grid source is
' refreshed.
Imports DevExpress.Data.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports MyApp.Shared
Imports Npgsql
Imports System.ComponentModel
Public Class ItemMaster
    ''' <summary>
    ''' Shared by every query method. It only exists after koneksi runs, which happens first in
    ''' Load.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' The connection string, kept so each grid query can open its own PgDb context with it.
    ''' </summary>
    Dim lokasi_data As String
    ''' <summary>
    ''' Closes and then reopens the connection, so each caller gets a freshly opened connection
    ''' whatever state the previous query left it in.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The grid source is disposed before the connection is closed.
        If ifs IsNot Nothing Then ifs.Dispose()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub
    ''' <summary>
    ''' Set to the assembly name plus the form name, for example "MyApp.ItemMaster". It is the kode2
    ''' value used in the s_ja permission lookups.
    ''' </summary>
    Dim frm As String = ""
    Dim mulai As String = "1"
    Dim ifs As LinqInstantFeedbackSource
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must be set before aturD1, which uses frm for its view permission check.
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        ' Creates myConnection. Every later call in this handler depends on it.
        koneksi()
        aturD1()
        panggilJenis()
        autoID()
        panggilsatuan()
        ' Marks the end of the initial loading.
        mulai = "2"
        ' With no saved layout, the restore calls fail and are skipped here.
        On Error Resume Next
        ' Grid and layout control keys must match the ones used by the save and reset buttons.
        D1View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        LC.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
    End Sub
    Private Sub tombol_save_layout_rev_Click(sender As Object, e As EventArgs) Handles Tombol_Save_Layout.Click
        D1View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        LC.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
        MsgBox("Layout has been saved successfully!", MsgBoxStyle.Information, "Success")
    End Sub
    Private Sub tombol_reset_layout_rev_Click(sender As Object, e As EventArgs) Handles Tombol_Reset_Layout.Click
        ' Ignores errors when a key was never saved.
        On Error Resume Next
        ' Removes the saved grid and layout subkeys under HKEY_CURRENT_USER. The form closes
        ' because the layout already applied in Load stays until the form is reopened.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
        MsgBox("Layout has been reset. Please close and reopen the form.", MsgBoxStyle.Information, "Information")
        Me.Close()
    End Sub

    Private Sub panggilsatuan()
        Call BukaKoneksi()
        Dim da As New NpgsqlDataAdapter("select * from satuan order by satuan asc", myConnection)
        Dim ds As New DataSet
        da.Fill(ds, "sales")

        ' Fills the unit lookup from every row of satuan. Display and value are the same column,
        ' so EditValue is the unit text itself.
        TSatuan.Properties.DataSource = ds.Tables("sales")

        TSatuan.Properties.DisplayMember = "satuan"
        TSatuan.Properties.ValueMember = "satuan"
    End Sub
    Private Sub panggilJenis()
        Call BukaKoneksi()
        Dim da As New NpgsqlDataAdapter("select * from master_barang_jenis order by jenis asc", myConnection)
        Dim ds As New DataSet
        da.Fill(ds, "sales")

        TJenis.Properties.DataSource = ds.Tables("sales")

        TJenis.Properties.DisplayMember = "jenis"
        ' Shows jenis but stores kode0. TJenis.EditValue is therefore the category code that
        ' TSIMPAN_Click writes to kode_jenis.
        TJenis.Properties.ValueMember = "kode0"
    End Sub
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    Private Sub aturD1()
        ' Users other than "postgres" need an s_ja row for current_user and this form with view1
        ' true. Without one, the method exits and the grid is not rebound.
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If DR.Read Then
                If DR!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ' The old source is kept so it can be disposed only after the grid points at the new one.
        Dim ifsLama As LinqInstantFeedbackSource = ifs
        ifs = New LinqInstantFeedbackSource With {
            .KeyExpression = "kode"
        }

        ' Each query request gets a new PgDb context. It is stored in Tag so DismissQueryable can
        ' dispose that same context when the request ends.
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         Dim db As New PgDb(lokasi_data)
                                         eargs.QueryableSource = db.Customers
                                         eargs.Tag = db
                                     End Sub

        AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                             Dim d As IDisposable = TryCast(eargs.Tag, IDisposable)
                                             If d IsNot Nothing Then d.Dispose()
                                         End Sub

        D1.DataSource = ifs
        If ifsLama IsNot Nothing Then ifsLama.Dispose()
        ' Runs on the columns before rows arrive. D1View_AsyncCompleted fits them again once the
        ' data is loaded.
        D1View.BestFitColumns()
    End Sub

    Private Sub TTAMBAH_Click(sender As Object, e As EventArgs) Handles TTAMBAH.Click
        Call kosong()
        Call autoID()
        ' Puts the form in insert mode after clearing it and proposing a new code.
        TSIMPAN.Text = "Save"
    End Sub
    Private Sub TSIMPAN_Click(sender As Object, e As EventArgs) Handles TSIMPAN.Click
        Call BukaKoneksi()

        ' Check user permission
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' From here on, any runtime error, such as non-numeric stock text, jumps to ada_error and
        ' shows its message.
        On Error GoTo ada_error

        ' Validation checks
        If NAMA_BARANG.Text = "" Then
            MsgBox("Item Master Not Yet Filled")
            Exit Sub
        ElseIf TJenis.Text = "" Then
            MsgBox("Item Category Not Yet Filled")
            Exit Sub
        ElseIf TYPE1.Text = "G - Goods" Then
            ' If type is Goods, UOM must be filled
            If TSatuan.Text = "" Then
                MsgBox("UOM Not Yet Filled")
                Exit Sub
            End If
        End If
        ' Checked after the chain above, so an empty type only reaches this point if the earlier
        ' checks pass.
        If TYPE1.Text = "" Then
            MsgBox("Type Not Yet Filled")
            Exit Sub
        End If

        ' Determine active status
        Dim status As Boolean = True
        ' Any index other than 1, including no selection, saves the item as active.
        If AKTIF_NON.SelectedIndex = 1 Then  ' 0=Active, 1=Inactive
            status = False
        End If

        ' --- INSERT ---
        If TSIMPAN.Text = "Save" Then

            Call BukaKoneksi()

            ' The code is recomputed just before the insert, so the saved value reflects the
            ' table's maximum at save time, not when the form was cleared.
            Call autoID()
            Dim sql As String = "INSERT INTO master_barang 
                (kode_barang, tipe, nama_barang, stok_min, stok_max, kode_jenis, satuan, aktif, part_number, mnemonic, keterangan)
                VALUES 
                (@kode_barang, @tipe, @nama_barang, @stok_min, @stok_max, @kode_jenis, @satuan, @aktif, @part_number, @mnemonic, @keterangan)"

            Using cmd As New NpgsqlCommand(sql, myConnection)
                ' Add parameters with proper data type handling
                cmd.Parameters.AddWithValue("@kode_barang", KODE_BARANG.Text.Trim())
                cmd.Parameters.AddWithValue("@nama_barang", NAMA_BARANG.Text)

                ' Handle stok_min - convert from string to integer
                If String.IsNullOrWhiteSpace(STOK_MIN.Text) Then
                    cmd.Parameters.AddWithValue("@stok_min", 0)
                Else
                    ' Thousands separators are stripped before conversion. For example, "1,250"
                    ' becomes 1250, and a blank field stores 0.
                    cmd.Parameters.AddWithValue("@stok_min", Convert.ToInt32(STOK_MIN.Text.Replace(",", "")))
                End If

                ' Handle stok_max - convert from string to integer
                If String.IsNullOrWhiteSpace(STOK_MAX.Text) Then
                    cmd.Parameters.AddWithValue("@stok_max", 0)
                Else
                    cmd.Parameters.AddWithValue("@stok_max", Convert.ToInt32(STOK_MAX.Text.Replace(",", "")))
                End If

                ' The category is stored as the lookup's value member (kode0), not the displayed
                ' text.
                cmd.Parameters.AddWithValue("@kode_jenis", TJenis.EditValue)
                cmd.Parameters.AddWithValue("@satuan", If(Not String.IsNullOrWhiteSpace(TSatuan.Text), TSatuan.Text, DBNull.Value))
                cmd.Parameters.AddWithValue("@tipe", TYPE1.Text)
                cmd.Parameters.AddWithValue("@aktif", status)
                cmd.Parameters.AddWithValue("@part_number", PART_NUMBER.Text)
                cmd.Parameters.AddWithValue("@mnemonic", MNEMONIC.Text)
                cmd.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)

                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Success")
            Call kosong()
            ' TSIMPAN stays "Save", so the next click inserts again.
            ifs.Refresh()
        End If

        ' --- UPDATE ---
        If TSIMPAN.Text = "Update" Then
            Call BukaKoneksi()

            ' UPDATE QUERY 
            Dim sql As String = "UPDATE master_barang SET 
                        nama_barang = @nama_barang,
                        stok_min = @stok_min,
                        stok_max = @stok_max,
                        kode_jenis = @kode_jenis,
                        satuan = @satuan,
                        aktif = @aktif,
                        part_number = @part_number,
                        mnemonic = @mnemonic,
                        keterangan = @keterangan,
                        tipe = @tipe
                     WHERE kode_barang = @kode_barang"

            Using cmd As New NpgsqlCommand(sql, myConnection)
                cmd.Parameters.AddWithValue("@kode_barang", KODE_BARANG.Text.Trim())
                cmd.Parameters.AddWithValue("@nama_barang", NAMA_BARANG.Text)

                ' Handle stok_min - convert from string to integer
                If String.IsNullOrWhiteSpace(STOK_MIN.Text) Then
                    cmd.Parameters.AddWithValue("@stok_min", 0)
                Else
                    cmd.Parameters.AddWithValue("@stok_min", Convert.ToInt32(STOK_MIN.Text.Replace(",", "")))
                End If

                ' Handle stok_max - convert from string to integer
                If String.IsNullOrWhiteSpace(STOK_MAX.Text) Then
                    cmd.Parameters.AddWithValue("@stok_max", 0)
                Else
                    cmd.Parameters.AddWithValue("@stok_max", Convert.ToInt32(STOK_MAX.Text.Replace(",", "")))
                End If

                cmd.Parameters.AddWithValue("@kode_jenis", TJenis.EditValue)
                cmd.Parameters.AddWithValue("@satuan", If(Not String.IsNullOrWhiteSpace(TSatuan.Text), TSatuan.Text, DBNull.Value))
                cmd.Parameters.AddWithValue("@tipe", TYPE1.Text)
                cmd.Parameters.AddWithValue("@aktif", status)
                cmd.Parameters.AddWithValue("@part_number", PART_NUMBER.Text)
                cmd.Parameters.AddWithValue("@mnemonic", MNEMONIC.Text)
                cmd.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)

                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Success")
            Call kosong()
            ifs.Refresh()
            ' Returns the form to insert mode after a successful update.
            TSIMPAN.Text = "Save"
        End If
        ' Keeps the success path from falling into the error handler.
        Exit Sub

ada_error:
        MsgBox(Err.Description)
    End Sub
    Private Sub autoID()
        Call BukaKoneksi()
        ' Takes the largest value of the last 12 characters of every code. String ordering matches
        ' numeric ordering only because all codes are zero-padded to the same width.
        CMD = New NpgsqlCommand("select max(right(kode_barang,12)) as urut from master_barang", myConnection)
        Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        Dim m As String
        If dr.Read Then
            ' An empty table gives NULL, so numbering starts at 1.
            If IsDBNull(dr!urut) Then
                Me.KODE_BARANG.Text = "000000000001" 'sebuah string 
            Else
                ' The text is converted implicitly to Double. For example, "000000000041" becomes
                ' 41, and adding 1 gives 42.
                Dim isi As Double = dr!urut + 1
                ' Str(42) gives " 42". Trim removes the leading space, and padding then cutting to
                ' 12 gives "000000000042".
                m = Microsoft.VisualBasic.Right("000000000000" & Trim(Str(isi)), 12)
                Me.KODE_BARANG.Text = m
            End If
        End If
        dr.Close()
    End Sub
    ''' <summary>
    ''' Clears the entry fields only. The active/inactive choice and the save mode are left as they
    ''' are.
    ''' </summary>
    Private Sub kosong()
        KODE_BARANG.Text = ""
        NAMA_BARANG.Text = ""
        TJenis.EditValue = Nothing
        TYPE1.Text = ""
        STOK_MIN.Text = ""
        STOK_MAX.Text = ""
        PART_NUMBER.Text = ""
        MNEMONIC.Text = ""
        KETERANGAN.Text = ""
        TSatuan.EditValue = Nothing
    End Sub
    Private Sub BE_D1Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        ' Editing requires the edit flag in s_ja.
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR!edit = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        Call kosong()
        ' Switches the save button to update mode, so the next save updates the row with this
        ' code.
        TSIMPAN.Text = "Update"
        ' The grid's column names differ from the table's: kode is kode_barang and mb is
        ' nama_barang.
        TJenis.EditValue = D1View.GetFocusedRowCellValue("kode_jenis").ToString()
        KODE_BARANG.Text = D1View.GetFocusedRowCellValue("kode").ToString()
        NAMA_BARANG.Text = D1View.GetFocusedRowCellValue("mb").ToString()
        STOK_MIN.Text = D1View.GetFocusedRowCellValue("stok_min").ToString()
        STOK_MAX.Text = D1View.GetFocusedRowCellValue("stok_max").ToString()

        ' A NULL unit becomes Nothing, so the lookup is cleared rather than given a DBNull value.
        TSatuan.EditValue = If(D1View.GetFocusedRowCellValue("satuan") Is DBNull.Value, Nothing, D1View.GetFocusedRowCellValue("satuan"))

        TYPE1.Text = D1View.GetFocusedRowCellValue("tipe").ToString()

        ' Set active status
        If D1View.GetFocusedRowCellValue("status").ToString() Then
            AKTIF_NON.SelectedIndex = 0
        End If
        If D1View.GetFocusedRowCellValue("status").ToString() = False Then
            AKTIF_NON.SelectedIndex = 1
        End If
        ' NULL or missing optional text columns are shown as empty strings.
        PART_NUMBER.Text = If(D1View.GetFocusedRowCellValue("part_number") IsNot Nothing AndAlso D1View.GetFocusedRowCellValue("part_number") IsNot DBNull.Value, D1View.GetFocusedRowCellValue("part_number").ToString(), "")
        MNEMONIC.Text = If(D1View.GetFocusedRowCellValue("mnemonic") IsNot Nothing AndAlso D1View.GetFocusedRowCellValue("mnemonic") IsNot DBNull.Value, D1View.GetFocusedRowCellValue("mnemonic").ToString(), "")
        KETERANGAN.Text = If(D1View.GetFocusedRowCellValue("keterangan") IsNot Nothing AndAlso D1View.GetFocusedRowCellValue("keterangan") IsNot DBNull.Value, D1View.GetFocusedRowCellValue("keterangan").ToString(), "")
    End Sub
    Private Sub BE_D1Del_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        ' Deleting requires the hapus flag in s_ja.
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR!hapus = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        On Error GoTo ada_error

        Dim question As String
        question = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        ' MsgBox returns 6 for Yes. Any other answer cancels the delete.
        If question <> 6 Then
            Exit Sub
        End If
        Call BukaKoneksi()

        Dim sql As String

        sql = "delete from master_barang where kode_barang = @kode_barang;"
        CMD = New NpgsqlCommand(sql, myConnection)
        ' Deletes the focused grid row, whatever is currently typed in the entry fields.
        CMD.Parameters.AddWithValue("@kode_barang", D1View.GetFocusedRowCellValue("kode").ToString())
        CMD.ExecuteNonQuery()
        MsgBox("Erase Data Successfully")
        ifs.Refresh()
        Call kosong()
        TSIMPAN.Text = "Save"
        Exit Sub
ada_error:
        MsgBox(Err.Description)
    End Sub
    Private Sub TJenis_QueryPopUp(sender As Object, e As CancelEventArgs) Handles TJenis.QueryPopUp
        ' Fits the dropdown columns each time before the popup opens.
        TJenisView.BestFitColumns()
    End Sub
    Private Sub TSatuan_QueryPopUp(sender As Object, e As CancelEventArgs) Handles TSatuan.QueryPopUp
        TSatuanView.BestFitColumns()
    End Sub
    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' Shows the custom menu only when the click lands on a data row. A negative row handle
        ' means a group or other special row.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub
    Private Sub TJenis_EditValueChanged(sender As Object, e As EventArgs) Handles TJenis.EditValueChanged
        If mulai = "1" Then
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Rebinds the grid with a new source, which rechecks the view permission, and reloads both
        ' lookups.
        aturD1()
        panggilJenis()
        panggilsatuan()
    End Sub
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        ' The instant-feedback source loads rows asynchronously, so columns are refitted once data
        ' has arrived.
        D1View.BestFitColumns()
    End Sub

End Class
