' Builds a purchase requisition and saves it. The user picks a region, district and warehouse,
' fills rows of the item grid D1, and one batched command writes the header, a history row and one
' detail row per filled grid row. Most actions first read the current database user's s_ja row for
' the form key frm and stop if that row is missing or its flag (simpan, hapus or view1) is false;
' user postgres skips this check. The field nama_grid is set when a grid's popup menu opens, and
' it decides which of the two tombol_hapus handlers acts. Printing loads the selected report's
' stored layout and query from custom_laporan and shows the result in a viewer on the third tab.
Imports System.Text
Imports DevExpress.Data.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.UI
Imports MyApp.Shared
Imports Npgsql

Partial Public Class BonPermintaan
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the save permission, validates the header and the grid, then builds every statement
    ''' and parameter before sending them all in one command, so a failure while building leaves
    ''' nothing written.
    ''' </summary>
    Private Sub simpan()
        Dim sql As String
        ' This check runs before On Error is set, so an error in this lookup goes to the caller
        ' instead of the keluar label. A missing s_ja row is treated the same as a false simpan
        ' flag.
        If GlobalConfig.nama_user <> "postgres" Then                                       'jika bukan postgres
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                    myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                If myreader("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        ' From here on, any runtime error jumps to keluar, shows the error text and ends the sub,
        ' so no later step runs.
        On Error GoTo keluar 'jika gagal langsung exit

        ' Saving happens only on tab 0; on any other tab the sub ends without a message.
        If XTC.SelectedTabPageIndex = 0 Then

            If REGION.Text = "" Then
                MsgBox("Region is required")
                REGION.Select()
                Exit Sub
            End If
            If DISTRICT.Text = "" Then
                MsgBox("District is required")
                DISTRICT.Select()
                Exit Sub
            End If
            If WAREHOUSE.Text = "" Then
                MsgBox("Warehouse is required")
                WAREHOUSE.Select()
                Exit Sub
            End If

            ' Auto runs before NO_BON is read into the parameters below.
            Auto()

            Dim parameter As New List(Of NpgsqlParameter)
            sql = "insert into bon_permintaan (no_bon, region, district, warehouse)
                    values (@no_bon, @region, @district, @warehouse);"
            ' NO_BON is used for the header, is reused by the history insert through the same
            ' @no_bon parameter, and is the prefix of every detail id.
            parameter.Add(New NpgsqlParameter("no_bon", If(NO_BON, "")))
            parameter.Add(New NpgsqlParameter("region", If(REGION.EditValue, "")))
            parameter.Add(New NpgsqlParameter("district", If(DISTRICT.EditValue, "")))
            parameter.Add(New NpgsqlParameter("warehouse", If(WAREHOUSE.EditValue, "")))
            sql = sql & "insert into bon_permintaan_hist (no_bon, keterangan)
                    values(@no_bon,'Create Purchase Requisition');"
            ' Column filters are cleared first so that DataRowCount and the row indexes cover
            ' every row, not only the visible ones.
            D1View.ClearColumnsFilter()

            ' detil_kosong stays "1" until a row with a non-empty item code is found. A DBNull
            ' cell gives an empty string from ToString, so blank slots never count.
            Dim detil_kosong As String = "1"
            For x As Integer = 0 To D1View.DataRowCount - 1
                If D1View.GetRowCellValue(x, "kode_barang").ToString <> "" Then
                    detil_kosong = "2"
                    Exit For
                End If
            Next

            ' Leaving here happens after Auto but before any command runs, so an empty list makes
            ' no database change.
            If detil_kosong = "1" Then
                MsgBox("Item Request List is empty")
                Exit Sub
            End If

            ' Parameter names use the row index, not a running count, so blank rows leave gaps.
            ' For example, filled rows 0 and 2 give @kode_barang0 and @kode_barang2, with no
            ' @kode_barang1.
            For i As Integer = 0 To D1View.DataRowCount - 1
                If D1View.GetRowCellValue(i, "kode_barang").ToString <> "" Then
                    Dim myDate As Date
                    ' CDate fails on an empty or DBNull estimated date. The On Error handler then
                    ' shows the message before the command is sent.
                    myDate = CDate(D1View.GetRowCellValue(i, "est_tanggal"))

                    sql = sql & "insert into detail_bon (id, no_bon, kode_barang, qty, satuan, est_tanggal, soh, available, keterangan)
                            values (@id" & i & ", @no_bon, @kode_barang" & i & ", @qty" & i & ", @satuan" & i & ", @est_tanggal" & i & ", @soh" & i & ", @available" & i & ", @keterangan" & i & ");"
                    ' The detail id is NO_BON plus the 1-based row number in two digits. For row
                    ' index 4, Str(5) gives " 5", Trim gives "5", "00" & "5" is "005", and the
                    ' right two characters are "05".
                    parameter.Add(New NpgsqlParameter("id" & i, NO_BON & Microsoft.VisualBasic.Right("00" & Trim(Str(i + 1)), 2)))
                    parameter.Add(New NpgsqlParameter("kode_barang" & i, D1View.GetRowCellValue(i, "kode_barang").ToString))
                    ' Thousands separators are removed before Val, so "1,250.5" becomes 1250.5.
                    ' Val gives 0 for an empty cell and stops at the first character it cannot
                    ' read.
                    parameter.Add(New NpgsqlParameter("qty" & i, Val((D1View.GetRowCellValue(i, "qty").ToString).Replace(",", ""))))
                    parameter.Add(New NpgsqlParameter("satuan" & i, D1View.GetRowCellValue(i, "sat").ToString))
                    ' The parameter is typed as Date so only the date part is sent, whatever time
                    ' the grid value holds.
                    parameter.Add(New NpgsqlParameter("est_tanggal" & i, NpgsqlTypes.NpgsqlDbType.Date) With {.Value = myDate})
                    parameter.Add(New NpgsqlParameter("soh" & i, Val((D1View.GetRowCellValue(i, "soh").ToString).Replace(",", ""))))
                    parameter.Add(New NpgsqlParameter("available" & i, Val((D1View.GetRowCellValue(i, "available").ToString).Replace(",", ""))))
                    parameter.Add(New NpgsqlParameter("keterangan" & i, D1View.GetRowCellValue(i, "keterangan").ToString))
                End If
            Next
            ' All the statements built above run as a single ExecuteNonQuery on the shared
            ' connection.
            BukaKoneksi()
            CMD = New NpgsqlCommand(sql, myConnection)
            CMD.Parameters.AddRange(parameter.ToArray())
            CMD.ExecuteNonQuery()

            MsgBox("Requisition has been processed successfully")

            ' After success, the grid is reset to blank rows, Auto runs again and bersih clears
            ' the item fields. The region, district and warehouse keep their values for the next
            ' requisition.
            aturD1()
            Auto()

            bersih()

        End If
        Exit Sub
keluar:
        MsgBox(Err.Description)

    End Sub

    Private Sub tombol_proses_Click(sender As Object, e As EventArgs) Handles tombol_proses.Click
        simpan()
    End Sub
    ''' <summary>
    ''' Clears the single-item entry fields and moves focus back to REGION. It changes neither the
    ''' grid nor the header lookups.
    ''' </summary>
    Private Sub bersih()
        ITEM_MASTER.EditValue = DBNull.Value
        QTY.Text = ""
        TGL_ESTIMASI.EditValue = ""
        SOH.Text = ""
        AVAILABLE.Text = ""
        REMARKS.Text = ""
        TSATUAN.Text = ""
        REGION.Select()
    End Sub

    ''' <summary>
    ''' Both delete handlers are attached to tombol_hapus. This one acts only when nama_grid is
    ''' "D2", meaning the menu was opened on the saved-requisition list.
    ''' </summary>
    Private Sub BE_D2_Del_Click(sender As Object, e As EventArgs) _
        Handles tombol_hapus.ItemClick
        If nama_grid = "D2" Then
            If GlobalConfig.nama_user <> "postgres" Then '=====================================================jika bukan postgres
                BukaKoneksi()
                CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                        myConnection)
                CMD.Parameters.AddWithValue("kode2", If(frm, ""))
                Dim myreader As NpgsqlDataReader
                myreader = CMD.ExecuteReader(CommandBehavior.Default)
                If myreader.Read Then
                    ' Cancelling needs the hapus flag in s_ja, while saving needs simpan and the
                    ' lookups need view1.
                    If myreader("hapus") = False Then
                        XtraMessageBox.Show("Access Locked")
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            End If

            On Error GoTo keluar '====================================================jika gagal exit
            ' The number is read from the focused row of D2 before the question, so the row
            ' under the cursor decides what is cancelled.
            KodeBon = D2View.GetFocusedRowCellValue("purchase_requisition_no").ToString
            If MsgBox("Do you want to cancel Requisition No : " & KodeBon & "?", vbOKCancel Or vbQuestion,
                      "Confirmation") = vbOK Then
                Dim sql As String = ""

                ' The statement deletes only the bon_permintaan row for this number; the history
                ' and detail rows written by simpan are not named in it.
                sql = "delete from bon_permintaan where no_bon = @no_bon;"
                BukaKoneksi()
                CMD = New NpgsqlCommand(sql, myConnection)
                CMD.Parameters.AddWithValue("no_bon", KodeBon)
                CMD.ExecuteNonQuery()
                MsgBox("The data was canceled successfully")
                ' aturD2 runs only after the delete succeeded.
                aturD2()
            End If
            ' Exit Sub jumps over keluar on the normal path. The label sits inside this If block,
            ' so only errors from this branch reach it.
            Exit Sub
keluar:
            MsgBox(Err.Description)
        End If
    End Sub

    ''' <summary>
    ''' Builds the entry grid as 100 typed, all-null rows from generate_series, giving fixed slots
    ''' instead of added rows. The column names match the ones simpan reads, except nama_barang,
    ''' which is shown but not saved.
    ''' </summary>
    Private Sub aturD1()
        BukaKoneksi()
        Dim adapter = New NpgsqlDataAdapter("select null:: text as kode_barang,
                null:: text as nama_barang,
                null:: numeric as qty,
                null:: text as sat,
                null:: date as est_tanggal,
                null:: numeric as soh,
                null:: numeric as available,
                null:: text as keterangan
            from generate_series(1, 100);", myConnection)
        Dim dSet = New DataSet()
        adapter.Fill(dSet, "detail_bon")
        D1.DataSource = dSet.Tables("detail_bon")
        D1View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Delete on D1 blanks every cell of the focused row instead of removing the row, so the slot
    ''' count stays the same. A blank kode_barang is what makes simpan skip the row.
    ''' </summary>
    Private Sub BE_D1_Del_Click(sender As Object, e As EventArgs) _
        Handles tombol_hapus.ItemClick
        If nama_grid = "D1" Then
            Dim hap As String
            ' The reply is stored as its numeric code in a string and then compared with vbYes.
            hap = CInt(MsgBox("Delete data?", MsgBoxStyle.YesNo, "Message"))

            If hap = vbYes Then
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "kode_barang", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "nama_barang", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "qty", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "sat", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "est_tanggal", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "soh", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "available", DBNull.Value)
                D1View.SetRowCellValue(D1View.FocusedRowHandle, "keterangan", DBNull.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' F1 calls in_grid, F2 saves just like the process button, and F5 clicks the refresh button.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            in_grid()
        End If
        If e.KeyCode = Keys.F2 Then
            simpan()
        End If
        If e.KeyCode = Keys.F5 Then
            tombol_refresh.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Refresh binds the item source again and reloads the report list, including the default
    ''' report selection.
    ''' </summary>
    Private Sub tombol_refresh_Click(sender As Object, e As EventArgs) Handles tombol_refresh.Click
        tampilBarang()
        tampilCustomReport()
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' The menu opens only on a real data row; negative handles belong to group or new-item
        ' rows. nama_grid records which grid was clicked, for the shared delete button.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            nama_grid = "D1"
            tombol_hapus.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Printing is hidden on D1, because printing reads its number from D2's focused row.
            tombol_cetak.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub
    Private Sub D2View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D2View.PopupMenuShowing
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            nama_grid = "D2"
            tombol_hapus.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            tombol_cetak.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub
    ''' <summary>
    ''' The data source is cleared first, so the list stays empty when the view1 check ends the sub
    ''' early.
    ''' </summary>
    Private Sub REGION_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles REGION.QueryPopUp
        REGION.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then ' =====================================jika bukan postgres
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                    myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                If myreader("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        ' Each lookup shows "kode - keterangan" as text but keeps the bare kode as its value, and
        ' simpan saves that value through EditValue.
        Try
            BukaKoneksi()
            Dim adapter = New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from region order by kode asc", myConnection)
            Dim dSet = New DataSet()
            adapter.Fill(dSet, "sales")
            REGION.Properties.DataSource = dSet.Tables("sales")
            REGION.Properties.DisplayMember = "keterangan"
            REGION.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Finally closes the shared connection after the fill, whether or not an error was
            ' shown.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same permission check and lookup pattern as REGION_QueryPopUp, but reads
    ''' eq_district.
    ''' </summary>
    Private Sub DISTRICT_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DISTRICT.QueryPopUp
        DISTRICT.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then ' =====================================jika bukan postgres
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                    myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                If myreader("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            BukaKoneksi()
            Dim adapter = New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from eq_district order by kode asc", myConnection)
            Dim dSet = New DataSet()
            adapter.Fill(dSet, "sales")
            DISTRICT.Properties.DataSource = dSet.Tables("sales")
            DISTRICT.Properties.DisplayMember = "keterangan"
            DISTRICT.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern as REGION_QueryPopUp, but reads the warehouse table.
    ''' </summary>
    Private Sub WAREHOUSE_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WAREHOUSE.QueryPopUp
        WAREHOUSE.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then ' =====================================jika bukan postgres
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                    myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                If myreader("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            BukaKoneksi()
            Dim adapter = New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from warehouse order by kode asc", myConnection)
            Dim dSet = New DataSet()
            adapter.Fill(dSet, "sales")
            WAREHOUSE.Properties.DataSource = dSet.Tables("sales")
            WAREHOUSE.Properties.DisplayMember = "keterangan"
            WAREHOUSE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Binds ITEM_MASTER to a LinqInstantFeedbackSource keyed on kode. Its GetQueryable handler
    ''' opens a new PgDb on lokasi_data whenever the source asks for data and returns the Customers
    ''' query, so rows are fetched on demand instead of loaded here.
    ''' </summary>
    Private Sub tampilBarang()
        ITEM_MASTER.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then ' =====================================jika bukan postgres
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                    myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                If myreader("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "kode"
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         Dim db As New PgDb(lokasi_data)
                                         eargs.QueryableSource = db.Customers
                                     End Sub
        ITEM_MASTER.Properties.DataSource = ifs
        ITEM_MASTER.Properties.DisplayMember = "mb"
        ITEM_MASTER.Properties.ValueMember = "kode"
    End Sub
    Private Sub ITEM_MASTER_EditValueChanged(sender As Object, e As EventArgs) Handles ITEM_MASTER.EditValueChanged
        ' Because of Resume Next, a missing column or an empty focused row leaves that box
        ' unchanged, and the handler continues with the next line.
        On Error Resume Next

        ' While mulai is "1", this handler does nothing, so the boxes are neither cleared nor
        ' filled.
        If mulai = "1" Then Exit Sub
        SOH.Text = ""
        AVAILABLE.Text = ""
        TSATUAN.Text = ""
        ' KODE_BON is a separate field from NO_BON and is reset on every item change, before the
        ' null check.
        KODE_BON = ""

        If IsDBNull(ITEM_MASTER.EditValue) OrElse ITEM_MASTER.EditValue Is Nothing Then
            Exit Sub
        End If

        ' The values come from the popup view's focused row, which is the item the user picked, so
        ' no second query is made.
        Dim viewBarang As GridView = ITEM_MASTER.Properties.View

        SOH.Text = viewBarang.GetFocusedRowCellValue("soh").ToString
        AVAILABLE.Text = viewBarang.GetFocusedRowCellValue("available").ToString
        TSATUAN.Text = viewBarang.GetFocusedRowCellValue("satuan").ToString
        KODE_BON = viewBarang.GetFocusedRowCellValue("kode_bon").ToString

    End Sub

    ''' <summary>
    ''' Loads the reports registered for 'Purchase Requisition' into NamaLaporan, then selects the
    ''' one marked utama. If no report is marked, the previous selection stays.
    ''' </summary>
    Private Sub tampilCustomReport()
        If GlobalConfig.nama_user <> "postgres" Then ' =====================================jika bukan postgres
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2",
                                    myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                If myreader("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            BukaKoneksi()
            Dim adapter = New NpgsqlDataAdapter("Select keterangan, id from custom_laporan 
                where reff_table = 'Purchase Requisition' order by id asc", myConnection)
            Dim dSet = New DataSet()
            adapter.Fill(dSet, "sales")
            NamaLaporan.Properties.DataSource = dSet.Tables("sales")
            NamaLaporan.Properties.DisplayMember = "keterangan"
            NamaLaporan.Properties.ValueMember = "id"


            BukaKoneksi()
            CMD = New NpgsqlCommand("select id from custom_laporan 
                where reff_table = 'Purchase Requisition' and utama = true", myConnection)
            Dim myreader As NpgsqlDataReader
            myreader = CMD.ExecuteReader(CommandBehavior.Default)
            If myreader.Read Then
                NamaLaporan.EditValue = myreader("id")
            End If


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Prints the focused D2 requisition. Writing its number to NO_BON_CETAK also enables the print
    ''' button through that box's change handler.
    ''' </summary>
    Private Sub tombol_cetak_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_cetak.ItemClick
        NO_BON_CETAK.Text = D2View.GetFocusedRowCellValue("purchase_requisition_no").ToString

        Dim dt As DataTable = AmbilLayoutDanQuery("Edit Custom Report")

        ' An empty result also covers the case where no report is selected, because a null id
        ' matches no row. The number is then cleared again.
        If dt.Rows.Count = 0 Then
            MessageBox.Show("Report not found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NO_BON_CETAK.Text = ""
            Exit Sub
        End If

        Dim rpt As New XtraReport

        ' Load design report dari DB
        Dim designXml As String = dt.Rows(0)("design").ToString()
        ' With an empty design, the report keeps its blank default layout, but the data is still
        ' loaded and shown.
        If Not String.IsNullOrEmpty(designXml) Then
            Using stream As New IO.MemoryStream(Encoding.UTF8.GetBytes(designXml))
                rpt.LoadLayoutFromXml(stream, False)
            End Using
        End If

        ' Load SQL dinamis
        Dim sql As String = dt.Rows(0)("q").ToString()
        ' The stored query uses @no_bon as a text placeholder, replaced by a quoted literal with
        ' single quotes doubled. For example, AB'1 becomes 'AB''1'.
        sql = sql.Replace("@no_bon", "'" & NO_BON_CETAK.Text.Replace("'", "''") & "'")
        Dim datasumber As New DataTable
        ' This fill opens its own connection, so the shared myConnection's state is left alone.
        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()
            Using adapter As New NpgsqlDataAdapter(sql, conn)
                adapter.Fill(datasumber)
            End Using
        End Using
        rpt.DataSource = datasumber
        currentReport = rpt

        ' Tampilkan preview
        Dim dv As New DocumentViewer()
        dv.Dock = DockStyle.Fill
        dv.DocumentSource = rpt
        ' Clearing PC first means only the newest viewer is shown.
        PC.Controls.Clear()
        PC.Controls.Add(dv)
        ' CreateDocument builds the pages after the viewer is attached, and selecting tab 2 brings
        ' the preview into view.
        rpt.CreateDocument()
        XTC.SelectedTabPageIndex = 2
    End Sub
    ''' <summary>
    ''' Returns the design and q columns of the custom_laporan row whose id is the current
    ''' NamaLaporan value, using its own connection.
    ''' </summary>
    Private Function AmbilLayoutDanQuery(nama As String) As DataTable
        Dim dt As New DataTable()

        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()
            Dim query As String = "SELECT design, q FROM custom_laporan WHERE id = @id"

            Using da As New NpgsqlDataAdapter(query, conn)
                ' A null EditValue is sent as DBNull, which matches no row, so the result is an
                ' empty table rather than an error.
                da.SelectCommand.Parameters.AddWithValue("id", If(NamaLaporan.EditValue, DBNull.Value))
                da.Fill(dt)
            End Using
        End Using

        Return dt

    End Function
    ''' <summary>
    ''' Keeps the original print button enabled only while a requisition number is present.
    ''' </summary>
    Private Sub NO_BON_CETAK_EditValueChanged(sender As Object, e As EventArgs) Handles NO_BON_CETAK.EditValueChanged
        If NO_BON_CETAK.Text = "" Then
            tmbol_cetak_asli.Enabled = False
        End If

        If NO_BON_CETAK.Text <> "" Then
            tmbol_cetak_asli.Enabled = True
        End If

    End Sub

End Class
