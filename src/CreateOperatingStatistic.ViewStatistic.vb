' Records and reviews operating statistics for a piece of equipment on a DevExpress form. The
' reset button checks the user's save permission, then inserts a zeroed row whose id joins
' equipment, statistic type, date and shift. The confirm button checks the selections, sets the
' grid sort, loads the grid and computes an average over a configured number of days. It then
' disables G3 until SimpleButton1 re-enables it and clears the results. The grid rows come from
' D3_ShowGetQueryable through a linq2db query on the statistics view.
Imports DevExpress.XtraEditors
Imports MyApp.Shared
Imports Npgsql
Imports NpgsqlTypes

Partial Public Class CreateOperatingStatistic
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string and any other value into its text, and the
    ''' Unknown type leaves PostgreSQL to infer the column type from that text.
    ''' </summary>
    Private Shared Function ParameterTeks(nama As String, nilai As Object) As NpgsqlParameter
        Return New NpgsqlParameter(nama, NpgsqlDbType.Unknown) With {.Value = nilai & ""}
    End Function

    Private Sub tombol_reset_meter_cumulative_Click(sender As Object, e As EventArgs) Handles tombol_reset_meter_cumulative.Click
        ' The "postgres" user skips the check. Any other user needs a row in s_ja for current_user
        ' and this form with simpan true; a missing row is locked the same as simpan false.
        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim hakAkses As NpgsqlCommand = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            hakAkses.Parameters.Add(ParameterTeks("@frm", frm))
            Dim hakAksesA As NpgsqlDataReader
            hakAksesA = hakAkses.ExecuteReader(CommandBehavior.Default)
            If hakAksesA.Read Then
                If hakAksesA.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        ' The id joins the parts with no separators, e.g. equipment E1, type T, the date as
        ' yyyy-MM-dd and shift 1 give E1T, then the date, then 1.
        Dim Statistic_Id As String = EQUIP.EditValue & STATISTIC_TYPE.EditValue & Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd") & SHIFT.EditValue
        ' Statistic, cumulative and meter values are written as literal zeros, and the entry
        ' format marks the row as a reset.
        Dim str As String = "INSERT INTO operating_statistic 
            (equipment_number, statistic_type, entry_date, shift,
                statistic_value, cumulative_value, meter_value, entry_format, id) 
            VALUES (
                @equipment_number,
                @statistic_type,
                @entry_date,
                @shift,
                " & 0 & ",
                " & 0 & ",
                " & 0 & ",
                '" & "Reset Meter and Cumulative" & "',
                @id
            );"

        BukaKoneksi()

        Dim command2 As New NpgsqlCommand(str, myConnection)
        command2.Parameters.Add(ParameterTeks("@equipment_number", EQUIP.EditValue))
        command2.Parameters.Add(ParameterTeks("@statistic_type", STATISTIC_TYPE.EditValue))
        command2.Parameters.Add(ParameterTeks("@entry_date", Format(CDate(ENTRY_DATE.EditValue), "yyyy-MM-dd")))
        command2.Parameters.Add(ParameterTeks("@shift", SHIFT.EditValue))
        command2.Parameters.Add(ParameterTeks("@id", Statistic_Id))
        command2.ExecuteNonQuery()
        MsgBox("Success")
        aturD1()
    End Sub

    Private Sub tombol_comfirm1_Click(sender As Object, e As EventArgs) Handles tombol_comfirm1.Click
        ' The previous grid and average are cleared first, so a failed check leaves nothing stale
        ' on screen.
        D3.DataSource = Nothing
        AVERAGE_STATISTIC.Text = "0"

        If EQUIP1.Text = "" Then
            MsgBox("CHOSEE EQUIPMENT")
            Exit Sub
        End If

        If STATISTIC_TYPE1.Text = "" Then
            MsgBox("CHOSEE STATISTIC TYPE")
            Exit Sub
        End If

        ' The sort is cleared before it is rebuilt; otherwise the new entry_date and shift orders
        ' would stack on the old ones.
        D3View.SortInfo.Clear()
        If chkReversal.Checked = True Then
            D3View.SortInfo.Add(D3View.Columns("entry_date"), DevExpress.Data.ColumnSortOrder.Descending)
            D3View.SortInfo.Add(D3View.Columns("shift"), DevExpress.Data.ColumnSortOrder.Descending)
        Else
            D3View.SortInfo.Add(D3View.Columns("entry_date"), DevExpress.Data.ColumnSortOrder.Ascending)
            D3View.SortInfo.Add(D3View.Columns("shift"), DevExpress.Data.ColumnSortOrder.Ascending)
        End If

        aturD3()

        BukaKoneksi()
        ' The days for the average are those of the chosen statistic type of the EGI.
        CMD = New NpgsqlCommand("select days_for_average from egi_statistic where egi = @egi and statistic_type = @statistic_type", myConnection)
        CMD.Parameters.AddWithValue("@egi", EGI1.Text)
        CMD.Parameters.AddWithValue("@statistic_type", STATISTIC_TYPE1.EditValue.ToString)
        ' The scalar is prefixed with "" so a missing egi_statistic row gives Val("") = 0 instead
        ' of an error.
        DAYS_FOR_AVERAGE.Text = Val("" & CMD.ExecuteScalar()).ToString
        ' The window runs from days-1 back to today, so it spans exactly N dates, e.g. 7 covers
        ' current_date - 6 days through today. The sum is divided by N, and coalesce gives 0 when
        ' no rows match.
        Dim QUERY As String = "SELECT coalesce(SUM(statistic_value) / @days,0) AS avg
        FROM operating_statistic
        WHERE equipment_number = @equipment_number
            and statistic_type = @statistic_type
            and entry_date BETWEEN current_date - interval '" & Val(DAYS_FOR_AVERAGE.Text) - 1 & "days" & "' AND current_date"

        CMD = New NpgsqlCommand(QUERY, myConnection)
        CMD.Parameters.Add(ParameterTeks("@days", DAYS_FOR_AVERAGE.Text))
        CMD.Parameters.Add(ParameterTeks("@equipment_number", EQUIP1.EditValue))
        CMD.Parameters.Add(ParameterTeks("@statistic_type", STATISTIC_TYPE1.EditValue))
        Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If DR.Read Then
            ' A sum of 100 over 7 days shows 14.29.
            AVERAGE_STATISTIC.Text = Math.Round(DR("avg"), 2)
        Else
            AVERAGE_STATISTIC.Text = "0"
        End If

        ' G3 stays locked after a confirm until SimpleButton1 enables it again.
        G3.Enabled = False
    End Sub

    Private Sub D3View_AsyncCompleted(sender As Object, e As EventArgs) Handles D3View.AsyncCompleted
        D3View.BestFitColumns()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        G3.Enabled = True
        D3.DataSource = Nothing
        AVERAGE_STATISTIC.Text = "0"
    End Sub

    Private Sub D3_ShowGetQueryable(ByVal s As Object, ByVal eargs As DevExpress.Data.Linq.GetQueryableEventArgs)
        Dim PgDb As New PgDbOperationStatistic(lokasi_data)
        ' A null selection becomes "" so the query always compares against a string.
        Dim equipNumber = (If(EQUIP1.EditValue, "")).ToString
        Dim sttype = (If(STATISTIC_TYPE1.EditValue, "")).ToString

        eargs.QueryableSource =
        From x In PgDb.OperationStatistics
        Where x.equipment_number = equipNumber AndAlso x.statistic_type = sttype
        ' The connection goes into Tag so it stays with the query that the grid uses.
        eargs.Tag = PgDb
    End Sub
End Class
