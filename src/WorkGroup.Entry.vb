' Saves, edits, deletes and loads work groups on a tabbed form. Tab 0 edits a group's settings,
' tab 1 is reloaded through aturD1, and tab 2 sets a group's dates and team leader and lists its
' members in D2. Each action first reads the s_ja row for the current database user and this
' form's frm value and tests one flag column, unless the configured user name is postgres. The
' edit and add-employee actions copy the focused D1View row into the editors. The shared save
' button then calls the save routine that matches the selected tab.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports MyApp.Shared
Imports DevExpress.XtraLayout

Partial Public Class WorkGroup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the tab 0 editors to work_group. The caption of tombol_simpan_rev picks the
    ''' statement: "Save" inserts a new row, and "Update", which RE_Edit_Click sets, rewrites the
    ''' row whose kode matches.
    ''' </summary>
    Private Sub Simpan()
        ' Any runtime error from here on jumps to the handler, which shows the error text. This
        ' covers the permission lookup and both database writes.
        On Error GoTo jump

        ' The permission check uses the shared CMD and myConnection. With no s_ja row for this
        ' user and form, or with simpan false, access is locked and nothing is saved.
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
            End Using
        End If

        ' Fields are checked in order, so only the first empty one is reported. Code is checked
        ' before name.
        If KODE.Text = "" Then
            MsgBox("CODE NOT YET FILLED")
        ElseIf KETERANGAN.Text = "" Then
            MsgBox("WORK GROUP NOT YET FILLED")
        Else

            If tombol_simpan_rev.Text = "Save" Then
                Dim sqlQuery As String = "INSERT INTO work_group (
                kode, keterangan, work_planner_status, work_group_location, printer,
                breakdown_allowance, assign_to_other, avaliability_calculation_type, works_on_pub_hols,
                hari1, hari2, hari3, hari4, hari5, hari6, hari7
            ) VALUES (
                @kode, @keterangan, @work_planner_status, @work_group_location, @printer,
                @breakdown_allowance, @assign_to_other, @avaliability_calculation_type, @works_on_pub_hols,
                @hari1, @hari2, @hari3, @hari4, @hari5, @hari6, @hari7);"

                Using connection As New NpgsqlConnection(lokasi_data)
                    connection.Open()
                    Using command As New NpgsqlCommand(sqlQuery, connection)
                        ' Tambahkan parameter ke query
                        command.Parameters.AddWithValue("kode", KODE.Text)
                        command.Parameters.AddWithValue("keterangan", KETERANGAN.Text)
                        command.Parameters.AddWithValue("work_planner_status", WORK_PLANNER_STATUS.Text)
                        ' An empty or Nothing lookup value is sent as DBNull, so the column gets
                        ' NULL instead of an empty string. The stored value is the lookup's
                        ' ValueMember, the kode of work_group_location.
                        command.Parameters.AddWithValue("work_group_location", If(LOCATION.EditValue IsNot Nothing AndAlso LOCATION.EditValue.ToString() <> "", LOCATION.EditValue, DBNull.Value))
                        command.Parameters.AddWithValue("printer", If(PRINTER.EditValue IsNot Nothing AndAlso PRINTER.EditValue.ToString() <> "", PRINTER.EditValue, DBNull.Value))
                        ' Val reads the leading number in the text and ignores the rest. For
                        ' example, "12abc" gives 12, and an empty box gives 0, so a numeric
                        ' parameter is always sent.
                        command.Parameters.AddWithValue("breakdown_allowance", Val(BREAKDOWN_ALLOWANCE.Text))
                        command.Parameters.AddWithValue("assign_to_other", Val(ASSIGN_TO_OTHER.Text))
                        command.Parameters.AddWithValue("avaliability_calculation_type", AVAILABILITY_CALCULATION_TYPE.Text)
                        command.Parameters.AddWithValue("works_on_pub_hols", WORKS_ON_PUB_HOLS.Text)
                        command.Parameters.AddWithValue("hari1", HARI1.Text)
                        command.Parameters.AddWithValue("hari2", HARI2.Text)
                        command.Parameters.AddWithValue("hari3", HARI3.Text)
                        command.Parameters.AddWithValue("hari4", HARI4.Text)
                        command.Parameters.AddWithValue("hari5", HARI5.Text)
                        command.Parameters.AddWithValue("hari6", HARI6.Text)
                        command.Parameters.AddWithValue("hari7", HARI7.Text)

                        ' Eksekusi query
                        command.ExecuteNonQuery()
                        MsgBox("Success")
                        ' Kosong runs only after a successful insert. After a failed insert the
                        ' entered values stay in place so the user can correct them.
                        Kosong()
                    End Using
                End Using
            End If

            ' This is a second, separate If. It runs only when the caption is "Update", so a
            ' "Save" pass does not also update.
            If tombol_simpan_rev.Text = "Update" Then
                Dim sqlQuery As String = "UPDATE work_group SET
                keterangan = @keterangan,
                work_planner_status = @work_planner_status,
                work_group_location = @work_group_location,
                printer = @printer,
                breakdown_allowance = @breakdown_allowance,
                assign_to_other = @assign_to_other,
                avaliability_calculation_type = @avaliability_calculation_type,
                works_on_pub_hols = @works_on_pub_hols,
                hari1 = @hari1,
                hari2 = @hari2,
                hari3 = @hari3,
                hari4 = @hari4,
                hari5 = @hari5,
                hari6 = @hari6,
                hari7 = @hari7
            WHERE kode = @kode;"

                Using connection As New NpgsqlConnection(lokasi_data)
                    connection.Open()
                    Using command As New NpgsqlCommand(sqlQuery, connection)
                        ' Tambahkan parameter ke query
                        command.Parameters.AddWithValue("kode", KODE.Text)
                        command.Parameters.AddWithValue("keterangan", KETERANGAN.Text)
                        command.Parameters.AddWithValue("work_planner_status", WORK_PLANNER_STATUS.Text)
                        command.Parameters.AddWithValue("work_group_location", If(LOCATION.EditValue IsNot Nothing AndAlso LOCATION.EditValue.ToString() <> "", LOCATION.EditValue, DBNull.Value))
                        command.Parameters.AddWithValue("printer", If(PRINTER.EditValue IsNot Nothing AndAlso PRINTER.EditValue.ToString() <> "", PRINTER.EditValue, DBNull.Value))
                        command.Parameters.AddWithValue("breakdown_allowance", Val(BREAKDOWN_ALLOWANCE.Text))
                        command.Parameters.AddWithValue("assign_to_other", Val(ASSIGN_TO_OTHER.Text))
                        command.Parameters.AddWithValue("avaliability_calculation_type", AVAILABILITY_CALCULATION_TYPE.Text)
                        command.Parameters.AddWithValue("works_on_pub_hols", WORKS_ON_PUB_HOLS.Text)
                        command.Parameters.AddWithValue("hari1", HARI1.Text)
                        command.Parameters.AddWithValue("hari2", HARI2.Text)
                        command.Parameters.AddWithValue("hari3", HARI3.Text)
                        command.Parameters.AddWithValue("hari4", HARI4.Text)
                        command.Parameters.AddWithValue("hari5", HARI5.Text)
                        command.Parameters.AddWithValue("hari6", HARI6.Text)
                        command.Parameters.AddWithValue("hari7", HARI7.Text)

                        ' Eksekusi query
                        command.ExecuteNonQuery()
                        MsgBox("Success")
                        Kosong()
                    End Using
                End Using

            End If
        End If

Exit Sub
jump:
        XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Saves the tab 2 fields of the group chosen in WORK_GROUP_CODE. Only effective_date,
    ''' start_date and team_leader on that work_group row are updated.
    ''' </summary>
    Private Sub Simpan1()
        On Error GoTo jump

        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
            End Using
        End If

        ' All four fields must be non-empty, and the first empty one is reported. The dates and
        ' team leader are then sent as the editors' EditValue, not their text.
        If WORK_GROUP_CODE.Text = "" Then
            MsgBox("CHOSEE WORK GROUP")
        ElseIf EFFECTIVE_DATE.Text = "" Then
            MsgBox("FILL EFFECTIVE DATE")
        ElseIf START_DATE.Text = "" Then
            MsgBox("FILL START DATE")
        ElseIf TEAM_LEADER.Text = "" Then
            MsgBox("FILL TEAM LEADER")
        Else
            Dim sqlQuery As String = "UPDATE work_group SET
            effective_date = @effective_date,
            start_date = @start_date,
            team_leader = @team_leader
        WHERE kode = @kode;"

            Using connection As New NpgsqlConnection(lokasi_data)
                connection.Open()
                Using command As New NpgsqlCommand(sqlQuery, connection)
                    ' Tambahkan parameter ke query
                    command.Parameters.AddWithValue("kode", WORK_GROUP_CODE.Text)
                    command.Parameters.AddWithValue("effective_date", EFFECTIVE_DATE.EditValue)
                    command.Parameters.AddWithValue("start_date", START_DATE.EditValue)
                    command.Parameters.AddWithValue("team_leader", TEAM_LEADER.EditValue)

                    ' Eksekusi query
                    command.ExecuteNonQuery()
                    MsgBox("Success")
                End Using
            End Using

        End If

Exit Sub
jump:
        XtraMessageBox.Show(Err.Description)
    End Sub

    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Kosong()
    End Sub

    ''' <summary>
    ''' One button serves two tabs. Tab 0 runs Simpan and tab 2 runs Simpan1, while tab 1 saves
    ''' nothing.
    ''' </summary>
    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev.Click
        If XTC.SelectedTabPageIndex = 0 Then
            Simpan()
        End If
        If XTC.SelectedTabPageIndex = 2 Then
            Simpan1()
        End If
    End Sub

    ''' <summary>
    ''' Loads the focused D1View row into the tab 0 editors for editing. Access requires the edit
    ''' flag in s_ja.
    ''' </summary>
    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick

        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("edit") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
            End Using
        End If

        ' Kosong runs before the fields are filled, so the values it sets are replaced by the
        ' row's values below. KODE is then locked and the caption is switched, which makes the
        ' next Simpan run the UPDATE branch.
        Kosong()
        KODE.Enabled = False
        tombol_simpan_rev.Text = "Update"
        ' kode_awal keeps the group code as it was when editing began.
        kode_awal = SafeGet(D1View, "work_group_code")

        KODE.Text = SafeGet(D1View, "work_group_code")
        KETERANGAN.Text = SafeGet(D1View, "work_group_name")
        WORK_PLANNER_STATUS.Text = SafeGet(D1View, "work_planner_status")
        ' LOCATION and PRINTER receive the row's id columns, not the display text. This matches
        ' the kode ValueMember of their lookups.
        LOCATION.EditValue = SafeGet(D1View, "work_group_location_id")
        PRINTER.EditValue = SafeGet(D1View, "printer_id")
        BREAKDOWN_ALLOWANCE.Text = SafeGet(D1View, "breakdown_allowance")
        ASSIGN_TO_OTHER.Text = SafeGet(D1View, "assign_to_other")
        AVAILABILITY_CALCULATION_TYPE.Text = SafeGet(D1View, "avaliability_calculation_type")
        WORKS_ON_PUB_HOLS.Text = SafeGet(D1View, "works_on_pub_hols")
        HARI1.Text = SafeGet(D1View, "hari1")
        HARI2.Text = SafeGet(D1View, "hari2")
        HARI3.Text = SafeGet(D1View, "hari3")
        HARI4.Text = SafeGet(D1View, "hari4")
        HARI5.Text = SafeGet(D1View, "hari5")
        HARI6.Text = SafeGet(D1View, "hari6")
        HARI7.Text = SafeGet(D1View, "hari7")
    End Sub
    ''' <summary>
    ''' Reads a cell of the focused row as text. Nothing or DBNull becomes "", and any other value
    ''' uses ToString, so a numeric 5 becomes "5".
    ''' </summary>
    Private Function SafeGet(view As DevExpress.XtraGrid.Views.Grid.GridView, fieldName As String) As String
        Dim val = view.GetFocusedRowCellValue(fieldName)
        If val Is Nothing OrElse val Is DBNull.Value Then Return ""
        Return val.ToString()
    End Function
    ''' <summary>
    ''' Deletes the focused group after a Yes/No prompt. Access requires the hapus flag.
    ''' </summary>
    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        Dim bertanya As String

        ' This permission check runs before the error handler is set. An error here is therefore
        ' not caught by salah.
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
            End Using
        End If

        On Error GoTo salah

        bertanya = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If bertanya = vbYes Then
            BukaKoneksi()
            Dim hapus As String = "delete from work_group where kode = @kode;"
            CMD = New NpgsqlCommand(hapus, myConnection)
            ' The key is read from the work_group_code field of the focused row. With no row
            ' focused, this fails and the error goes to salah.
            CMD.Parameters.AddWithValue("kode", D1View.GetFocusedRowCellValue("work_group_code").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")

            ' After the delete, the D1 list is reloaded so the removed group no longer shows, and
            ' then the editors are cleared.
            aturD1()
            Kosong()
        End If
        Exit Sub

salah:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Reloads only what the selected tab uses. Tab 0 gets the location and printer lookups, tab 1
    ''' gets the group list, and tab 2 gets the employee lookups and the member grid.
    ''' </summary>
    Private Sub tombol_refresh_rev_Click(sender As Object, e As EventArgs) Handles tombol_refresh_rev.Click
        If XTC.SelectedTabPageIndex = 0 Then
            panggil_location()
            panggil_printer()
        End If

        If XTC.SelectedTabPageIndex = 1 Then
            aturD1()
        End If

        If XTC.SelectedTabPageIndex = 2 Then
            panggil_employee()

            aturD2()
        End If

    End Sub

    ''' <summary>
    ''' Column widths are fitted only after the grid's asynchronous load has finished, so they match
    ''' the loaded data.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Fills the LOCATION lookup with codes from work_group_location. Each item shows "kode -
    ''' keterangan" and keeps kode as its value.
    ''' </summary>
    Private Sub panggil_location()
        ' The data source is cleared first. If view1 is denied, the method exits silently and the
        ' lookup stays empty.
        Me.LOCATION.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from work_group_location order by kode asc", myConnection)

            'menampilkan data di gridlookupedit
            Dim ds As New DataSet()
            adapter.Fill(ds, "sales")
            ' The DataSet table name "sales" is only a local label and does not affect the query.
            Me.LOCATION.Properties.DataSource = ds.Tables("sales")
            Me.LOCATION.Properties.DisplayMember = "keterangan"
            Me.LOCATION.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' The shared connection is closed here whether or not the fill succeeded.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Works like panggil_location, but reads the printer table into the PRINTER lookup.
    ''' </summary>
    Private Sub panggil_printer()
        Me.PRINTER.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from printer order by kode asc", myConnection)

            'menampilkan data di gridlookupedit
            Dim ds As New DataSet()
            adapter.Fill(ds, "sales")
            Me.PRINTER.Properties.DataSource = ds.Tables("sales")
            Me.PRINTER.Properties.DisplayMember = "keterangan"
            Me.PRINTER.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads eq_custodian once and binds the same DataTable to both TEAM_LEADER and EMPLOYEE. Both
    ''' lists always show the same rows, with kode as the value and keterangan as the display text.
    ''' </summary>
    Private Sub panggil_employee()
        Me.TEAM_LEADER.Properties.DataSource = Nothing
        Me.EMPLOYEE.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("frm", frm)
            Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If dr.Read = True Then
                If dr.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, keterangan
                    from eq_custodian order by kode asc", myConnection)

            'menampilkan data di gridlookupedit
            Dim ds As New DataSet()
            adapter.Fill(ds, "sales")
            Me.TEAM_LEADER.Properties.DataSource = ds.Tables("sales")
            Me.TEAM_LEADER.Properties.DisplayMember = "keterangan"
            Me.TEAM_LEADER.Properties.ValueMember = "kode"

            Me.EMPLOYEE.Properties.DataSource = ds.Tables("sales")
            Me.EMPLOYEE.Properties.DisplayMember = "keterangan"
            Me.EMPLOYEE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Copies the focused group into the tab 2 fields and then switches to tab 2.
    ''' </summary>
    Private Sub tombol_tambah_employee_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_tambah_employee.ItemClick
        WORK_GROUP_CODE.Text = SafeGet(D1View, "work_group_code")
        WORK_GROUP_NAME.Text = SafeGet(D1View, "work_group_name")
        LOCATION_CODE.Text = SafeGet(D1View, "work_group_location_id")
        LOCATION_NAME.Text = SafeGet(D1View, "work_group_location")
        EFFECTIVE_DATE.EditValue = SafeGet(D1View, "effective_date")
        START_DATE.EditValue = SafeGet(D1View, "start_date")
        TEAM_LEADER.EditValue = SafeGet(D1View, "team_leader_code")

        ' A group without dates gives "" here (the view's dates are nullable), so the editor shows a
        ' blank. The text check below only clears a default date formatted as in the invariant culture.
        If EFFECTIVE_DATE.EditValue IsNot Nothing AndAlso EFFECTIVE_DATE.EditValue.ToString() = "01/01/0001 00:00:00" Then
            EFFECTIVE_DATE.EditValue = Nothing
        End If

        If START_DATE.EditValue IsNot Nothing AndAlso START_DATE.EditValue.ToString() = "01/01/0001 00:00:00" Then
            START_DATE.EditValue = Nothing
        End If


        ' This must run after WORK_GROUP_CODE is set. The tab change triggers
        ' XTC_SelectedPageChanged, which calls aturD2, and aturD2 loads the members of that code.
        XTC.SelectedTabPageIndex = 2
    End Sub

    ''' <summary>
    ''' Lists the members of the group in WORK_GROUP_CODE in D2, ordered by work_group1.id. The list
    ''' needs view1 access.
    ''' </summary>
    Private Sub aturD2()
        If Not GlobalConfig.nama_user = "postgres" Then
            ' This check opens its own connection from lokasi_data rather than using the shared
            ' one, and disposes it before the data query runs.
            Using connection As New NpgsqlConnection(lokasi_data)
                connection.Open()

                Using command As New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", connection)
                    command.Parameters.AddWithValue("frm", frm)

                    Using dr As NpgsqlDataReader = command.ExecuteReader(CommandBehavior.Default)
                        If dr.Read() Then
                            If Not CBool(dr("view1")) Then Exit Sub
                        Else
                            Exit Sub
                        End If
                    End Using
                End Using
            End Using
        End If

        ' Mulai ambil data D2
        Using connection As New NpgsqlConnection(lokasi_data)
            connection.Open()

            ' The inner join drops any work_group1 row whose employee has no matching eq_custodian
            ' kode. Each listed member therefore has a code and a name.
            Using command As New NpgsqlDataAdapter("select work_group1.id, 
                    eq_custodian.kode,
                    eq_custodian.keterangan,
                    work_group1.start_date
                from work_group1 
                    join eq_custodian on work_group1.employee = eq_custodian.kode
                where work_group1.work_group = @work_group
                order by work_group1.id asc", connection)
                ' The code comes from the text field. An empty field matches only rows whose
                ' work_group is the empty string.
                command.SelectCommand.Parameters.AddWithValue("work_group", WORK_GROUP_CODE.Text)

                Dim dataset As New DataSet()
                command.Fill(dataset, "jenis_kertas")

                D2.DataSource = dataset.Tables("jenis_kertas")
                D2View.BestFitColumns()
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Switching to tab 1 or tab 2 reloads that tab's grid. Tab 0 loads nothing on a switch, and
    ''' its lookups are filled by the refresh button.
    ''' </summary>
    Private Sub XTC_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles XTC.SelectedPageChanged
        If XTC.SelectedTabPageIndex = 1 Then
            aturD1()
        End If

        If XTC.SelectedTabPageIndex = 2 Then
            aturD2()
        End If

    End Sub
End Class
