' Lets a user review purchase requisitions over a date range and record their approval, closing
' and reopening in a PostgreSQL database. The Load handler stores the connection string and sets
' the default date range. View Data then builds a LINQ instant-feedback source for the selected
' tab: approval rows on tab 0 and history rows on tab 1, each filtered by the two date editors
' when the query runs. Approving (from the row menu or by editing app_qty), closing and reopening
' each open their own connection, change detail_bon_app and add a detail_bon_hist entry in one
' transaction, then reload the approval grid through the ifs field, which must first be set by a
' View Data click on tab 0.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Data.Linq
Imports Npgsql
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports LinqToDB

Public Class AppBon
    ''' <summary>
    ''' Used only by BukaKoneksi; the action and query handlers open their own connections from
    ''' lokasi_data instead.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Connection string set by koneksi during Load; every database handler below builds its
    ''' connection or data context from it, so Load must run first.
    ''' </summary>
    Dim lokasi_data As String
    Dim CMD As NpgsqlCommand
    Dim STATUS As String
    Dim KodeX As String
    Dim frm As String = ""
    ''' <summary>
    ''' Approval-grid source shared with the approve, close and reopen handlers, which call its
    ''' Refresh; aturD1 uses a local of the same name, so the history grid is never reloaded through
    ''' this field.
    ''' </summary>
    Dim ifs As LinqInstantFeedbackSource
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)

    End Sub

    ''' <summary>
    ''' Ends with myConnection open whatever its prior state: an open connection is closed first, so
    ''' the call always yields a freshly opened one.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub bon_barang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        koneksi()


        DARI_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True
        DARI_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        ' Default start is two months back with the current time of day, e.g. loading on 15 Mar at
        ' 10:30 gives 15 Jan 10:30; both bounds are compared inclusively in the queryable
        ' handlers.
        DARI_TANGGAL.EditValue = DateAdd("m", -2, Date.Now)

        SD_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True
        SD_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        SD_TANGGAL.EditValue = Date.Now

        ' Lets the form see key presses before the focused control does.
        Me.KeyPreview = True


    End Sub

    Private Sub aturD2()
        ' Each View Data click builds a new source. ifs is the approval grid's, which the action
        ' handlers reload through ifs.Refresh; the history grid has a source of its own.
        Dim firstView As Boolean = ifs Is Nothing
        ' A new source per click means changed dates take effect on the next View Data, as the
        ' queryable handler reads the editors each time it is asked for data.
        ifs = New LinqInstantFeedbackSource()
        ' Rows are keyed by the id column, the same value the edit and action handlers read from
        ' the focused row and pass as @id.
        ifs.KeyExpression = "id" ' Atur key expression ke kolom primary key atau unik
        AddHandler ifs.GetQueryable, AddressOf D2View_GetQueryable
        D2.DataSource = ifs
        D2View.OptionsView.ColumnAutoWidth = False
        D2View.OptionsView.ShowAutoFilterRow = True
        ' Local flag captured by this call's lambda only; each click adds another AsyncCompleted
        ' handler with its own flag, so the column setup runs once per new source while older
        ' handlers stay inert with their flags already True.
        Dim vD2 As Boolean
        vD2 = False
        AddHandler D2View.AsyncCompleted,
    Sub()
        If vD2 = False Then
            D2View.PopulateColumns()
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In D2View.Columns
                If Not String.IsNullOrEmpty(c.FieldName) Then
                    ' Caption is the field name with underscores as spaces, upper-cased, so
                    ' "app_qty" shows as "APP QTY"; every named column is made read-only.
                    c.Caption = c.FieldName.Replace("_", " ").ToUpper()
                    c.OptionsColumn.AllowEdit = False
                End If

                Dim fn = c.FieldName.ToLower()
                ' Formats are picked by name suffix: "request_date" ends in "date" and shows as
                ' "15 Mar 2024", a name ending in "time" shows as "10:30".
                If Strings.Right(fn, 4) = "date" Then
                    c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    c.DisplayFormat.FormatString = "dd MMM yyyy"
                End If

                If Strings.Right(fn, 4) = "time" Then
                    c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    c.DisplayFormat.FormatString = "HH:mm"
                End If

                ' A name ending in "qty" shows two decimals with group separators, e.g. 1500 as
                ' "1,500.00".
                If Strings.Right(fn, 3) = "qty" Then
                    c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    c.DisplayFormat.FormatString = "n2"
                End If

                ' Needed separately because "estimated_date_of_use" does not end in "date", so the
                ' suffix rule above misses it.
                If fn = "estimated_date_of_use" Then
                    c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    c.DisplayFormat.FormatString = "dd MMM yyyy"
                End If
            Next
            vD2 = True
            D2View.BestFitColumns()
        End If
    End Sub

        ' The edit handler is added on the first click only, so one edit writes once; it reloads
        ' whichever source ifs holds.
        If firstView Then
        ' Saves an approved quantity typed straight into the grid, using the same SQL as the menu
        ' approve handler.
        AddHandler D2View.CellValueChanged,
            Sub(sender, e)
                ' Only app_qty edits are written; changes to any other column are ignored.
                If e.Column.FieldName.ToLower() <> "app_qty" Then Exit Sub

                Dim approvedQty As Decimal = Convert.ToDecimal(e.Value)
                Dim idValue As String = D2View.GetRowCellValue(e.RowHandle, "id").ToString()

                Try
                    Using conn As New Npgsql.NpgsqlConnection(lokasi_data)
                        conn.Open()

                        Using tx As Npgsql.NpgsqlTransaction = conn.BeginTransaction()
                            Using cmd As New Npgsql.NpgsqlCommand()
                                cmd.Connection = conn
                                cmd.Transaction = tx

                                ' A positive quantity replaces any existing approval (delete then
                                ' insert), so this code keeps at most one detail_bon_app row per
                                ' id_bon, with os_bon starting equal to the approved qty; zero or
                                ' below removes the approval instead.
                                If approvedQty > 0 Then
                                    ' Update atau Insert approved qty
                                    cmd.CommandText = "
                                DELETE FROM detail_bon_app WHERE id_bon = @id;
                                INSERT INTO detail_bon_app (id_bon, qty, close, os_bon)
                                VALUES (@id, @qty, FALSE, @qty);
                                INSERT INTO detail_bon_hist (keterangan, no_transaksi)
                                VALUES ('Approve Purchase Requisition', @id);"
                                    cmd.Parameters.AddWithValue("@id", idValue)
                                    cmd.Parameters.AddWithValue("@qty", approvedQty)
                                    cmd.ExecuteNonQuery()
                                Else
                                    ' Batalkan approve (hapus)
                                    cmd.CommandText = "
                                DELETE FROM detail_bon_app WHERE id_bon = @id;
                                INSERT INTO detail_bon_hist (keterangan, no_transaksi)
                                VALUES ('Cancel Approve Purchase Requisition', @id);"
                                    cmd.Parameters.AddWithValue("@id", idValue)
                                    cmd.ExecuteNonQuery()
                                End If
                            End Using

                            ' Commit makes the approval change and its history entry land
                            ' together; an exception before this disposes the transaction without
                            ' committing, so neither is kept.
                            tx.Commit()
                        End Using
                    End Using

                    ' Reloads from the database so the grid shows the stored state rather than the
                    ' edited cell value.
                    ifs.Refresh()

                Catch ex As Exception
                    MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Sub
        End If
    End Sub
    ''' <summary>
    ''' Builds the history-grid source; unlike aturD2 it registers no edit handler and also hides
    ''' the id column.
    ''' </summary>
    Private Sub aturD1()
        ' Local variable hiding the field of the same name, so the action handlers' ifs.Refresh
        ' leaves this grid untouched until the next View Data on tab 1.
        Dim ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "id" ' Atur key expression ke kolom primary key atau unik
        AddHandler ifs.GetQueryable, AddressOf D1View_GetQueryable

        D1.DataSource = ifs
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.OptionsView.ShowAutoFilterRow = True

        Dim vD1 As Boolean
        vD1 = False
        AddHandler D1View.AsyncCompleted,
           Sub()
               If vD1 = False Then
                   D1View.PopulateColumns()
                   For Each c As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
                       If Not String.IsNullOrEmpty(c.FieldName) Then
                           c.Caption = c.FieldName.Replace("_", " ").ToUpper()
                           c.OptionsColumn.AllowEdit = False
                       End If

                       Dim fn = c.FieldName.ToLower()
                       If Strings.Right(fn, 4) = "date" Then
                           c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                           c.DisplayFormat.FormatString = "dd MMM yyyy"
                       End If

                       If Strings.Right(fn, 4) = "time" Then
                           c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                           c.DisplayFormat.FormatString = "HH:mm"
                       End If

                       ' The id is kept as the key expression but hidden from the history view.
                       If fn = "id" Then
                           c.Visible = False
                       End If

                   Next
                   vD1 = True
                   D1View.BestFitColumns()
               End If
           End Sub
    End Sub
    ''' <summary>
    ''' Runs on every completed async load, in addition to the one-time setup lambda added in
    ''' aturD2.
    ''' </summary>
    Private Sub D2View_AsyncCompleted(sender As Object, e As EventArgs) Handles D2View.AsyncCompleted
        D2View.BestFitColumns()
    End Sub
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Only the grid on the selected tab is rebuilt; the other keeps whatever data it last loaded.
    ''' </summary>
    Private Sub tombol_view_data_Click(sender As Object, e As EventArgs) Handles tombol_view_data.Click

        If XTC.SelectedTabPageIndex = 0 Then
            aturD2()
        End If

        If XTC.SelectedTabPageIndex = 1 Then
            aturD1()
        End If


    End Sub
    Private Sub D2View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D2View.PopupMenuShowing
        ' Group rows and the auto-filter row have negative handles, so the option menu opens only
        ' over a real data row.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub


    ''' <summary>
    ''' Menu-driven approval: prompts for a quantity no larger than the row's qty, then writes it
    ''' with the same SQL as the grid edit path.
    ''' </summary>
    Private Sub tombol_app_bon_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tombol_app_bon.ItemClick
        If D2View.FocusedRowHandle < 0 Then
            MessageBox.Show("Please select a row first.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim focusedRowHandle = D2View.FocusedRowHandle
        Dim idValue = D2View.GetRowCellValue(focusedRowHandle, "id").ToString()
        ' The requested qty caps the approval, e.g. qty 10 allows inputs up to 10, and 12 is
        ' rejected below.
        Dim maxQty As Decimal = Convert.ToDecimal(D2View.GetRowCellValue(focusedRowHandle, "qty"))

        ' Prompt input user
        Dim input As String = InputBox("Enter Approved Quantity (Max " & maxQty & "):", "Approve Qty", "")

        ' Validasi input
        If String.IsNullOrWhiteSpace(input) Then Exit Sub ' Cancel atau kosong

        Dim approvedQty As Decimal
        ' Empty or cancelled input has already returned; anything that is not a decimal stops here
        ' with no database change.
        If Not Decimal.TryParse(input, approvedQty) Then
            MessageBox.Show("Invalid number.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Only the upper bound is checked, so 0 or a negative value passes on to the
        ' cancel-approval branch.
        If approvedQty > maxQty Then
            MessageBox.Show("Approved quantity cannot exceed " & maxQty & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Proses update/delete jika qty > 0
        Try
            Using conn As New Npgsql.NpgsqlConnection(lokasi_data)
                conn.Open()

                Using tx As Npgsql.NpgsqlTransaction = conn.BeginTransaction()
                    Using cmd As New Npgsql.NpgsqlCommand()
                        cmd.Connection = conn
                        cmd.Transaction = tx

                        ' Same replace-then-log pattern as the grid edit handler: delete any prior
                        ' approval, insert the new qty as both qty and os_bon, record the history
                        ' entry.
                        If approvedQty > 0 Then
                            cmd.CommandText = "
                            DELETE FROM detail_bon_app WHERE id_bon = @id;
                            INSERT INTO detail_bon_app (id_bon, qty, close, os_bon)
                            VALUES (@id, @qty, FALSE, @qty);
                            INSERT INTO detail_bon_hist (keterangan, no_transaksi)
                            VALUES ('Approve Purchase Requisition', @id);"

                            cmd.Parameters.AddWithValue("@id", idValue)
                            cmd.Parameters.AddWithValue("@qty", approvedQty)
                            cmd.ExecuteNonQuery()
                        Else
                            ' Zero or below removes the approval row and logs the cancellation; if
                            ' there was no row the DELETE affects nothing but the history entry is
                            ' still added.
                            cmd.CommandText = "
                            DELETE FROM detail_bon_app WHERE id_bon = @id;
                            INSERT INTO detail_bon_hist (keterangan, no_transaksi)
                            VALUES ('Cancel Approve Purchase Requisition', @id);"

                            cmd.Parameters.AddWithValue("@id", idValue)
                            cmd.ExecuteNonQuery()
                        End If
                    End Using

                    tx.Commit()
                End Using
            End Using

            ' Reloads the approval grid from the ifs field.
            ifs.Refresh()
            MessageBox.Show("Qty updated successfully.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes an approved requisition after confirmation: the outstanding amount is moved to
    ''' qty_close and os_bon set to 0, so reopening can restore it.
    ''' </summary>
    Private Sub tombol_close_bon_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tombol_close_bon.ItemClick
        Try
            Dim idValue = D2View.GetRowCellValue(D2View.FocusedRowHandle, "id").ToString()

            Dim result = MessageBox.Show("Close Purchase Requisition: " & idValue & "?", "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = DialogResult.OK Then
                Using conn As New NpgsqlConnection(lokasi_data)
                    conn.Open()

                    ' ✅ Cek apakah sudah diclose
                    Using checkCmd As New NpgsqlCommand("SELECT close FROM detail_bon_app WHERE id_bon = @id", conn)
                        checkCmd.Parameters.AddWithValue("@id", idValue)
                        Using reader = checkCmd.ExecuteReader()
                            ' No detail_bon_app row means the requisition was never approved, so
                            ' there is nothing to close.
                            If reader.Read() Then
                                If reader("close") = True Then
                                    MessageBox.Show("Cannot close. Purchase Requisition is already closed.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Exit Sub ' Jangan lanjutkan proses
                                End If
                            Else
                                MessageBox.Show("Cannot close. Purchase Requisition has not been approved yet.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        End Using
                    End Using

                    ' ✅ Jika belum diclose, lanjutkan
                    Using tx = conn.BeginTransaction()
                        ' The check reader has been disposed by now, which Npgsql requires before
                        ' another command runs on the same connection. In UPDATE, right-hand sides
                        ' use the old row, so qty_close gets os_bon before it is zeroed, e.g.
                        ' os_bon 7 gives qty_close 7, os_bon 0.
                        Using cmd As New NpgsqlCommand("
                        UPDATE detail_bon_app 
                        SET close = TRUE, 
                            os_bon = 0, 
                            qty_close = os_bon,
                            tgl_close = NOW(),
                            jam_close = NOW(),
                            nk_close = CURRENT_USER
                        WHERE id_bon = @id;
                        
                        INSERT INTO detail_bon_hist (keterangan, no_transaksi)
                        VALUES ('Close Purchase Requisition', @id);", conn, tx)

                            cmd.Parameters.AddWithValue("@id", idValue)
                            cmd.ExecuteNonQuery()
                        End Using

                        ' The close update and its history entry commit together or not at all.
                        tx.Commit()
                    End Using

                    MessageBox.Show("Purchase Requisition closed successfully.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using

                ' Runs after the connection is disposed; any exception here or earlier is caught
                ' and shown below.
                ifs.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses a close: the amount saved in qty_close goes back to os_bon and the close stamp
    ''' fields are cleared.
    ''' </summary>
    Private Sub tombol_cancel_close_bon_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tombol_cancel_close_bon.ItemClick
        Try
            Dim idValue = D2View.GetRowCellValue(D2View.FocusedRowHandle, "id").ToString()

            Dim result = MessageBox.Show("Reopen Purchase Requisition: " & idValue & "?", "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = DialogResult.OK Then
                Using conn As New NpgsqlConnection(lokasi_data)
                    conn.Open()

                    ' ✅ Cek apakah detail_bon_app ada dan status close saat ini
                    Using checkCmd As New NpgsqlCommand("SELECT close, qty_close FROM detail_bon_app WHERE id_bon = @id", conn)
                        checkCmd.Parameters.AddWithValue("@id", idValue)
                        Using reader = checkCmd.ExecuteReader()
                            If reader.Read() Then
                                ' Only a row already marked closed can be reopened; an approved
                                ' but open requisition stops here.
                                If reader("close") = False Then
                                    MessageBox.Show("Cannot reopen. Purchase Requisition is not closed.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Exit Sub
                                End If
                            Else
                                MessageBox.Show("Cannot reopen. Purchase Requisition not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        End Using
                    End Using

                    ' ✅ Jika sudah diclose, lanjutkan reopen
                    Using tx = conn.BeginTransaction()
                        ' Uses old values as in the close handler, so qty_close 7 gives back
                        ' os_bon 7 and qty_close 0, leaving the row as it was before closing.
                        Using cmd As New NpgsqlCommand("
                        UPDATE detail_bon_app 
                        SET close = FALSE,
                            os_bon = qty_close,
                            qty_close = 0,
                            tgl_close = NULL,
                            jam_close = NULL,
                            nk_close = NULL
                        WHERE id_bon = @id;
                        
                        INSERT INTO detail_bon_hist (keterangan, no_transaksi)
                        VALUES ('Reopen Purchase Requisition', @id);", conn, tx)

                            cmd.Parameters.AddWithValue("@id", idValue)
                            cmd.ExecuteNonQuery()
                        End Using

                        tx.Commit()
                    End Using

                    MessageBox.Show("Purchase Requisition reopened successfully.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using

                ' Reloads the approval grid from the ifs field.
                ifs.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Called by the instant-feedback source whenever it needs data; it creates a fresh data
    ''' context and reads both date editors at that moment.
    ''' </summary>
    Private Sub D2View_GetQueryable(ByVal s As Object, ByVal eargs As GetQueryableEventArgs)
        Dim DB = New PgDbBonPermintaanApp(lokasi_data)
        Dim dari = CDate(DARI_TANGGAL.EditValue)
        Dim sd = CDate(SD_TANGGAL.EditValue)

        ' Both bounds are inclusive and compared with the full editor values, including any time
        ' of day kept from the Load defaults.
        eargs.QueryableSource = From x In DB.bon_permintaan_apps
                         Where x.purchase_requisition_date >= dari AndAlso x.purchase_requisition_date <= sd

    End Sub

    ''' <summary>
    ''' History counterpart of the approval query, filtered on transaction_date instead.
    ''' </summary>
    Private Sub D1View_GetQueryable(ByVal s As Object, ByVal eargs As GetQueryableEventArgs)
        Dim DB = New PgDbdetail_bon_hist(lokasi_data)
        Dim dari = CDate(DARI_TANGGAL.EditValue)
        Dim sd = CDate(SD_TANGGAL.EditValue)

        ' Same inclusive range as the approval query, so both tabs share the two date editors.
        eargs.QueryableSource = From x In DB.detail_bon_hists
                         Where x.transaction_date >= dari AndAlso x.transaction_date <= sd


    End Sub
End Class
