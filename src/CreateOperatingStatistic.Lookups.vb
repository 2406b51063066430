' Fills this form's lookup editors and history grids from PostgreSQL through Npgsql. Before
' loading, the equipment and shift popups look up the s_ja row for current_user and frm, and leave
' the list unbound unless its view1 is true; the postgres user skips that check. Picking equipment
' copies its eq_register fields into text boxes, and EGI or EGI1 then filters the statistic-type
' lists. aturD1 rebuilds the two history grids through aturD0 and then sets which value fields and
' buttons are enabled for the chosen equipment, type, date and shift. All handlers share the CMD,
' myConnection and ifs fields, so each one overwrites what the previous one left there.
Imports DevExpress.Data.Linq
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql
Imports MyApp.Shared

Partial Public Class CreateOperatingStatistic
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each popup unbinds and disposes the previous instant-feedback source before building a new
    ''' one, so repeated popups do not accumulate live sources.
    ''' </summary>
    Private Sub EQUIP_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles EQUIP.QueryPopUp
        Dim oldIfs = TryCast(EQUIP.Properties.DataSource, LinqInstantFeedbackSource)
        EQUIP.Properties.DataSource = Nothing
        If oldIfs IsNot Nothing Then oldIfs.Dispose()
        ' The postgres user goes straight to loading. Any other user needs an s_ja row for
        ' current_user and frm whose view1 is true; otherwise the handler returns with DataSource
        ' still Nothing.
        If GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            ' If(frm, "") keeps the parameter from being Nothing when frm is unset.
            CMD.Parameters.AddWithValue("@frm", If(frm, ""))
            Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If oDT.Read Then
                ' These exits happen before the Try, so its Finally block would not run; each exit
                ' closes the connection itself.
                If oDT("view1") = False Then
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            ' ifs is a form-level field also written by EQUIP1_QueryPopUp and aturD3, so it always
            ' holds the most recent source. The editor keeps its own reference through DataSource.
            ifs = New LinqInstantFeedbackSource()
            ifs.KeyExpression = "equipment_number"
            ' GetQueryable can fire many times. Each call opens a new PgDbStandartJob on
            ' lokasi_data and parks it in eargs.Tag, so DismissQueryable can dispose exactly that
            ' context when its query is finished.
            AddHandler ifs.GetQueryable, Sub(s, eargs)
                                             Dim dataContext = New PgDbStandartJob(lokasi_data)
                                             eargs.QueryableSource = dataContext.eq_register_sederhanas
                                             eargs.Tag = dataContext
                                         End Sub
            AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                                 Dim ctx = TryCast(eargs.Tag, IDisposable)
                                                 If ctx IsNot Nothing Then ctx.Dispose()
                                             End Sub
            EQUIP.Properties.DataSource = ifs
            ' Display and value are both equipment_number, so EditValue is the equipment number
            ' that EQUIP_EditValueChanged looks up.
            EQUIP.Properties.DisplayMember = "equipment_number"
            EQUIP.Properties.ValueMember = "equipment_number"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Closes the connection used by the s_ja check; the instant-feedback source queries
            ' through its own data contexts, not myConnection.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as EQUIP_QueryPopUp, but it binds EQUIP1; both handlers write the shared ifs
    ''' field.
    ''' </summary>
    Private Sub EQUIP1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles EQUIP1.QueryPopUp
        Dim oldIfs = TryCast(EQUIP1.Properties.DataSource, LinqInstantFeedbackSource)
        EQUIP1.Properties.DataSource = Nothing
        If oldIfs IsNot Nothing Then oldIfs.Dispose()
        If GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", If(frm, ""))
            Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If oDT.Read Then
                If oDT("view1") = False Then
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            ifs = New LinqInstantFeedbackSource()
            ifs.KeyExpression = "equipment_number"
            AddHandler ifs.GetQueryable, Sub(s, eargs)
                                             Dim dataContext = New PgDbStandartJob(lokasi_data)
                                             eargs.QueryableSource = dataContext.eq_register_sederhanas
                                             eargs.Tag = dataContext
                                         End Sub
            AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                                 Dim ctx = TryCast(eargs.Tag, IDisposable)
                                                 If ctx IsNot Nothing Then ctx.Dispose()
                                             End Sub
            EQUIP1.Properties.DataSource = ifs
            EQUIP1.Properties.DisplayMember = "equipment_number"
            EQUIP1.Properties.ValueMember = "equipment_number"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' While mulai equals "1", changes are ignored entirely: nothing is cleared or looked up.
    ''' </summary>
    Private Sub EQUIP_EditValueChanged(sender As Object, e As EventArgs) _
        Handles EQUIP.EditValueChanged
        If mulai = "1" Then
            Exit Sub
        End If
        ' The boxes are cleared first, so an equipment number with no eq_register row leaves them
        ' blank instead of showing the previous equipment's details.
        EGI.Text = ""
        PLANT_NUMBER.Text = ""
        DESC1.Text = ""
        DESC2.Text = ""
        BukaKoneksi()
        CMD = New NpgsqlCommand("select egi_level, plant_number, desc1, desc2 from eq_register where equipment_number = @equip", myConnection)
        ' A cleared editor sends DBNull. In SQL, equality with NULL matches no row, so the boxes
        ' stay empty.
        CMD.Parameters.AddWithValue("@equip", If(EQUIP.EditValue, DBNull.Value))
        Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If oDT.Read Then
            PLANT_NUMBER.Text = oDT("plant_number").ToString
            DESC1.Text = oDT("desc1").ToString
            DESC2.Text = oDT("desc2").ToString
            ' EGI.Text later filters the STATISTIC_TYPE list and the max_statistic lookup in
            ' aturD1.
            EGI.Text = oDT("egi_level").ToString
        End If
    End Sub

    ''' <summary>
    ''' Unlike the EQUIP handler, this one uses an inner join to egi_statistic. Equipment whose
    ''' egi_level has no egi_statistic row returns nothing, leaving every box blank and
    ''' DAYS_FOR_AVERAGE at "0". If several egi_statistic rows share that egi, only the first row
    ''' read is used.
    ''' </summary>
    Private Sub EQUIP1_EditValueChanged(sender As Object, e As EventArgs) _
        Handles EQUIP1.EditValueChanged
        If mulai = "1" Then
            Exit Sub
        End If
        EGI1.Text = ""
        PLANT_NUMBER1.Text = ""
        DESC11.Text = ""
        DESC21.Text = ""
        DAYS_FOR_AVERAGE.Text = "0"
        BukaKoneksi()
        CMD = New NpgsqlCommand("select eq_register.egi_level, 
            eq_register.plant_number, 
            eq_register.desc1, 
            eq_register.desc2,
            egi_statistic.days_for_average
        from eq_register 
            join egi_statistic on eq_register.egi_level = egi_statistic.egi
        where eq_register.equipment_number = @equip", myConnection)
        CMD.Parameters.AddWithValue("@equip", If(EQUIP1.EditValue, DBNull.Value))
        Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If oDT.Read Then
            PLANT_NUMBER1.Text = oDT("plant_number").ToString
            DESC11.Text = oDT("desc1").ToString
            DESC21.Text = oDT("desc2").ToString
            EGI1.Text = oDT("egi_level").ToString
            DAYS_FOR_AVERAGE.Text = oDT("days_for_average").ToString
        End If
    End Sub

    ''' <summary>
    ''' The shift list is read into an in-memory table from the shift table, ordered by kode. Each
    ''' entry displays as "kode - keterangan" and returns kode as its value.
    ''' </summary>
    Private Sub SHIFT_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles SHIFT.QueryPopUp
        SHIFT.Properties.DataSource = Nothing
        If GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", If(frm, ""))
            Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If oDT.Read Then
                If oDT("view1") = False Then
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            BukaKoneksi()
            Dim dap As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from shift order by kode asc", myConnection)
            Dim ds As New DataSet
            ' "sales" is only the key used to fetch the filled table back on the next line.
            dap.Fill(ds, "sales")
            SHIFT.Properties.DataSource = ds.Tables("sales")
            SHIFT.Properties.DisplayMember = "keterangan"
            SHIFT.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This lookup has no s_ja check. It lists the eq_warranty codes linked to EGI.Text through
    ''' egi_statistic, so it stays empty until EQUIP_EditValueChanged has filled EGI. For example,
    ''' an egi with two egi_statistic rows yields two entries.
    ''' </summary>
    Private Sub STATISTIC_TYPE_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles STATISTIC_TYPE.QueryPopUp
        STATISTIC_TYPE.Properties.DataSource = Nothing
        Try
            BukaKoneksi()
            Dim dap As New NpgsqlDataAdapter("Select eq_warranty.kode, 
                CONCAT(eq_warranty.kode, ' - ', eq_warranty.keterangan) as keterangan
            from egi_statistic 
                join eq_warranty on egi_statistic.statistic_type = eq_warranty.kode
            where egi_statistic.egi = @egi", myConnection)
            dap.SelectCommand.Parameters.AddWithValue("@egi", EGI.Text)
            Dim ds As New DataSet
            dap.Fill(ds, "sales")
            STATISTIC_TYPE.Properties.DataSource = ds.Tables("sales")
            STATISTIC_TYPE.Properties.DisplayMember = "keterangan"
            STATISTIC_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same as STATISTIC_TYPE_QueryPopUp, but filtered by EGI1.Text.
    ''' </summary>
    Private Sub STATISTIC_TYPE1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles STATISTIC_TYPE1.QueryPopUp
        STATISTIC_TYPE1.Properties.DataSource = Nothing
        Try
            BukaKoneksi()
            Dim dap As New NpgsqlDataAdapter("Select eq_warranty.kode, 
                CONCAT(eq_warranty.kode, ' - ', eq_warranty.keterangan) as keterangan
            from egi_statistic 
                join eq_warranty on egi_statistic.statistic_type = eq_warranty.kode
            where egi_statistic.egi = @egi", myConnection)
            dap.SelectCommand.Parameters.AddWithValue("@egi", EGI1.Text)
            Dim ds As New DataSet
            dap.Fill(ds, "sales")
            STATISTIC_TYPE1.Properties.DataSource = ds.Tables("sales")
            STATISTIC_TYPE1.Properties.DisplayMember = "keterangan"
            STATISTIC_TYPE1.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the operating_statistic history for EQUIP and STATISTIC_TYPE around ENTRY_DATE. The
    ''' newest five rows on or before that date go to D1View, and every row on or after it goes to
    ''' D2View. Same-date rows are then trimmed by shift, so D1View keeps only earlier shifts and
    ''' D2View only later ones. Finally it sets lastValue and firstValue from the meter_value at the
    ''' grid edges next to the entry.
    ''' </summary>
    Private Sub aturD0()
        BukaKoneksi()
        ' The limit is applied to the descending order, so it takes the five latest rows.
        ' Same-date rows count toward those five even if the loop below removes them, so fewer
        ' earlier rows may remain.
        Dim myDA As New NpgsqlDataAdapter("select entry_date,
            statistic_value,
            cumulative_value,
            meter_value,
            shift,
            entry_format,
            id
        from operating_statistic
        where equipment_number = @equip
            and statistic_type = @stype
            and entry_date <= @tanggal
        order by entry_date desc limit 5", myConnection)
        myDA.SelectCommand.Parameters.AddWithValue("@equip", If(EQUIP.EditValue, DBNull.Value))
        myDA.SelectCommand.Parameters.AddWithValue("@stype", If(STATISTIC_TYPE.EditValue, DBNull.Value))
        ' Only the date part is sent, so any time component of ENTRY_DATE does not affect which
        ' rows are fetched.
        myDA.SelectCommand.Parameters.AddWithValue("@tanggal", CDate(ENTRY_DATE.EditValue).Date)
        Dim myDS As New DataSet
        myDA.Fill(myDS, "photo1")
        D1.DataSource = myDS.Tables("photo1")
        ' Sorting by entry_date and then shift puts the entry nearest the current one at the
        ' bottom of D1View and at the top of D2View. The firstValue and lastValue reads below
        ' depend on that order.
        D1View.SortInfo.Clear()
        D1View.SortInfo.Add(D1View.Columns("entry_date"), DevExpress.Data.ColumnSortOrder.Ascending)
        D1View.SortInfo.Add(D1View.Columns("shift"), DevExpress.Data.ColumnSortOrder.Ascending)
        D1View.BestFitColumns()

        BukaKoneksi()
        Dim myDA1 As New NpgsqlDataAdapter("select entry_date,
            statistic_value,
            cumulative_value,
            meter_value,
            shift,
            entry_format,
            id
        from operating_statistic
        where equipment_number = @equip
            and statistic_type = @stype
            and entry_date >= @tanggal
        order by entry_date", myConnection)
        myDA1.SelectCommand.Parameters.AddWithValue("@equip", If(EQUIP.EditValue, DBNull.Value))
        myDA1.SelectCommand.Parameters.AddWithValue("@stype", If(STATISTIC_TYPE.EditValue, DBNull.Value))
        myDA1.SelectCommand.Parameters.AddWithValue("@tanggal", CDate(ENTRY_DATE.EditValue).Date)
        Dim myDS1 As New DataSet
        myDA1.Fill(myDS1, "photo1")
        D2.DataSource = myDS1.Tables("photo1")
        D2View.SortInfo.Clear()
        D2View.SortInfo.Add(D2View.Columns("entry_date"), DevExpress.Data.ColumnSortOrder.Ascending)
        D2View.SortInfo.Add(D2View.Columns("shift"), DevExpress.Data.ColumnSortOrder.Ascending)
        D2View.BestFitColumns()

        Dim strEntryDate As Date = CDate(ENTRY_DATE.EditValue)
        Dim strSHIFT As Integer = CInt(SHIFT.EditValue)
        Dim strTanggalTmp As Date
        Dim strShiftTmp As Integer

        ' The loop walks backwards because DeleteRow shifts the handles of the rows after it.
        ' Same-date rows whose shift is not below SHIFT are removed. With SHIFT 2, shift 1 stays
        ' and shifts 2 and 3 go. Removal affects only the bound table; this method writes nothing
        ' back to the database.
        For b = D1View.DataRowCount - 1 To 0 Step -1
            strTanggalTmp = CDate(D1View.GetRowCellValue(b, "entry_date"))
            strShiftTmp = CInt(D1View.GetRowCellValue(b, "shift"))
            ' Dates are compared as yyyy-MM-dd strings, so the time part of entry_date is ignored.
            If Format(strTanggalTmp, "yyyy-MM-dd") = Format(strEntryDate, "yyyy-MM-dd") Then
                If strSHIFT > strShiftTmp Then
                Else
                    D1View.DeleteRow(b)
                End If
            End If
        Next

        ' Mirror of the loop above: a same-date row stays in D2View only if its shift is greater
        ' than SHIFT. With SHIFT 2, only shift 3 and later remain for that date, so the current
        ' shift's own row is dropped from both grids.
        For b = D2View.DataRowCount - 1 To 0 Step -1
            strTanggalTmp = CDate(D2View.GetRowCellValue(b, "entry_date"))
            strShiftTmp = CInt(D2View.GetRowCellValue(b, "shift"))
            If Format(strTanggalTmp, "yyyy-MM-dd") = Format(strEntryDate, "yyyy-MM-dd") Then
                If strSHIFT < strShiftTmp Then
                Else
                    D2View.DeleteRow(b)
                End If
            End If
        Next

        ' Both values stay 0 when the matching grid is empty.
        firstValue = 0
        lastValue = 0

        If D1View.RowCount > 0 Then
            ' The last row of D1View is the latest entry before the current date and shift. For
            ' example, with rows dated the 1st and 3rd before an entry on the 5th, lastValue is
            ' the 3rd's meter_value.
            lastValue = D1View.GetRowCellValue(D1View.RowCount - 1, "meter_value")
        End If

        If D2View.RowCount > 0 Then
            ' Row 0 of D2View is the earliest later entry, so firstValue is the next meter
            ' reading. Any later entry disables both reset buttons.
            firstValue = D2View.GetRowCellValue(0, "meter_value")
            tombol_reset_meter.Enabled = False
            tombol_reset_meter_cumulative.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the history through aturD0, then looks for the entry matching the exact equipment,
    ''' type, date and shift. If it exists, its values fill and lock the three value fields and
    ''' modify and delete are enabled. Otherwise the fields reset to "0" and stay editable, with
    ''' process enabled. The checks that follow overwrite the reset-meter buttons, so their order
    ''' decides the final state.
    ''' </summary>
    Private Sub aturD1()
        ' Both grids are unbound first, so aturD0 binds fresh tables.
        D1.DataSource = Nothing
        D2.DataSource = Nothing
        aturD0()
        STATISTIC_VALUE.Enabled = True
        CUMULATIVE_VALUE.Enabled = True
        METER_VALUE.Enabled = True
        MAX_STATISTIC.Text = "0"
        JUMLAH_STATISTIC.Text = "0"
        BukaKoneksi()
        CMD = New NpgsqlCommand("select statistic_value, cumulative_value, meter_value, entry_format from operating_statistic
            where equipment_number = @equip
            and statistic_type = @stype
            and entry_date = @tanggal
            and SHIFT = @shift", myConnection)
        CMD.Parameters.AddWithValue("@equip", If(EQUIP.EditValue, DBNull.Value))
        CMD.Parameters.AddWithValue("@stype", If(STATISTIC_TYPE.EditValue, DBNull.Value))
        CMD.Parameters.AddWithValue("@tanggal", CDate(ENTRY_DATE.EditValue).Date)
        CMD.Parameters.AddWithValue("@shift", If(SHIFT.EditValue, DBNull.Value))
        Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If oDT.Read Then
            STATISTIC_VALUE.Text = oDT("statistic_value")
            CUMULATIVE_VALUE.Text = oDT("cumulative_value")
            METER_VALUE.Text = oDT("meter_value")
            STATISTIC_VALUE.Enabled = False
            CUMULATIVE_VALUE.Enabled = False
            METER_VALUE.Enabled = False
            tombol_proses.Enabled = False
            tombol_modify.Enabled = True
            tombol_delete.Enabled = True
            tombol_reset_meter.Enabled = False
            tombol_reset_meter_cumulative.Enabled = False
        Else
            STATISTIC_VALUE.Text = "0"
            CUMULATIVE_VALUE.Text = "0"
            METER_VALUE.Text = "0"
            STATISTIC_VALUE.Enabled = True
            CUMULATIVE_VALUE.Enabled = True
            METER_VALUE.Enabled = True
            tombol_proses.Enabled = True
            tombol_modify.Enabled = False
            tombol_delete.Enabled = False
            tombol_reset_meter.Enabled = True
            tombol_reset_meter_cumulative.Enabled = True
        End If

        ' Any row at all for this equipment and type disables opening balance and enables the
        ' reset buttons. With no rows, only opening balance is offered.
        BukaKoneksi()
        CMD = New NpgsqlCommand("select statistic_value, cumulative_value, meter_value, entry_format from operating_statistic
            where equipment_number = @equip
            and statistic_type = @stype", myConnection)
        CMD.Parameters.AddWithValue("@equip", If(EQUIP.EditValue, DBNull.Value))
        CMD.Parameters.AddWithValue("@stype", If(STATISTIC_TYPE.EditValue, DBNull.Value))
        oDT = CMD.ExecuteReader(CommandBehavior.Default)
        If oDT.Read Then
            tombol_opening_balance.Enabled = False
            tombol_reset_meter.Enabled = True
            tombol_reset_meter_cumulative.Enabled = True
        Else
            tombol_opening_balance.Enabled = True
            tombol_reset_meter.Enabled = False
            tombol_reset_meter_cumulative.Enabled = False
        End If

        ' This check has the final say on the reset buttons: whatever was set above, they end up
        ' enabled exactly when D2View has no entries after the current date and shift.
        If D2View.RowCount > 0 Then
            tombol_reset_meter.Enabled = False
            tombol_reset_meter_cumulative.Enabled = False
        Else
            tombol_reset_meter.Enabled = True
            tombol_reset_meter_cumulative.Enabled = True
        End If

        BukaKoneksi()
        ' coalesce turns a NULL max_statistic into 0. If no egi_statistic row matches,
        ' MAX_STATISTIC keeps the "0" set earlier.
        CMD = New NpgsqlCommand("select coalesce(max_statistic,0) as max_statistic from egi_statistic
            where egi = @egi
            and statistic_type = @stype", myConnection)
        CMD.Parameters.AddWithValue("@egi", EGI.Text)
        CMD.Parameters.AddWithValue("@stype", If(STATISTIC_TYPE.EditValue, DBNull.Value))
        oDT = CMD.ExecuteReader(CommandBehavior.Default)
        If oDT.Read Then
            MAX_STATISTIC.Text = oDT("max_statistic")
        End If

        BukaKoneksi()
        ' Sums statistic_value over the other shifts on the same date. For example, if shifts 1
        ' and 3 hold 4 and 6 while shift 2 is being edited, JUMLAH_STATISTIC becomes 10. SUM over
        ' no rows gives NULL, which coalesce turns into 0.
        CMD = New NpgsqlCommand("select coalesce(SUM(statistic_value),0) as total from operating_statistic
            where equipment_number = @equip
            and statistic_type = @stype
            and entry_date = @tanggal
            and SHIFT <> @shift", myConnection)
        CMD.Parameters.AddWithValue("@equip", If(EQUIP.EditValue, DBNull.Value))
        CMD.Parameters.AddWithValue("@stype", If(STATISTIC_TYPE.EditValue, DBNull.Value))
        CMD.Parameters.AddWithValue("@tanggal", CDate(ENTRY_DATE.EditValue).Date)
        CMD.Parameters.AddWithValue("@shift", If(SHIFT.EditValue, DBNull.Value))
        oDT = CMD.ExecuteReader(CommandBehavior.Default)
        If oDT.Read Then
            JUMLAH_STATISTIC.Text = oDT("total")
        End If

    End Sub

    ''' <summary>
    ''' On Error sends any failure, including one in the s_ja check, to L0, which shows
    ''' Err.Description instead of letting the error propagate. After the same view1 check as the
    ''' lookups, the method binds a new instant-feedback source keyed on id to D3.
    ''' </summary>
    Private Sub aturD3()
        On Error GoTo L0
        If GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", If(frm, ""))
            Dim oDT As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If oDT.Read Then
                If oDT("view1") = False Then
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                myConnection.Close()
                Exit Sub
            End If
        End If

        ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "id"
        ' The dismiss handler disposes eargs.Tag only when it is IDisposable, so it relies on
        ' D3_ShowGetQueryable storing its context there.
        AddHandler ifs.GetQueryable, AddressOf D3_ShowGetQueryable
        AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                             Dim ctx = TryCast(eargs.Tag, IDisposable)
                                             If ctx IsNot Nothing Then ctx.Dispose()
                                         End Sub
        D3.DataSource = ifs


        ' Exit Sub stops normal completion from falling through into the L0 handler.
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Turns off the grid's popup menus for D1View by refusing every request.
    ''' </summary>
    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) _
        Handles D1View.PopupMenuShowing
        e.Allow = False
    End Sub

    ''' <summary>
    ''' Same for D2View, so neither history grid offers a popup menu.
    ''' </summary>
    Private Sub D2View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) _
        Handles D2View.PopupMenuShowing
        e.Allow = False
    End Sub
End Class
