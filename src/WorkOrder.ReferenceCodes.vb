' Builds and fills the work order's reference-code editors and binds the reference-data lookups.
' Each lookup editor fills itself from a table when its popup is about to open. map_code reads the
' field definitions from t3 and creates one editor per field on PC2, naming each editor after the
' field's kode. IsiControlDariGrid then reads the saved wo_reff_code rows for WORK_ORDER_NO.Text
' and matches them to those editors by name, so map_code must run first. SetControlValue and
' ClearControlValue write those values into the editors by type, and the two tab handlers pass
' each selected page index to its display routine.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports MyApp.Shared.Database
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reloads the list on every popup, so it shows the table as it is when the popup opens. The
    ''' editor shows keterangan and stores kode. The DataSet table name "sales" is only a local key
    ''' that the next lines read back. On error only a message box appears; e.Cancel is left
    ''' unchanged.
    ''' </summary>
    Private Sub RESOURCE_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles RESOURCE_TYPE.QueryPopUp
        Dim sqlConnection As NpgsqlDataAdapter
        Try
            BukaKoneksi()
            sqlConnection = New NpgsqlDataAdapter("Select kode, keterangan 
                from resource_type order by kode asc", myConnection)
            Dim dts As New DataSet
            sqlConnection.Fill(dts, "sales")
            RESOURCE_TYPE.Properties.DataSource = dts.Tables("sales")
            RESOURCE_TYPE.Properties.DisplayMember = "keterangan"
            RESOURCE_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
        Finally
            ' myConnection is closed only if it is open, so a failure before the connection opens
            ' does not throw again inside Finally.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same load-on-popup pattern as RESOURCE_TYPE, reading eq_type.
    ''' </summary>
    Private Sub EQUIPMENT_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EQUIPMENT_TYPE.QueryPopUp
        Dim sqlConnection As NpgsqlDataAdapter
        Try
            BukaKoneksi()
            sqlConnection = New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_type order by kode asc", myConnection)
            Dim dts As New DataSet
            sqlConnection.Fill(dts, "sales")
            EQUIPMENT_TYPE.Properties.DataSource = dts.Tables("sales")
            EQUIPMENT_TYPE.Properties.DisplayMember = "keterangan"
            EQUIPMENT_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' satuan is both the display and the value member, so the stored value is the unit text
    ''' itself. The query has no ORDER BY, so rows appear in whatever order the database returns
    ''' them.
    ''' </summary>
    Private Sub UOM_QueryPopUp(sender As Object, e As CancelEventArgs) Handles UOM.QueryPopUp
        Dim sqlConnection As NpgsqlDataAdapter
        Try
            BukaKoneksi()
            sqlConnection = New NpgsqlDataAdapter("Select satuan from satuan", myConnection)
            Dim dts As New DataSet
            sqlConnection.Fill(dts, "sales")
            UOM.Properties.DataSource = dts.Tables("sales")
            UOM.Properties.DisplayMember = "satuan"
            UOM.Properties.ValueMember = "satuan"
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same load-on-popup pattern, reading eq_custodian.
    ''' </summary>
    Private Sub ASSIGN_PERSON_QueryPopUp(sender As Object, e As CancelEventArgs) Handles ASSIGN_PERSON.QueryPopUp
        Dim sqlConnection As NpgsqlDataAdapter
        Try
            BukaKoneksi()
            sqlConnection = New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)
            Dim dts As New DataSet
            sqlConnection.Fill(dts, "sales")
            ASSIGN_PERSON.Properties.DataSource = dts.Tables("sales")
            ASSIGN_PERSON.Properties.DisplayMember = "keterangan"
            ASSIGN_PERSON.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds PC2 from the t3 rows whose table_reff equals the fixed literal. A row whose
    ''' tipe_data matches none of the cases produces no editor. The Try has no Catch, so a query
    ''' error reaches the caller after myConnection is closed.
    ''' </summary>
    Private Sub map_code()
        ' Disposing a WinForms control removes it from its parent's Controls collection, so the
        ' count drops on each pass and the loop ends once the panel is empty.
        Do While PC2.Controls.Count > 0
            PC2.Controls(0).Dispose()
        Loop
        PC2.Controls.Clear()
        Try
        BukaKoneksi()

        Dim dt As New DataTable()
        Dim sqlText = "SELECT * FROM t3 WHERE table_reff = 'Work Order / Standart Job'"
        Dim i As Integer

        Using cmd As New NpgsqlCommand(sqlText, myConnection)
            Dim da As New NpgsqlDataAdapter(cmd)
            da.Fill(dt)
        End Using

        ' i is the running top position in pixels for the next editor, starting 10 px below the
        ' panel's top edge.
        i = 10

        BukaKoneksi()
        For Each row As DataRow In dt.Rows
            Dim namaField As String = row("nama_field").ToString()
            Dim tipeData As String = row("tipe_data").ToString()
            Dim ctrl As Control = Nothing

            Select Case tipeData
                Case "TEXT"
                    Dim input As New TextEdit()
                    input.Name = row("kode").ToString()
                    ' With advanced mode on, the field name appears as the editor's own built-in
                    ' label, so no separate Label control is added.
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    input.EnterMoveNextControl = True
                    ctrl = input

                Case "DATE"
                    Dim input As New DateEdit()
                    input.Name = row("kode").ToString()
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    ' The mask also serves as the display format, and the DBNull EditValue leaves
                    ' the field blank instead of showing a default date.
                    input.Properties.Mask.UseMaskAsDisplayFormat = True
                    input.Properties.Mask.EditMask = "dd-MMM-yyyy"
                    input.EditValue = DBNull.Value
                    input.EnterMoveNextControl = True
                    ctrl = input

                Case "TIME"
                    Dim input As New TimeEdit()
                    input.Name = row("kode").ToString()
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    ' The time mask uses the 24-hour clock, which SetControlValue sets again when
                    ' it loads a value.
                    input.Properties.Mask.EditMask = "HH:mm:ss"
                    input.Properties.Mask.UseMaskAsDisplayFormat = True
                    input.EditValue = DBNull.Value
                    input.EnterMoveNextControl = True
                    ctrl = input

                Case "MEMO"
                    Dim input As New MemoEdit()
                    input.Name = row("kode").ToString()
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    ' The fixed height of 100 makes the layout step 110 px for memo fields.
                    input.Height = 100
                    input.EnterMoveNextControl = True
                    ctrl = input

                Case "INTEGER"
                    Dim input As New SpinEdit()
                    input.Name = row("kode").ToString()
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    ' n0 together with IsFloatValue False limits the editor to whole numbers; the
                    ' NUMERIC case below uses n2 and float values instead.
                    input.Properties.Mask.EditMask = "n0"
                    input.Properties.Mask.UseMaskAsDisplayFormat = True
                    input.Properties.IsFloatValue = False
                    input.EnterMoveNextControl = True
                    ctrl = input

                Case "NUMERIC"
                    Dim input As New SpinEdit()
                    input.Name = row("kode").ToString()
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    input.Properties.Mask.EditMask = "n2"
                    input.Properties.Mask.UseMaskAsDisplayFormat = True
                    input.Properties.IsFloatValue = True
                    input.EnterMoveNextControl = True
                    ctrl = input

                ' Options come from the t31 rows whose kode_t3 equals this field's kode. They are
                ' read through a separate connection built from lokasi_data, so myConnection is
                ' not involved.
                Case "LOOKUP"
                    Dim input As New SearchLookUpEdit()
                    input.Name = row("kode").ToString()
                    input.Properties.UseAdvancedMode = True
                    input.Properties.AdvancedModeOptions.Label = namaField
                    Dim lookupCode As String = row("kode").ToString()
                    Dim dt_lookup As New DataTable()
                    Using conn As New NpgsqlConnection(lokasi_data)
                        conn.Open()
                        ' kode1 is the last two characters of kode, and tampil joins it to the
                        ' description. For example, a kode ending in "07" with keterangan "Pump"
                        ' is shown as "07 - Pump".
                        Dim sqlText_lookup As String = "SELECT kode, 
                            right(kode,2) as kode1, 
                            keterangan, 
                            concat(right(kode,2), ' - ', keterangan) as tampil 
                        FROM t31 WHERE kode_t3 = @kode_t3"

                        Using cmd As New NpgsqlCommand(sqlText_lookup, conn)
                            cmd.Parameters.AddWithValue("@kode_t3", lookupCode)
                            Dim da_lookup As New NpgsqlDataAdapter(cmd)
                            da_lookup.Fill(dt_lookup)
                        End Using
                    End Using
                    input.Properties.DataSource = dt_lookup
                    input.Properties.DisplayMember = "tampil"
                    input.Properties.ValueMember = "kode"

                    ' The view columns exist only after PopulateViewColumns runs, so the
                    ' name-based Columns(...) lookups below depend on this call. Only kode1, fixed
                    ' at 70 px, and keterangan stay visible in the grid.
                    input.Properties.PopulateViewColumns()
                    input.Properties.View.Columns("kode1").Caption = "Code"
                    input.Properties.View.Columns("kode1").MaxWidth = 70
                    input.Properties.View.Columns("kode1").MinWidth = 70
                    input.Properties.View.Columns("keterangan").Caption = "Description"
                    input.Properties.View.Columns("kode").Visible = False
                    input.Properties.View.Columns("tampil").Visible = False

                    ' An empty NullText leaves the box blank when nothing is selected.
                    input.Properties.NullText = ""
                    ctrl = input

                Case "BOOLEAN"
                    ' The check box carries the field name as its caption instead of using an
                    ' advanced-mode label.
                    Dim input As New CheckEdit()
                    input.Name = row("kode").ToString()
                    input.Text = namaField
                    input.Properties.Caption = namaField
                    input.EnterMoveNextControl = True
                    ctrl = input

            End Select

            ' Editors are stacked vertically, each 400 px wide at x = 10, with a 10 px gap. For
            ' example, the first editor sits at top 10; if it is 20 px tall, the next one sits at
            ' 40; a memo field moves the next editor down by 110.
            If ctrl IsNot Nothing Then
                ctrl.Width = 400
                ctrl.Left = 10
                ctrl.Top = i
                i = i + (ctrl.Height + 10)
                PC2.Controls.Add(ctrl)
            End If
        Next
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Select Case True runs the first branch whose test holds. The TextEdit test is last because
    ''' the other DevExpress text-based editors here derive from TextEdit and would otherwise match
    ''' it. A control of any other type is left unchanged.
    ''' </summary>
    Private Sub ClearControlValue(ctrl As Control)
        Select Case True
            Case TypeOf ctrl Is DateEdit
                DirectCast(ctrl, DateEdit).EditValue = Nothing
            Case TypeOf ctrl Is TimeEdit
                DirectCast(ctrl, TimeEdit).EditValue = Nothing
            Case TypeOf ctrl Is MemoEdit
                DirectCast(ctrl, MemoEdit).Text = ""
            Case TypeOf ctrl Is SpinEdit
                DirectCast(ctrl, SpinEdit).EditValue = Nothing
            Case TypeOf ctrl Is SearchLookUpEdit
                DirectCast(ctrl, SearchLookUpEdit).EditValue = Nothing
            Case TypeOf ctrl Is CheckEdit
                DirectCast(ctrl, CheckEdit).Checked = False
            Case TypeOf ctrl Is TextEdit
                DirectCast(ctrl, TextEdit).Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Null or DBNull values clear the editor. A value that the editor's type cannot take, such as
    ''' a non-date in a DateEdit or a non-number in a SpinEdit, also leaves it empty.
    ''' </summary>
    Private Sub SetControlValue(ctrl As Control, value As Object)
        ' Value null handling umum
        If IsDBNull(value) OrElse value Is Nothing Then
            ClearControlValue(ctrl)
            Exit Sub
        End If

        Select Case True

            Case TypeOf ctrl Is DateEdit
                If TypeOf value Is Date OrElse IsDate(value) Then
                    DirectCast(ctrl, DateEdit).EditValue = CDate(value)
                Else
                    DirectCast(ctrl, DateEdit).EditValue = Nothing
                End If

            Case TypeOf ctrl Is TimeEdit
                Dim te As TimeEdit = DirectCast(ctrl, TimeEdit)
                ' The mask is set again here, so any TimeEdit passed in shows the time as
                ' HH:mm:ss.
                te.Properties.Mask.EditMask = "HH:mm:ss"
                te.Properties.Mask.UseMaskAsDisplayFormat = True

                If TypeOf value Is TimeSpan Then
                    ' Npgsql returns PostgreSQL time values as TimeSpan, so the value is placed on
                    ' a fixed date to give the editor a DateTime. For example, 08:30:00 becomes
                    ' 2000-01-01 08:30:00, and the mask shows only the time.
                    te.EditValue = New DateTime(2000, 1, 1).Add(CType(value, TimeSpan))
                ElseIf TypeOf value Is Date Then
                    te.EditValue = CDate(value)
                ElseIf IsDate(value) Then
                    te.EditValue = CDate(value)
                Else
                    te.EditValue = Nothing
                End If

            Case TypeOf ctrl Is MemoEdit
                DirectCast(ctrl, MemoEdit).Text = value.ToString()

            Case TypeOf ctrl Is SpinEdit
                If IsNumeric(value) Then
                    ' Converting to Decimal means integer and numeric columns both reach the
                    ' editor as the same type.
                    DirectCast(ctrl, SpinEdit).EditValue = Convert.ToDecimal(value)
                Else
                    DirectCast(ctrl, SpinEdit).EditValue = Nothing
                End If

            Case TypeOf ctrl Is SearchLookUpEdit
                ' The value is passed through unchanged; the editor shows text only if it matches
                ' a kode in the editor's data source.
                DirectCast(ctrl, SearchLookUpEdit).EditValue = value

            Case TypeOf ctrl Is CheckEdit
                ' The box is checked for "true" in any letter case, with surrounding spaces
                ' ignored, or for "1". A Boolean True gives "True", which matches; every other
                ' value unchecks the box.
                DirectCast(ctrl, CheckEdit).Checked = (value.ToString().Trim().ToUpper() = "TRUE") Or
                                                  (value.ToString().Trim() = "1")

            Case TypeOf ctrl Is TextEdit
                DirectCast(ctrl, TextEdit).Text = value.ToString()

        End Select
    End Sub

    ''' <summary>
    ''' Reads every saved reference value for the current work order through its own connection. The
    ''' LEFT JOIN gives lookup_value as null when v.t31 has no matching t31 kode.
    ''' </summary>
    Private Sub IsiControlDariGrid()
        Dim dt As New DataTable()

        Using conn As New NpgsqlConnection(lokasi_data)
            conn.Open()

            Dim sql As String = "
            SELECT 
                v.t3,
                t31.kode AS lookup_value,
                v.isi_text,
                v.isi_memo,
                v.isi_numeric,
                v.isi_date,
                v.isi_time,
                v.isi_boolean
            FROM wo_reff_code v
            LEFT JOIN t31 ON v.t31 = t31.kode
            WHERE v.wo = @wo"

            Using cmd As New NpgsqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
                Dim da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using

        For Each ctrl As Control In PC2.Controls

            ' The key is the trimmed, upper-cased editor name. Single quotes are doubled so the
            ' name stays a valid literal inside the DataTable.Select filter.
            Dim key As String = ctrl.Name.Trim().ToUpper()

            Dim rows() As DataRow = dt.Select("t3 = '" & key.Replace("'", "''") & "'")

            ' Editors with no saved row are cleared, so values loaded for an earlier work order do
            ' not remain.
            If rows.Length = 0 Then
                ClearControlValue(ctrl)
                Continue For
            End If

            ' If several rows share one t3, only the first one returned is used.
            Dim r As DataRow = rows(0)

            Dim value As Object = Nothing

            ' The first non-null column wins, in the order lookup, text, memo, numeric, date,
            ' time, boolean. A row with several filled columns therefore supplies the earliest of
            ' them.
            If Not IsDBNull(r("lookup_value")) Then
                value = r("lookup_value")
            ElseIf Not IsDBNull(r("isi_text")) Then
                value = r("isi_text")
            ElseIf Not IsDBNull(r("isi_memo")) Then
                value = r("isi_memo")
            ElseIf Not IsDBNull(r("isi_numeric")) Then
                value = r("isi_numeric")
            ElseIf Not IsDBNull(r("isi_date")) Then
                value = r("isi_date")
            ElseIf Not IsDBNull(r("isi_time")) Then
                value = r("isi_time")
            ElseIf Not IsDBNull(r("isi_boolean")) Then
                value = r("isi_boolean")
            End If

            SetControlValue(ctrl, value)

        Next
    End Sub

    ''' <summary>
    ''' Each tab index from 0 to 12 calls its matching tampil routine, and any other index calls
    ''' nothing. Every If is tested separately, but at most one can match.
    ''' </summary>
    Private Sub XTC1_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles XTC1.SelectedPageChanged
        If XTC1.SelectedTabPageIndex = 0 Then
            tampil0()
        End If
        If XTC1.SelectedTabPageIndex = 1 Then
            tampil1()
        End If
        If XTC1.SelectedTabPageIndex = 2 Then
            tampil2()
        End If
        If XTC1.SelectedTabPageIndex = 3 Then
            tampil3()
        End If
        If XTC1.SelectedTabPageIndex = 4 Then
            tampil4()
        End If
        If XTC1.SelectedTabPageIndex = 5 Then
            tampil5()
        End If
        If XTC1.SelectedTabPageIndex = 6 Then
            tampil6()
        End If
        If XTC1.SelectedTabPageIndex = 7 Then
            tampil7()
        End If
        If XTC1.SelectedTabPageIndex = 8 Then
            tampil8()
        End If
        If XTC1.SelectedTabPageIndex = 9 Then
            tampil9()
        End If
        If XTC1.SelectedTabPageIndex = 10 Then
            tampil10()
        End If
        If XTC1.SelectedTabPageIndex = 11 Then
            tampil11()
        End If
        If XTC1.SelectedTabPageIndex = 12 Then
            tampil12()
        End If
    End Sub

    ''' <summary>
    ''' Tab indexes 0 to 10 each call their matching tampil_task routine, and any other index calls
    ''' nothing.
    ''' </summary>
    Private Sub XTC2_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles XTC2.SelectedPageChanged
        If XTC2.SelectedTabPageIndex = 0 Then
            tampil_task0()
        End If
        If XTC2.SelectedTabPageIndex = 1 Then
            tampil_task1()
        End If
        If XTC2.SelectedTabPageIndex = 2 Then
            tampil_task2()
        End If
        If XTC2.SelectedTabPageIndex = 3 Then
            tampil_task3()
        End If
        If XTC2.SelectedTabPageIndex = 4 Then
            tampil_task4()
        End If
        If XTC2.SelectedTabPageIndex = 5 Then
            tampil_task5()
        End If
        If XTC2.SelectedTabPageIndex = 6 Then
            tampil_task6()
        End If
        If XTC2.SelectedTabPageIndex = 7 Then
            tampil_task7()
        End If
        If XTC2.SelectedTabPageIndex = 8 Then
            tampil_task8()
        End If
        If XTC2.SelectedTabPageIndex = 9 Then
            tampil_task9()
        End If
        If XTC2.SelectedTabPageIndex = 10 Then
            tampil_task10()
        End If
    End Sub
End Class
