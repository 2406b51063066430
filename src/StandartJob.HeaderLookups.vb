' Fills the drop-down lookup editors on the StandartJob form when they open, and builds a panel of
' job-code pickers. Each QueryPopUp handler first clears its editor's list. For any user other
' than "postgres", it then reads the s_ja row for the current database role and the form code in
' frm, and leaves the list empty unless that row exists with view1 set. Otherwise it loads a table
' into a DataSet and binds it through the shared myConnection, or, for EQUIP, through a
' server-side instant feedback source kept in the ifs field. lihatJobCard creates one
' SearchLookUpEdit per job_code row inside PC1 and then sets each picker's value from the saved
' answers for the code in STANDART_JOB_CODE.
Imports Npgsql
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports MyApp.PgUtama
Imports MyApp.Shared
Imports MyApp.Shared.GlobalConfig
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native

Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the work order type list from request_type each time the popup opens, so rows added
    ''' elsewhere appear without reopening the form.
    ''' </summary>
    Private Sub WORK_ORDER_TYPE_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WORK_ORDER_TYPE.QueryPopUp
        ' Cleared before the permission check, so a denied user sees an empty popup instead of a
        ' list loaded on an earlier opening.
        WORK_ORDER_TYPE.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            ' The permission row is keyed on the PostgreSQL current_user role, not on an
            ' application login, plus the form code. The shared CMD field is overwritten on every
            ' call.
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            ' A Nothing frm is sent as an empty string, so it only matches an s_ja row whose kode2
            ' is empty.
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            ' CommandBehavior.CloseConnection makes disposing the reader close myConnection. This
            ' also covers the Exit Sub paths, which leave before the Try/Finally below and so skip
            ' its close.
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                ' No s_ja row for this role and form counts as no view permission.
                Exit Sub
            End If
            End Using
        End If

        Try
            ' Called again because closing the permission reader also closed the connection.
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from request_type order by kode asc", myConnection)

            Dim ds As New DataSet
            ' The table is always named "sales" whatever it holds. The binding line below fetches
            ' it by that same name.
            da.Fill(ds, "sales")

            WORK_ORDER_TYPE.Properties.DataSource = ds.Tables("sales")
            WORK_ORDER_TYPE.Properties.DisplayMember = "keterangan"
            ' kode is stored as EditValue and keterangan is what the user sees.
            WORK_ORDER_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Runs on success and on failure, so a failed Fill does not leave the shared
            ' connection open for the next handler.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same permission gate and binding as the work order type lookup, reading maintenance_type.
    ''' </summary>
    Private Sub MAINTENANCE_TYPE_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MAINTENANCE_TYPE.QueryPopUp
        MAINTENANCE_TYPE.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from maintenance_type order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            MAINTENANCE_TYPE.Properties.DataSource = ds.Tables("sales")
            MAINTENANCE_TYPE.Properties.DisplayMember = "keterangan"
            MAINTENANCE_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same permission gate and binding, reading work_group.
    ''' </summary>
    Private Sub WORK_GROUP_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WORK_GROUP.QueryPopUp
        WORK_GROUP.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from work_group order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            WORK_GROUP.Properties.DataSource = ds.Tables("sales")
            WORK_GROUP.Properties.DisplayMember = "keterangan"
            WORK_GROUP.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same permission gate and binding, reading the custodian list from eq_custodian.
    ''' </summary>
    Private Sub ASSIGNED_TO_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ASSIGNED_TO.QueryPopUp
        ASSIGNED_TO.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            ASSIGNED_TO.Properties.DataSource = ds.Tables("sales")
            ASSIGNED_TO.Properties.DisplayMember = "keterangan"
            ASSIGNED_TO.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same eq_custodian table as ASSIGNED_TO, so the originator and the assignee are
    ''' picked from one list.
    ''' </summary>
    Private Sub ORIGINATOR_ID_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ORIGINATOR_ID.QueryPopUp
        ORIGINATOR_ID.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            ORIGINATOR_ID.Properties.DataSource = ds.Tables("sales")
            ORIGINATOR_ID.Properties.DisplayMember = "keterangan"
            ORIGINATOR_ID.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same permission gate and binding, reading priority codes.
    ''' </summary>
    Private Sub ORIGINATOR_PRIORITY_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ORIGINATOR_PRIORITY.QueryPopUp
        ORIGINATOR_PRIORITY.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from priority order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            ORIGINATOR_PRIORITY.Properties.DataSource = ds.Tables("sales")
            ORIGINATOR_PRIORITY.Properties.DisplayMember = "keterangan"
            ORIGINATOR_PRIORITY.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same permission gate and binding, reading egi_component.
    ''' </summary>
    Private Sub COMPONENT_CODE_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles COMPONENT_CODE.QueryPopUp
        COMPONENT_CODE.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from egi_component order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            COMPONENT_CODE.Properties.DataSource = ds.Tables("sales")
            COMPONENT_CODE.Properties.DisplayMember = "keterangan"
            COMPONENT_CODE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same permission gate and binding, reading egi_modifier.
    ''' </summary>
    Private Sub MODIFIER_CODE_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MODIFIER_CODE.QueryPopUp
        MODIFIER_CODE.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan 
                from egi_modifier order by kode asc", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            MODIFIER_CODE.Properties.DataSource = ds.Tables("sales")
            MODIFIER_CODE.Properties.DisplayMember = "keterangan"
            MODIFIER_CODE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Binds EGI to egi_level1 rows enriched with readable level, component and modifier labels.
    ''' This query has no ORDER BY, so row order is whatever the server returns.
    ''' </summary>
    Private Sub EGI_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles EGI.QueryPopUp
        EGI.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            BukaKoneksi()

            ' Left joins keep egi_level1 rows whose references have no match. PostgreSQL concat
            ' treats NULL as empty, so an unmatched level shows " - " rather than NULL. The
            ' component and modifier columns are bound as well, but only keterangan is the display
            ' text.
            Dim da As New NpgsqlDataAdapter("Select egi_level1.kode, 
                concat(egi_level.kode, ' - ', egi_level.keterangan) as keterangan,
                concat(egi_component.kode, ' - ', egi_component.keterangan) as component,
                concat(egi_modifier.kode, ' - ', egi_modifier.keterangan) as modifier
            from egi_level1
                left join egi_level on egi_level1.egi_level = egi_level.kode
                left join egi_component on egi_level1.egi_component = egi_component.kode
                left join egi_modifier on egi_level1.egi_modifier = egi_modifier.kode", myConnection)

            Dim ds As New DataSet
            da.Fill(ds, "sales")

            EGI.Properties.DataSource = ds.Tables("sales")
            EGI.Properties.DisplayMember = "keterangan"
            EGI.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Binds EQUIP to a queryable that the grid pages and filters on the server, instead of loading
    ''' the whole equipment register into memory.
    ''' </summary>
    Private Sub EQUIP_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles EQUIP.QueryPopUp
        EQUIP.Properties.DataSource = Nothing
        If nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))
            Using drX As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
            If drX.Read Then
                If drX!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            End Using
        End If

        Try
            ' The previous source in ifs is disposed before it is replaced, so each popup opening
            ' starts from a fresh source.
            If ifs IsNot Nothing Then ifs.Dispose()
            ifs = New DevExpress.Data.Linq.LinqInstantFeedbackSource

            ' equipment_number must be unique per row, because the instant feedback source
            ' identifies rows by this key.
            ifs.KeyExpression = "equipment_number"

            ' Each query gets its own PgDbStandartJob built from lokasi_data. The context travels
            ' in Tag so the matching DismissQueryable handler can dispose it once the source is
            ' done.
            AddHandler ifs.GetQueryable,
                Sub(s, eargs)
                    Dim db As New PgDbStandartJob(lokasi_data)
                    eargs.QueryableSource = db.eq_register_sederhanas
                    eargs.Tag = db
                End Sub
            AddHandler ifs.DismissQueryable,
                Sub(s, eargs)
                    ' The null-conditional call makes a Tag that is empty or not disposable a
                    ' no-op.
                    TryCast(eargs.Tag, IDisposable)?.Dispose()
                End Sub
            EQUIP.Properties.DataSource = ifs
            EQUIP.Properties.DisplayMember = "desc1"
            EQUIP.Properties.ValueMember = "equipment_number"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' myConnection is not used inside this Try, so this only closes a connection left open
            ' by earlier work.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds PC1 with one picker per job_code row and fills in the answers saved for the current
    ''' standard job. Calling it again replaces every picker, so values the user chose but has not
    ''' saved are lost.
    ''' </summary>
    Private Sub lihatJobCard()
        ' Disposing a child control removes it from PC1.Controls, so the count drops on each pass
        ' and the loop ends.
        Do While PC1.Controls.Count > 0
            PC1.Controls(0).Dispose()
        Loop
        PC1.Controls.Clear()

        ' === [1] Load pertanyaan-pertanyaan form ===
        BukaKoneksi()
        Dim dt As New DataTable()

        ' Every job code becomes a picker. There is no filter, so PC1 grows with the job_code
        ' table.
        Dim query As String = "SELECT * FROM job_code"
        Using cmd As New NpgsqlCommand(query, myConnection)
            Dim da As New NpgsqlDataAdapter(cmd)
            da.Fill(dt)
        End Using

        ' === [2] Buat kontrol SearchLookUpEdit ===
        Dim y As Integer = 10
        BukaKoneksi()
        For Each rol As DataRow In dt.Rows
            Dim tanya As String = rol.Item("keterangan").ToString()
            Dim ctrl As Control = Nothing

            ' Each picker is named after its job code. Step 4 relies on that name to find which
            ' saved answer belongs to it.
            Dim Slookup As New DevExpress.XtraEditors.SearchLookUpEdit

            Slookup.Name = rol.Item("kode").ToString()
            Slookup.Properties.UseAdvancedMode = True
            Slookup.Properties.AdvancedModeOptions.Label = tanya

            Dim job_code As String = rol.Item("kode").ToString()

            Dim filteredData As New DataTable()

            ' Options for each picker are read on a separate connection opened per job code, so
            ' this loop makes one round trip per job_code row.
            Using connection As New NpgsqlConnection(lokasi_data)
                connection.Open()
                Dim query1 As String = "SELECT kode, 
                            concat(kode, ' - ', keterangan) as tampil 
                        FROM job_code1 WHERE job_code = @job_code"
                Using cmd As New NpgsqlCommand(query1, connection)
                    cmd.Parameters.AddWithValue("@job_code", job_code)

                    Dim da1 As New NpgsqlDataAdapter(cmd)
                    da1.Fill(filteredData)
                End Using

            End Using

            Slookup.Properties.DataSource = filteredData
            Slookup.Properties.DisplayMember = "tampil"
            Slookup.Properties.ValueMember = "kode"

            ' Columns are generated from the bound table first, so the lookups of "tampil" and
            ' "kode" by name below can find them.
            Slookup.Properties.PopulateViewColumns()
            Slookup.Properties.View.Columns("tampil").Caption = "Description"
            Slookup.Properties.View.Columns("kode").Visible = False
            ' An empty NullText leaves a picker blank when no answer is set, instead of showing
            ' default placeholder text.
            Slookup.Properties.NullText = ""

            ctrl = Slookup

            If ctrl IsNot Nothing Then
                ' Pickers stack down the panel 10 px apart. For example, with controls 20 px high,
                ' the tops come out at 10, 40 and 70.
                ctrl.Width = 400
                ctrl.Left = 10
                ctrl.Top = y
                y += ctrl.Height + 10
                PC1.Controls.Add(ctrl)
            End If
        Next

        ' === [3] Ambil data jawaban ===
        Dim dt_job_code As New DataTable()
        Using connection As New NpgsqlConnection(lokasi_data)
            connection.Open()
            ' Saved answers are looked up by the code currently typed in STANDART_JOB_CODE, so
            ' this must run after that field holds the job being shown.
            Dim query_job_code As String = "SELECT * FROM standart_job_job_code WHERE standart_job = @standart_job"
            Using cmd As New NpgsqlCommand(query_job_code, connection)
                cmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                Dim da_sjq As New NpgsqlDataAdapter(cmd)
                da_sjq.Fill(dt_job_code)
            End Using
        End Using

        ' === [4] Set nilai jawaban ke kontrol ===
        For Each ctrl As Control In PC1.Controls
            ' The name is trimmed and upper-cased before matching. Whether case matters in Select
            ' follows the table's CaseSensitive setting, which is left at its default here.
            Dim ctrlName As String = ctrl.Name.Trim().ToUpper()
            Dim sjq() As DataRow = dt_job_code.Select("job_code = '" & ctrlName & "'")

            ' A job code with no saved answer is skipped, and its picker stays blank.
            If sjq.Length = 0 Then Continue For

            Dim sjq_row As DataRow = sjq(0)
            ' Only the first matching row is used if several rows share a job code.
            Dim valueToSet As Object = sjq_row("job_code1")

            ' The cast holds because step 2 adds only SearchLookUpEdit controls to PC1. The value
            ' must match a kode in that picker's own option list to display.
            CType(ctrl, DevExpress.XtraEditors.SearchLookUpEdit).EditValue = valueToSet
        Next

        ' Closes the shared connection opened by the earlier calls. The per-row connections were
        ' already closed by their Using blocks.
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

End Class
