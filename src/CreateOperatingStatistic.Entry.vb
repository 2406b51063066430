' Records per-shift operating statistics for a piece of equipment in a PostgreSQL table, taking
' the reading in one of three forms: a statistic increment, a cumulative value or a meter value.
' Confirm checks the selection fields, then enables the entry group. Process, Delete, Opening
' Balance and Reset Meter write rows keyed by equipment, statistic type, entry date and shift.
' Save, Update and Delete also rewrite the first row of D2View through the shared ubah text so
' that its statistic_value stays equal to the difference between meter readings. Each writing
' action except Update first checks the s_ja permission row for the current user, unless nama_user
' is postgres.
Imports MyApp.Shared.GlobalConfig
Imports Npgsql
Imports NpgsqlTypes
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Partial Public Class CreateOperatingStatistic
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sends the value as text with an unspecified type, so the server converts it to the column's
    ''' type. Concatenating with "" turns Nothing into an empty string.
    ''' </summary>
    Private Shared Sub AddTextParameter(command As NpgsqlCommand, name As String, value As Object)
        command.Parameters.Add(New NpgsqlParameter(name, NpgsqlDbType.Unknown) With {.Value = CStr("" & value)})
    End Sub

    ''' <summary>
    ''' Turns the one filled field into an absolute meter reading (nilaiMeter), checks it against
    ''' lastValue, firstValue and the daily maximum, then inserts or updates the row. The branch
    ''' depends on the button caption.
    ''' </summary>
    Private Sub tombol_proses_Click(sender As Object, e As EventArgs) Handles tombol_proses.Click
        aturD0()

        Dim statVal As Decimal = 0D
        Dim cumVal As Decimal = 0D
        Dim meterVal As Decimal = 0D

        ' A field that fails to parse is left at 0, so it counts as empty in the check below.
        Decimal.TryParse(STATISTIC_VALUE.Text, statVal)
        Decimal.TryParse(CUMULATIVE_VALUE.Text, cumVal)
        Decimal.TryParse(METER_VALUE.Text, meterVal)

        '----- VALIDASI ONLY ONE -----
        Dim filledCount As Integer = 0
        ' A field counts as filled when it is nonzero. A negative entry therefore passes this
        ' count, but none of the > 0 branches below use it.
        If statVal <> 0 Then filledCount += 1
        If cumVal <> 0 Then filledCount += 1
        If meterVal <> 0 Then filledCount += 1

        If filledCount = 0 Then
            MessageBox.Show("Please fill in one of the following fields: Statistic Value, Cumulative Value, or Meter Value.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf filledCount > 1 Then
            MessageBox.Show("Only one field is allowed. Please fill in either Statistic Value, Cumulative Value, or Meter Value.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim nilaiMeter As Decimal = 0
        Dim newStatisticValue As Decimal = 0
        Dim newCumulativeValue As Decimal = 0
        Dim newMeterValue As Decimal = 0


        ' A statistic is an increment on the previous reading. For example, lastValue 100 and
        ' statVal 5 give nilaiMeter 105. Cumulative and meter entries are already absolute
        ' readings.
        If statVal > 0 Then
            nilaiMeter = lastValue + statVal
        End If

        If cumVal > 0 Then
            nilaiMeter = cumVal
        End If

        If meterVal > 0 Then
            nilaiMeter = meterVal
        End If

        ' Together with the next check, this keeps the reading strictly between lastValue and
        ' firstValue whenever those are positive. With lastValue 100 and firstValue 120, only 100
        ' < nilaiMeter < 120 passes.
        If firstValue > 0 Then
            If nilaiMeter >= firstValue Then
                MessageBox.Show("The entered value cannot exceed the Meter Value.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        If lastValue > 0 Then
            If nilaiMeter <= lastValue Then
                MessageBox.Show("The entered value cannot exceed the Meter Value.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        ' All three stored values come from the one reading. For example, nilaiMeter 105 with
        ' lastValue 100 stores statistic 5, cumulative 105 and meter 105.
        newStatisticValue = nilaiMeter - lastValue
        newCumulativeValue = nilaiMeter
        newMeterValue = nilaiMeter

        ' Row key made of equipment, statistic type, date and shift. Insert, update and delete all
        ' rebuild it this way, so the form fields must still hold the same selection.
        Dim id As String = EQUIP.EditValue & STATISTIC_TYPE.EditValue & Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd") & SHIFT.EditValue

        '----- mengisi entry_format ----'
        Dim entry_format As String = ""
        ' Only one of these can be true after the count check, so entry_format names the single
        ' field used.
        If statVal > 0 Then entry_format = "Statistic"
        If cumVal > 0 Then entry_format = "Cumulative"
        If meterVal > 0 Then entry_format = "Meter"

        ' ubah is appended to the main statement so that both run in one command. When D2View has
        ' a row, its statistic_value is recomputed from the new reading. For example, a
        ' meter_value of 120 there and nilaiMeter 105 give 15.
        ubah = ""
        If D2View.RowCount > 0 Then
            Dim telusuri As Decimal = D2View.GetRowCellValue(0, "meter_value") - nilaiMeter
            ubah = "update operating_statistic set statistic_value = '" & telusuri.ToString(Globalization.CultureInfo.InvariantCulture) & "' 
                where id = '" & Replace(CStr(D2View.GetRowCellValue(0, "id") & ""), "'", "''") & "';"
        End If

        ' A MAX_STATISTIC of 0 or less disables this limit. Otherwise, with a maximum of 24,
        ' JUMLAH_STATISTIC 20 and a new statistic of 5, the total of 25 aborts the process.
        If Convert.ToDecimal(MAX_STATISTIC.EditValue) > 0 Then
            Dim total_telusuri As Decimal = Convert.ToDecimal(JUMLAH_STATISTIC.EditValue) + Val(newStatisticValue)
            If Convert.ToDecimal(MAX_STATISTIC.EditValue) < Val(total_telusuri) Then
                MsgBox("Value exceeds today’s total statistics. Cannot continue process.", vbExclamation, "Validation")
                Exit Sub
            End If
        End If

        '----- PROSES DATA -----'
        If tombol_proses.Text = "Save" Then
            ' Saving requires the simpan flag on the user's s_ja row for this form (frm). A
            ' missing row locks the action too.
            If Not nama_user = "postgres" Then
                Call BukaKoneksi()
                Dim RD1 As NpgsqlDataReader
                Dim cmd1 As New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                AddTextParameter(cmd1, "kode2", frm)
                RD1 = cmd1.ExecuteReader(CommandBehavior.Default)
                If RD1.Read = True Then
                    If RD1!simpan = False Then
                        XtraMessageBox.Show("Access Locked")
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            End If
            Dim isi_sql As String

            '----- PROSES INSERT -----'
            isi_sql = "INSERT INTO operating_statistic 
            (equipment_number, statistic_type, entry_date, shift,
                statistic_value, cumulative_value, meter_value, entry_format, id) 
            VALUES (
                @equipment_number,
                @statistic_type,
                @entry_date,
                @shift,
                @statistic_value,
                @cumulative_value,
                @meter_value,
                @entry_format,
                @id
            );"

            Call BukaKoneksi()
            ' The insert and the optional ubah update run together as one command text.
            Dim cleanQuery As New NpgsqlCommand(isi_sql & ubah, myConnection)
            AddTextParameter(cleanQuery, "equipment_number", EQUIP.EditValue)
            AddTextParameter(cleanQuery, "statistic_type", STATISTIC_TYPE.EditValue)
            AddTextParameter(cleanQuery, "entry_date", Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd"))
            AddTextParameter(cleanQuery, "shift", SHIFT.EditValue)
            ' Numeric values are added as typed parameters; the text fields go through
            ' AddTextParameter.
            cleanQuery.Parameters.AddWithValue("statistic_value", newStatisticValue)
            cleanQuery.Parameters.AddWithValue("cumulative_value", newCumulativeValue)
            cleanQuery.Parameters.AddWithValue("meter_value", newMeterValue)
            AddTextParameter(cleanQuery, "entry_format", entry_format)
            AddTextParameter(cleanQuery, "id", id)
            cleanQuery.ExecuteNonQuery()

            MsgBox("Success", , Nothing)
            Call aturD1()
        End If

        '----- PROSES UPDATE -----'
        If tombol_proses.Text = "Update" Then
            ' Updates the row matching the rebuilt key. Unlike Save, this branch does no s_ja
            ' check here; tombol_modify does the edit check before switching to Update.
            Dim updateQuery As String = "
            UPDATE operating_statistic 
            SET
                statistic_value  = @statistic_value,
                cumulative_value = @cumulative_value,
                meter_value      = @meter_value,
                entry_format     = @entry_format
            WHERE id = @id;"
            Call BukaKoneksi()
            ' The neighbour-row statistic in ubah is rewritten along with this row.
            Dim cleanQuery As New NpgsqlCommand(updateQuery & ubah, myConnection)
            cleanQuery.Parameters.AddWithValue("statistic_value", newStatisticValue)
            cleanQuery.Parameters.AddWithValue("cumulative_value", newCumulativeValue)
            cleanQuery.Parameters.AddWithValue("meter_value", newMeterValue)
            AddTextParameter(cleanQuery, "entry_format", entry_format)
            AddTextParameter(cleanQuery, "id", id)
            cleanQuery.ExecuteNonQuery()

            MsgBox("Success", , Nothing)
            Call aturD1()
        End If
    End Sub

    ''' <summary>
    ''' All four selection fields must be filled and the date must not be after today. Only then is
    ''' the selection group G1 locked and the entry group G2 opened.
    ''' </summary>
    Private Sub tombol_comfirm_Click(sender As Object, e As EventArgs) Handles tombol_comfirm.Click
        If EGI.Text = "" Then MsgBox("CHOSEE EQUIP OR EGI", , Nothing) : Exit Sub
        If STATISTIC_TYPE.Text = "" Then MsgBox("CHOSEE STATISTIC TYPE", , Nothing) : Exit Sub
        If ENTRY_DATE.Text = "" Then MsgBox("CHOSEE ENTRY DATE", , Nothing) : Exit Sub
        If SHIFT.Text = "" Then MsgBox("CHOSEE SHIFT", , Nothing) : Exit Sub
        ' Only the date part is compared, so any time of day on today's date is accepted.
        Dim entryDate As Date = CDate(ENTRY_DATE.EditValue).Date
        If entryDate > Date.Now.Date Then
            MsgBox("The date cannot be greater than today!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If
        G1.Enabled = False
        G2.Enabled = True
        Call aturD1()
    End Sub

    ''' <summary>
    ''' Returns the form to selection mode. The next process is an insert, and the three inputs are
    ''' set back to zero so the one-field rule starts fresh.
    ''' </summary>
    Private Sub tombol_new_Click(sender As Object, e As EventArgs) Handles tombol_new.Click
        G1.Enabled = True
        G2.Enabled = False
        tombol_proses.Text = "Save"

        D1.DataSource = Nothing
        D2.DataSource = Nothing

        STATISTIC_VALUE.Text = "0"
        CUMULATIVE_VALUE.Text = "0"
        METER_VALUE.Text = "0"
    End Sub

    ''' <summary>
    ''' Needs the edit flag on the user's s_ja row. It then switches the process button to Update
    ''' and opens the value fields for a new single entry.
    ''' </summary>
    Private Sub tombol_modify_Click(sender As Object, e As EventArgs) Handles tombol_modify.Click
        If Not nama_user = "postgres" Then
            Call BukaKoneksi()
            Dim RD1 As NpgsqlDataReader
            Dim cmd1 As New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            AddTextParameter(cmd1, "kode2", frm)
            RD1 = cmd1.ExecuteReader(CommandBehavior.Default)
            If RD1.Read = True Then
                If RD1!edit = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        tombol_proses.Enabled = True
        tombol_reset_meter.Enabled = True
        tombol_reset_meter_cumulative.Enabled = True
        tombol_proses.Text = "Update"
        STATISTIC_VALUE.Text = "0"
        CUMULATIVE_VALUE.Text = "0"
        METER_VALUE.Text = "0"
        STATISTIC_VALUE.Enabled = True
        CUMULATIVE_VALUE.Enabled = True
        METER_VALUE.Enabled = True
    End Sub

    ''' <summary>
    ''' Deleting needs the hapus flag. This check runs before the error handler is set, so errors
    ''' raised in it are not shown through err1.
    ''' </summary>
    Private Sub tombol_delete_Click(sender As Object, e As EventArgs) Handles tombol_delete.Click
        If Not nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            AddTextParameter(CMD, "kode2", frm)
            Dim RD1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If RD1.Read = True Then
                If RD1!hapus = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' From here on, any runtime error jumps to err1 and shows its description instead of
        ' propagating.
        On Error GoTo err1
        Dim hapus = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        If hapus = vbYes Then
            Dim p_key As String

            Call aturD0()

            ' Same key as in tombol_proses_Click, so the row for the current selection is removed.
            p_key = "" & EQUIP.EditValue & STATISTIC_TYPE.EditValue & Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd") & SHIFT.EditValue & ""

            ubah = ""
            If D2View.RowCount > 0 Then
                ' With this row gone, the first D2View row's statistic is measured from lastValue
                ' instead. For example, its meter_value 120 minus lastValue 100 gives 20.
                Dim telusuri As Decimal = D2View.GetRowCellValue(0, "meter_value") - lastValue
                ubah = "update operating_statistic set statistic_value = '" & telusuri.ToString(Globalization.CultureInfo.InvariantCulture) & "' 
                where id = '" & Replace(CStr(D2View.GetRowCellValue(0, "id") & ""), "'", "''") & "';"
            End If

            Call BukaKoneksi()
            Dim sql1 As String = "delete from operating_statistic where id = @id;"

            CMD = New NpgsqlCommand(sql1 & ubah, myConnection)
            AddTextParameter(CMD, "id", p_key)
            CMD.ExecuteNonQuery()

            MsgBox("Erase Data Successfully", , Nothing)
            ' After a delete the key is free again, so the next process is an insert.
            tombol_proses.Text = "Save"
            Call aturD1()
        End If
        Exit Sub
err1:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Needs the simpan flag. It inserts a starting row with statistic 0, the entered cumulative
    ''' and meter values, and the fixed format text. The one-field and range checks of the process
    ''' button are not applied.
    ''' </summary>
    Private Sub tombol_opening_balance_Click(sender As Object, e As EventArgs) Handles tombol_opening_balance.Click
        If Not nama_user = "postgres" Then
            Call BukaKoneksi()
            Dim RD1 As NpgsqlDataReader
            Dim cmd1 As New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            AddTextParameter(cmd1, "kode2", frm)
            RD1 = cmd1.ExecuteReader(CommandBehavior.Default)
            If RD1.Read = True Then
                If RD1!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        Dim cumulativeValue As Decimal = 0
        Dim meterValue As Decimal = 0

        ' Unparsable input is stored as 0.
        Decimal.TryParse(CUMULATIVE_VALUE.Text, cumulativeValue)
        Decimal.TryParse(METER_VALUE.Text, meterValue)

        Dim id As String = EQUIP.EditValue & STATISTIC_TYPE.EditValue & Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd") & SHIFT.EditValue

        Dim sqlText As String = "INSERT INTO operating_statistic 
            (equipment_number, statistic_type, entry_date, shift,
                statistic_value, cumulative_value, meter_value, entry_format, id) 
            VALUES (
                @equipment_number,
                @statistic_type,
                @entry_date,
                @shift,
                " & 0 & ",
                @cumulative_value,
                @meter_value,
                '" & "Statistical Opening Balance" & "',
                @id
            );"


        Call BukaKoneksi()
        Dim cleanQuery As New NpgsqlCommand(sqlText, myConnection)
        AddTextParameter(cleanQuery, "equipment_number", EQUIP.EditValue)
        AddTextParameter(cleanQuery, "statistic_type", STATISTIC_TYPE.EditValue)
        AddTextParameter(cleanQuery, "entry_date", Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd"))
        AddTextParameter(cleanQuery, "shift", SHIFT.EditValue)
        cleanQuery.Parameters.AddWithValue("cumulative_value", cumulativeValue)
        cleanQuery.Parameters.AddWithValue("meter_value", meterValue)
        AddTextParameter(cleanQuery, "id", id)
        cleanQuery.ExecuteNonQuery()

        MsgBox("Success", , Nothing)
        Call aturD1()

    End Sub

    ''' <summary>
    ''' Needs the simpan flag. It inserts a row for the current key whose cumulative value carries
    ''' lastValue forward, while the statistic and meter are written as 0 and the format is Reset
    ''' Meter.
    ''' </summary>
    Private Sub tombol_reset_meter_Click(sender As Object, e As EventArgs) Handles tombol_reset_meter.Click
        If Not nama_user = "postgres" Then
            Call BukaKoneksi()
            Dim RD1 As NpgsqlDataReader
            Dim cmd1 As New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            AddTextParameter(cmd1, "kode2", frm)
            RD1 = cmd1.ExecuteReader(CommandBehavior.Default)
            If RD1.Read = True Then
                If RD1!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        ' lastValue is used as it stands when the button is pressed; this handler does not call
        ' aturD0 first.
        Dim cumulativeValue As Decimal = lastValue

        Dim id As String = EQUIP.EditValue & STATISTIC_TYPE.EditValue & Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd") & SHIFT.EditValue

        Dim sqlText As String = "INSERT INTO operating_statistic 
            (equipment_number, statistic_type, entry_date, shift,
                statistic_value, cumulative_value, meter_value, entry_format, id) 
            VALUES (
                @equipment_number,
                @statistic_type,
                @entry_date,
                @shift,
                " & 0 & ",
                @cumulative_value,
                " & 0 & ",
                '" & "Reset Meter" & "',
                @id
            );"


        Call BukaKoneksi()
        Dim cleanQuery As New NpgsqlCommand(sqlText, myConnection)
        AddTextParameter(cleanQuery, "equipment_number", EQUIP.EditValue)
        AddTextParameter(cleanQuery, "statistic_type", STATISTIC_TYPE.EditValue)
        AddTextParameter(cleanQuery, "entry_date", Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd"))
        AddTextParameter(cleanQuery, "shift", SHIFT.EditValue)
        cleanQuery.Parameters.AddWithValue("cumulative_value", cumulativeValue)
        AddTextParameter(cleanQuery, "id", id)
        cleanQuery.ExecuteNonQuery()

        MsgBox("Success", , Nothing)
        Call aturD1()
    End Sub


End Class
