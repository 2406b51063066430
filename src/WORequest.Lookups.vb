' Builds the form's data-entry controls and fills its dropdown lists from PostgreSQL. map_code
' turns each t3 row whose table_reff is 'Work Request' into a DevExpress editor and stacks these
' editors vertically in PC1, loading the choices for LOOKUP rows from t31. It runs only while edit
' is True and sets edit to False when it finishes. Each QueryPopUp handler clears its editor's
' list first. For any user other than "postgres", it then requires an s_ja row for current_user
' and frm whose view1 is true before loading anything. Most lists are filled through a DataSet
' over the shared myConnection, which is closed in Finally; the equipment list instead binds to a
' LinqInstantFeedbackSource over eq_registers.
Imports Npgsql
Imports MyApp.Shared
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports System.ComponentModel

Partial Public Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds PC1 from the field definitions. Because edit is cleared at the end, further calls
    ''' do nothing until something sets edit back to True.
    ''' </summary>
    Private Sub map_code()


        ' Without this guard, every call would discard the existing controls and any values typed
        ' into them, because the next step clears PC1.
        If edit = False Then Exit Sub

        ' Clearing first removes the previous set, so controls that reuse the same kode as Name
        ' never appear twice.
        PC1.Controls.Clear()

        BukaKoneksi()
        Dim dt = New DataTable
        ' The loop reads three columns from each row: nama_field is the caption, tipe_data picks
        ' the editor type, and kode becomes the control Name.
        Dim query = "SELECT * FROM t3 WHERE table_reff = 'Work Request'"

        ' Using disposes only the command; myConnection itself is not closed here.
        Using Command1 = New NpgsqlCommand(query, myConnection)
            Dim Adapter As New NpgsqlDataAdapter(Command1)
            Adapter.Fill(dt)
        End Using

        ' Running top offset. The first control goes at 10, and each later control goes at the
        ' previous top plus its height plus 10. For example, a 20-pixel TextEdit at 10 moves the
        ' next control to 40, and a 100-pixel MemoEdit placed at 40 moves the one after it to 150.
        Dim lokasi_label As Integer = 10

        BukaKoneksi()
        For Each row As DataRow In dt.Rows

            Dim field As String = row("nama_field").ToString()
            Dim tipe As String = row("tipe_data").ToString()
            Dim ctrl As Control = Nothing

            ' tipe_data must match one of these upper-case names exactly. Any other value leaves
            ' ctrl as Nothing, so that row creates no control and takes no vertical space.
            Select Case tipe
                Case "TEXT"
                    Dim item = New TextEdit
                    item.Name = row("kode").ToString
                    ' With advanced mode, the field name is shown as the editor's own label, so no
                    ' separate label control is placed.
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field
                    item.EnterMoveNextControl = True
                    ctrl = item
                Case "DATE"
                    Dim item = New DateEdit
                    item.Name = row("kode").ToString
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field
                    item.Properties.Mask.UseMaskAsDisplayFormat = True
                    item.Properties.Mask.EditMask = "dd-MMM-yyyy"
                    ' Starting at DBNull keeps the editor blank instead of showing a default date,
                    ' so an untouched field reads as null.
                    item.EditValue = DBNull.Value
                    item.EnterMoveNextControl = True
                    ctrl = item
                Case "TIME"
                    Dim item = New TimeEdit
                    item.Name = row("kode").ToString
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field
                    item.Properties.Mask.EditMask = "HH:mm:ss"
                    item.Properties.Mask.UseMaskAsDisplayFormat = True
                    item.EditValue = DBNull.Value
                    item.EnterMoveNextControl = True
                    ctrl = item
                Case "MEMO"
                    Dim item = New MemoEdit
                    item.Name = row("kode").ToString
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field
                    ' The height is set before placement, so the layout step below uses 100 when
                    ' computing the gap to the next control.
                    item.Height = 100
                    item.EnterMoveNextControl = True
                    ctrl = item
                Case "INTEGER"
                    Dim item = New SpinEdit
                    item.Name = row("kode").ToString
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field
                    ' INTEGER uses mask n0 with IsFloatValue False, giving whole numbers only;
                    ' NUMERIC below uses n2 with float values, giving two decimal places.
                    item.Properties.Mask.EditMask = "n0"
                    item.Properties.Mask.UseMaskAsDisplayFormat = True
                    item.Properties.IsFloatValue = False
                    item.EnterMoveNextControl = True
                    ctrl = item
                Case "NUMERIC"
                    Dim item = New SpinEdit
                    item.Name = row("kode").ToString
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field
                    item.Properties.Mask.EditMask = "n2"
                    item.Properties.Mask.UseMaskAsDisplayFormat = True
                    item.Properties.IsFloatValue = True
                    item.EnterMoveNextControl = True
                    ctrl = item
                Case "LOOKUP"
                    Dim item = New SearchLookUpEdit
                    item.Name = row("kode").ToString
                    item.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    item.Properties.AdvancedModeOptions.Label = field

                    ' The t3 row's kode is the key that selects this lookup's choices in t31
                    ' through kode_t3.
                    Dim kode_lookup As String = row("kode").ToString
                    Dim dtgrid As New DataTable
                    Dim QueryGrid As String

                    ' A separate connection on lokasi_data is opened and disposed for each LOOKUP
                    ' row, so these queries never use or close myConnection.
                    Using NewConnection = New NpgsqlConnection(lokasi_data)
                        NewConnection.Open()

                        ' kode1 is the last two characters of kode, and tampil joins them with
                        ' keterangan. For kode 'AB01' and keterangan 'Pump', kode1 is '01' and
                        ' tampil is '01 - Pump'.
                        QueryGrid = "SELECT kode, 
                            right(kode,2) as kode1, 
                            keterangan, 
                            concat(right(kode,2), ' - ', keterangan) as tampil 
                        FROM t31 WHERE kode_t3 = @kode_t3"


                        Using CMD1 = New NpgsqlCommand(QueryGrid, NewConnection)
                            CMD1.Parameters.AddWithValue("@kode_t3", kode_lookup)
                            Dim Adapter As New NpgsqlDataAdapter(CMD1)
                            Adapter.Fill(dtgrid)
                        End Using
                    End Using

                    ' The editor stores the full kode as its value while showing tampil in the
                    ' edit box.
                    item.Properties.DataSource = dtgrid
                    item.Properties.DisplayMember = "tampil"
                    item.Properties.ValueMember = "kode"
                    ' PopulateViewColumns must run before the Columns lookups by name, because
                    ' those columns only exist once they are generated from the DataSource. Hiding
                    ' kode and tampil leaves only Code and Description in the popup grid.
                    item.Properties.PopulateViewColumns()
                    item.Properties.View.Columns("kode1").Caption = "Code"
                    item.Properties.View.Columns("kode1").MaxWidth = 70
                    item.Properties.View.Columns("kode1").MinWidth = 70
                    item.Properties.View.Columns("keterangan").Caption = "Description"
                    item.Properties.View.Columns("kode").Visible = False
                    item.Properties.View.Columns("tampil").Visible = False
                    ' An empty NullText means no placeholder text appears while nothing is chosen.
                    CType(item.Properties, RepositoryItem).NullText = ""
                    ctrl = item
                Case "BOOLEAN"
                    Dim item = New CheckEdit
                    item.Name = row("kode").ToString
                    ' CheckEdit gets no advanced-mode label; its caption text carries the field
                    ' name instead.
                    item.Text = field
                    item.Properties.Caption = field
                    item.EnterMoveNextControl = True
                    ctrl = item
            End Select

            ' Every control gets the same width and left edge; only the top changes, and it
            ' advances by the control's actual height.
            If ctrl IsNot Nothing Then
                ctrl.Width = 400
                ctrl.Left = 10
                ctrl.Top = lokasi_label
                lokasi_label += (ctrl.Height + 10)
                PC1.Controls.Add(ctrl)
            End If

        Next

        edit = False

    End Sub

    ''' <summary>
    ''' Fires each time the dropdown is about to open, so the list is queried again on every open.
    ''' Clearing DataSource first means the dropdown opens empty whenever the access check below
    ''' exits early.
    ''' </summary>
    Private Sub EMPLOYE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EMPLOYE.QueryPopUp

        EMPLOYE.Properties.DataSource = Nothing

        ' The "postgres" login skips the check entirely. Every other user needs a matching s_ja
        ' row to see any list.
        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            ' Two cases end the method early: no matching row, or a row whose view1 is False. In
            ' both, the reader and myConnection are closed and DataSource stays Nothing.
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        ' "sales" is only the local name used to fetch the filled table back out of the fresh
        ' DataSet. Errors appear in a message box instead of propagating, and Finally closes
        ' myConnection only when it is open.
        Try
            BukaKoneksi()
            Dim ad As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            EMPLOYE.Properties.DataSource = dtset.Tables("sales")
            EMPLOYE.Properties.DisplayMember = "keterangan"
            EMPLOYE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same access check and loading pattern as EMPLOYE, but the list comes from maintenance_type.
    ''' </summary>
    Private Sub REQUEST_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles REQUEST_TYPE.QueryPopUp

        REQUEST_TYPE.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            ' The keterangan alias replaces the plain description with kode joined to it. For
            ' example, kode 'M1' with 'Preventive' displays as 'M1 - Preventive'.
            Dim ad As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from maintenance_type order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            REQUEST_TYPE.Properties.DataSource = dtset.Tables("sales")
            REQUEST_TYPE.Properties.DisplayMember = "keterangan"
            REQUEST_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same access check and loading pattern as REQUEST_TYPE, reading wr_class, which also displays
    ''' kode joined to keterangan.
    ''' </summary>
    Private Sub CLASSIFICATION_QueryPopUp(sender As Object, e As CancelEventArgs) Handles CLASSIFICATION.QueryPopUp

        CLASSIFICATION.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            Dim ad As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from wr_class order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            CLASSIFICATION.Properties.DataSource = dtset.Tables("sales")
            CLASSIFICATION.Properties.DisplayMember = "keterangan"
            CLASSIFICATION.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same access check as the other handlers, but the list is served on demand through an
    ''' instant-feedback source instead of being filled all at once.
    ''' </summary>
    Private Sub EQUIPMENT_REFERENCE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EQUIPMENT_REFERENCE.QueryPopUp

        EQUIPMENT_REFERENCE.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        ' A new source is created and stored in ifs on every open. KeyExpression must name the
        ' column that identifies each eq_registers row, here equipment_number.
        ifs = New DevExpress.Data.Linq.LinqInstantFeedbackSource
        ifs.KeyExpression = "equipment_number"
        ' Whenever the source asks for data, a new PgDbEQRegister context is built on lokasi_data
        ' and its eq_registers query is handed back. This path never touches myConnection, so
        ' there is nothing to close afterward.
        AddHandler ifs.GetQueryable, Sub(s As Object, eargs As DevExpress.Data.Linq.GetQueryableEventArgs)
                                         Dim context = New PgDbEQRegister(lokasi_data)
                                         eargs.QueryableSource = context.eq_registers
                                     End Sub
        EQUIPMENT_REFERENCE.Properties.DataSource = ifs
        ' The edit box shows desc1, while the stored value is equipment_number.
        EQUIPMENT_REFERENCE.Properties.DisplayMember = "desc1"
        EQUIPMENT_REFERENCE.Properties.ValueMember = "equipment_number"

    End Sub

    ''' <summary>
    ''' Same access check and loading pattern as EMPLOYE, reading the priority table with its plain
    ''' keterangan as the display text.
    ''' </summary>
    Private Sub PRIORITY1_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PRIORITY1.QueryPopUp

        PRIORITY1.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            Dim ad As New NpgsqlDataAdapter("Select kode, keterangan 
                from priority order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            PRIORITY1.Properties.DataSource = dtset.Tables("sales")
            PRIORITY1.Properties.DisplayMember = "keterangan"
            PRIORITY1.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same access check and the same eq_custodian query as EMPLOYE and OWNER_ID, so all three
    ''' dropdowns offer identical choices.
    ''' </summary>
    Private Sub ASSIGNED_TO_QueryPopUp(sender As Object, e As CancelEventArgs) Handles ASSIGNED_TO.QueryPopUp

        ASSIGNED_TO.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            Dim ad As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            ASSIGNED_TO.Properties.DataSource = dtset.Tables("sales")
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
    ''' Same access check and loading pattern as EMPLOYE, reading work_group.
    ''' </summary>
    Private Sub WORK_GROUP_QueryPopUp(sender As Object, e As CancelEventArgs) Handles WORK_GROUP.QueryPopUp

        WORK_GROUP.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            Dim ad As New NpgsqlDataAdapter("Select kode, keterangan 
                from work_group order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            WORK_GROUP.Properties.DataSource = dtset.Tables("sales")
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
    ''' Same access check and eq_custodian list as EMPLOYE and ASSIGNED_TO; each open reloads the
    ''' list independently of those two dropdowns.
    ''' </summary>
    Private Sub OWNER_ID_QueryPopUp(sender As Object, e As CancelEventArgs) Handles OWNER_ID.QueryPopUp

        OWNER_ID.Properties.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            'Modul Job Access per user Dari Table S_JA 
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim baca_ja As NpgsqlDataReader
            baca_ja = CMD.ExecuteReader(CommandBehavior.Default)
            If baca_ja.Read Then
                If baca_ja("view1") = False Then baca_ja.Close() : myConnection.Close() : Exit Sub
            Else
                baca_ja.Close()
                myConnection.Close()
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            Dim ad As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)
            Dim dtset As New DataSet
            ad.Fill(dtset, "sales")
            OWNER_ID.Properties.DataSource = dtset.Tables("sales")
            OWNER_ID.Properties.DisplayMember = "keterangan"
            OWNER_ID.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

End Class
