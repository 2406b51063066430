' Lists the saved report layouts from custom_laporan in a grid and lets the user design new ones,
' edit existing ones in the DevExpress end-user designer, edit each row's SQL text, delete rows
' and mark one row as the default. Every action except the query-text load first looks up an s_ja
' row matching current_user and frm, unless the configured user is "postgres", and checks a flag
' column for that action. Designer_FormClosing writes the layout back on close and picks insert or
' update from REFF_TABLE.Enabled. Load must run koneksi before aturD1, because aturD1 uses
' myConnection. ID links tombol_edit_query to tombol_simpan_query.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports Npgsql
Imports System.IO
Imports System.Reflection
Imports System.Text

Public Class CustomReport
    ''' <summary>
    ''' Shared connection, created once in koneksi, reopened by BukaKoneksi before each use and
    ''' closed when the form closes; the save and load helpers open their own connections instead.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Permission key stored in s_ja.kode2, built at load as assembly name plus form Name, e.g.
    ''' assembly Sales and form CustomReport give "Sales.CustomReport".
    ''' </summary>
    Dim frm As String = ""
    Dim kode_awal As String = ""
    Dim status As String = ""
    Dim mdiController As XRDesignMdiController
    Dim designerForm As Form
    ''' <summary>
    ''' True when the row being edited has asli set; Designer_FormClosing then saves nothing.
    ''' </summary>
    Dim asli As Boolean = False
    ''' <summary>
    ''' Id of the row whose query was loaded into MMQuery, kept so the save targets that row even if
    ''' grid focus moves.
    ''' </summary>
    Dim ID As String = ""

    Private Sub BukaKoneksi()
        ' Closing first and then reopening leaves the shared connection freshly open, so a reader
        ' left open by an earlier permission check on the same connection does not block the next
        ' command.
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        Call koneksi()
        aturD1()
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' Negative row handles belong to group and special rows, so the menu opens only over real
        ' data rows, which the menu actions read through GetFocusedDataRow.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
            Exit Sub
        End If
    End Sub

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub aturD1()
        ' Without a matching s_ja row, or with view1 false, the method returns early and the grid
        ' stays unfilled.
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr.Item("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If

        End If
        Call BukaKoneksi()
        ' The id, asli and reff_table columns loaded here are what the other handlers read from
        ' the focused row.
        Dim a As New NpgsqlDataAdapter("select reff_table, keterangan, asli, utama, id from custom_laporan order by reff_table asc", myConnection)
        Dim b As New DataSet
        a.Fill(b, "jenis_kertas")
        D1.DataSource = b.Tables("jenis_kertas")
        D1View.BestFitColumns()
    End Sub

    Private Sub SimpanKeDatabase(nama As String, layoutXml As String)
        ' The edit-report path disables REFF_TABLE, so Enabled True means a new design (insert)
        ' and False means an existing row (update).
        If REFF_TABLE.Enabled = True Then
            Using conn As New NpgsqlConnection(lokasi_data)
                conn.Open()
                Dim insertQuery As String = "insert into custom_laporan (reff_table, keterangan, asli, design)
                values(@reff_table, @keterangan, @asli, @design)"

                Using cmd As New NpgsqlCommand(insertQuery, conn)
                    cmd.Parameters.AddWithValue("@reff_table", REFF_TABLE.Text)
                    cmd.Parameters.AddWithValue("@keterangan", NAMA_REPORT.Text)
                    ' Rows created here are never asli, so their layout and query stay editable
                    ' later.
                    cmd.Parameters.AddWithValue("@asli", False)
                    cmd.Parameters.AddWithValue("@design", layoutXml)
                    cmd.ExecuteNonQuery()
                    MsgBox("The custom report was created successfully")
                    ' Reloads the grid so the inserted row appears.
                    Call aturD1()
                End Using
            End Using
        Else
            Using conn As New NpgsqlConnection(lokasi_data)
                conn.Open()
                Dim insertQuery As String = "update custom_laporan set design = @design where id = @id"
                Using cmd As New NpgsqlCommand(insertQuery, conn)
                    cmd.Parameters.AddWithValue("@design", layoutXml)
                    ' The target is whichever row has focus when the designer closes, passed as
                    ' its id text.
                    cmd.Parameters.AddWithValue("@id", D1View.GetFocusedDataRow()("id").ToString)
                    cmd.ExecuteNonQuery()
                    MsgBox("The custom report was edited successfully")
                End Using
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Runs as the modal designer closes, before ShowDialog returns; the layout is serialised to
    ''' XML in memory and decoded as UTF-8 text for storage.
    ''' </summary>
    Private Sub Designer_FormClosing(sender As Object, e As FormClosingEventArgs)
        If Not asli Then
            Dim f As XRDesignFormEx = DirectCast(sender, XRDesignFormEx)
            If f.DesignPanel IsNot Nothing AndAlso f.DesignPanel.Report IsNot Nothing Then
                Dim report As XtraReport = f.DesignPanel.Report
                Using ms As New MemoryStream()
                    report.SaveLayoutToXml(ms)
                    Dim xml As String = Encoding.UTF8.GetString(ms.ToArray())
                    ' Simpan ke database
                    SimpanKeDatabase("NamaReport1", xml)
                End Using
            End If
        End If
        ' Re-enabling both fields after any close returns the form to insert mode for the next new
        ' design.
        REFF_TABLE.Enabled = True
        NAMA_REPORT.Enabled = True
    End Sub

    Private Sub tombol_simpan_Click(sender As Object, e As EventArgs) Handles tombol_simpan.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(F), True, True, False)

            ' Reset so a new design is saved even if the previous edit was of an asli row.
            asli = False
            ' Validation only applies when creating; Exit Sub inside the Try still runs Finally,
            ' which closes the splash.
            If REFF_TABLE.Enabled = True Then
                If REFF_TABLE.Text = "" Then
                    MessageBox.Show("Chosee Refference Table !", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If NAMA_REPORT.Text = "" Then
                    MessageBox.Show("Please Fill Report Name !", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            ' A blank report opens in the designer; saving happens only through the FormClosing
            ' handler attached below.
            Dim report As New XtraReport()
            Dim designer As New XRDesignFormEx()
            designer.OpenReport(report)
            designer.WindowState = FormWindowState.Maximized
            AddHandler designer.FormClosing, AddressOf Designer_FormClosing
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            designer.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(Err.Description)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub tombol_hapus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_hapus.ItemClick
        ' Deletion is gated by the hapus column rather than edit.
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        ' Any runtime error from here on, including the delete itself, jumps to kesalahan and
        ' shows its description.
        On Error GoTo kesalahan
        Dim pesan As String = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        ' MsgBox returns MsgBoxResult, where Yes is 6; the value passes through a String and is
        ' compared numerically.
        If pesan = 6 Then
            Call BukaKoneksi()
            Dim isi As String
            isi = "delete from custom_laporan where id = @id;"
            CMD = New NpgsqlCommand(isi, myConnection)
            CMD.Parameters.AddWithValue("@id", D1View.GetFocusedDataRow()("id").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD1()
        End If
        Exit Sub
kesalahan:
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Loads the focused row's stored layout into a new report, opens it in the designer and
    ''' switches the form into update mode.
    ''' </summary>
    Private Sub tombol_edit_report_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_edit_report.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(F), True, True, False)
            If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
                Call BukaKoneksi()
                CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                CMD.Parameters.AddWithValue("@kode2", frm)
                Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
                If dr.Read Then
                    If dr.Item("edit") = False Then
                        XtraMessageBox.Show("Access Locked")
                        Exit Sub
                    Else
                    End If
                Else
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            End If
            ' Captured before the designer opens so Designer_FormClosing knows whether to skip
            ' saving.
            asli = D1View.GetFocusedDataRow()("asli")
            Dim report As New XtraReport()
            ' Ambil layout dan query dari database
            Dim dt As DataTable = AmbilLayoutDanQuery("Edit Custom Report")
            ' No matching id yields an empty table; Return still passes through Finally, closing
            ' the splash.
            If dt.Rows.Count = 0 Then
                MessageBox.Show("Report not found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim layoutXml As String = dt.Rows(0)("design").ToString()
            ' A null or empty design column leaves the report blank instead of failing on
            ' LoadLayoutFromXml.
            If Not String.IsNullOrEmpty(layoutXml) Then
                Using ms As New MemoryStream(System.Text.Encoding.UTF8.GetBytes(layoutXml))
                    report.LoadLayoutFromXml(ms, False)
                End Using
            End If
            Dim designer As New XRDesignFormEx()
            designer.OpenReport(report)
            designer.WindowState = FormWindowState.Maximized
            AddHandler designer.FormClosing, AddressOf Designer_FormClosing
            ' Disabling both fields makes SimpanKeDatabase take its update path;
            ' Designer_FormClosing re-enables them.
            REFF_TABLE.Enabled = False
            NAMA_REPORT.Enabled = False
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            designer.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(Err.Description)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub tombol_edit_query_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_edit_query.ItemClick
        ID = D1View.GetFocusedDataRow()("id").ToString
        ' Asli rows show their query read-only with saving disabled; other rows can be edited and
        ' saved.
        If D1View.GetFocusedDataRow()("asli") = True Then
            MMQuery.Enabled = True
            MMQuery.ReadOnly = True
            tombol_simpan_query.Enabled = False
        Else
            MMQuery.Enabled = True
            MMQuery.ReadOnly = False
            tombol_simpan_query.Enabled = True
        End If
        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()
            Dim query As String = "SELECT q FROM custom_laporan WHERE id = @id LIMIT 1"
            Using cmd As New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID)
                Dim result = cmd.ExecuteScalar()
                ' A missing row or a NULL q column both show as empty text.
                If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                    MMQuery.Text = result.ToString()
                Else
                    MMQuery.Text = ""
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads design and q for the focused row's id; the result has no rows when that id no longer
    ''' exists.
    ''' </summary>
    Private Function AmbilLayoutDanQuery(nama As String) As DataTable
        Dim dt As New DataTable()
        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()
            Dim query As String = "SELECT design, q FROM custom_laporan WHERE id = @id"
            Using Adapter As New NpgsqlDataAdapter(query, conn)
                Adapter.SelectCommand.Parameters.AddWithValue("@id", D1View.GetFocusedDataRow()("id").ToString)
                Adapter.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Private Sub MMQuery_KeyDown(sender As Object, e As KeyEventArgs) Handles MMQuery.KeyDown
        If e.KeyCode = Keys.Tab Then
            Dim pos = MMQuery.SelectionStart
            ' Any selected text is kept rather than replaced, e.g. caret at 10 inserts four spaces
            ' and moves the caret to 14.
            MMQuery.Text = MMQuery.Text.Insert(pos, "    ") ' selalu insert 4 spasi
            MMQuery.SelectionStart = pos + 4 ' geser kursor ke belakang teks tab
            e.SuppressKeyPress = True ' Supaya tombol Tab tidak pindah fokus
        End If
    End Sub

    ''' <summary>
    ''' Writes MMQuery's text to q for the row captured in ID, after the same edit permission check
    ''' as the designer.
    ''' </summary>
    Private Sub tombol_simpan_query_Click(sender As Object, e As EventArgs) Handles tombol_simpan_query.Click
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr.Item("edit") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()
            Dim insertQuery As String = "update custom_laporan set q = @q where id = @id"
            Using cmd As New NpgsqlCommand(insertQuery, conn)
                cmd.Parameters.AddWithValue("@q", MMQuery.Text)
                cmd.Parameters.AddWithValue("@id", ID)
                cmd.ExecuteNonQuery()
                MsgBox("The custom query was edited successfully")
                ' After saving, the editor is disabled and cleared, so another row must be loaded
                ' through tombol_edit_query before the next save.
                tombol_simpan_query.Enabled = False
                MMQuery.Enabled = False
                MMQuery.ReadOnly = False
                MMQuery.Text = ""
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Makes the focused row the only default (utama) among the rows sharing its reff_table.
    ''' </summary>
    Private Sub tombol_default_report_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_default_report.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr.Item("edit") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        On Error GoTo kesalahan
        Dim pesan As String = MsgBox("Set To Default ?", MsgBoxStyle.YesNo, "Pesan")
        If pesan = 6 Then
            Call BukaKoneksi()
            Dim isi As String
            ' Both statements run in one command: for three rows with reff_table X and focused id
            ' 5, all three become false, then row 5 becomes true.
            isi = "update custom_laporan set utama = false 
                where reff_table = @reff_table;"
            isi = isi & vbCrLf & "update custom_laporan set utama = true 
                where id = @id;"
            CMD = New NpgsqlCommand(isi, myConnection)
            CMD.Parameters.AddWithValue("@reff_table", D1View.GetFocusedDataRow()("reff_table").ToString)
            CMD.Parameters.AddWithValue("@id", D1View.GetFocusedDataRow()("id").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            ' Reloads the grid so the utama column shows the new default.
            aturD1()
        End If
        Exit Sub
kesalahan:
        MsgBox(Err.Description)
    End Sub
End Class
