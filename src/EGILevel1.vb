' Maintains egi_level1 rows (component, modifier, quantity and statistic entries) under an
' egi_level code picked in EGI, and shows them as a flat list and as a recursive hierarchy. On
' load it builds the connection, resets the inputs and fills five lookup editors; it then sets
' mulai to 2, so later EGI changes reload aturD3 and aturD1. Almost every query runs on the shared
' myConnection, which BukaKoneksi closes and reopens, and each lookup refill and each action first
' reads this user's s_ja row for frm unless GlobalConfig.nama_user is postgres. Save or Update
' mode is carried by the caption of tombol_simpan_rev, together with KODE_AWAL for the row being
' edited.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql
Imports MyApp.Shared

Public Class EGILevel1
    ''' <summary>
    ''' Created once in koneksi and reused by every method; each query reopens it through
    ''' BukaKoneksi and closes it afterwards.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Shared command field, reassigned by every access check and by the delete.
    ''' </summary>
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' frm is the assembly name and form name joined by a dot (assembly A and form F give "A.F"),
    ''' matched against s_ja.kode2 to find this form's permissions.
    ''' </summary>
    Dim lokasi_data, frm As String
    ''' <summary>
    ''' Stays 1 while user1_Load is running so EGI_EditValueChanged ignores value changes made
    ''' during setup; becomes 2 once loading finishes.
    ''' </summary>
    Dim mulai = 1
    ''' <summary>
    ''' kode of the grid row chosen in RE_Edit_Click; the UPDATE in simpan targets it, and kosong
    ''' does not clear it.
    ''' </summary>
    Dim KODE_AWAL As String = ""

    ''' <summary>
    ''' Always closes an open connection before opening it again, so callers start from a freshly
    ''' opened connection; a connection in any other state, such as Broken, is not opened here.
    ''' </summary>
    Private Sub BukaKoneksi()
        If (myConnection.State = ConnectionState.Open) Then
            myConnection.Close()
        End If
        If (myConnection.State = ConnectionState.Closed) Then
            myConnection.Open()
        End If
    End Sub
    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If (myConnection.State = ConnectionState.Open) Then
            myConnection.Close()
        End If
    End Sub
    ''' <summary>
    ''' koneksi must run first because every later step uses myConnection, and frm must be set
    ''' before the access checks inside the atur methods read it.
    ''' </summary>
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles Me.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        Call koneksi()
        Call kosong()
        Call aturEGI()
        Call aturComponent()
        Call aturModifier()
        Call aturStatistik()
        Call aturPrefered()
        ' Lets custRev_KeyDown receive F1 and F3 even while a child editor has focus.
        Me.KeyPreview = True
        ' Set last, so EditValueChanged events raised while the lookups and editors are being
        ' filled do nothing.
        mulai = 2
    End Sub

    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Builds the hierarchy for the selected EGI and binds it with id as the key column and
    ''' parent_id as the parent column.
    ''' </summary>
    Private Sub aturD3()
        Try
            BukaKoneksi()
            ' Recursion starts at the egi_level row for @kode and adds the egi_level1 rows whose
            ' egi_level is already in the tree. A row's id is its prefered_value when set, so the
            ' EGI it points to brings its own rows at the next level. path holds the ids on each
            ' branch, and the WHERE clause stops a branch when an id repeats, so A→B→A ends.
            ' Example: root A at level 0, a row under A with prefered_value B gives id B, parent
            ' A, level 1; B's rows without prefered_value become level 2 with their own kode and
            ' "component - modifier".
            Dim adapter As New NpgsqlDataAdapter("WITH RECURSIVE egi_tree AS 
            (
            -- ROOT LEVEL: hanya ambil kode root (GEN001)
            SELECT
                    l.kode AS id,
                    NULL::VARCHAR AS parent_id,
                    l.keterangan::text,
                    0 AS level,
                    ARRAY[l.kode::text] AS path
            FROM egi_level l
            WHERE l.kode = @kode

            UNION ALL

            -- CHILDREN & COMPONENTS
            SELECT
                    -- Jika ada prefered_value maka dia adalah EGI anak
                    COALESCE(c.prefered_value, c.kode) AS id,

                    -- Parent adalah kode EGI asal (diisi di egi_level1.egi_level)
                    c.egi_level AS parent_id,

                    -- Nama (keterangan) dari anak: ambil dari egi_level atau gabungan component-modifier
                    COALESCE(el.keterangan, CONCAT(ec.keterangan, ' - ', em.keterangan)) AS keterangan,

                    et.level + 1,
                    et.path || COALESCE(c.prefered_value, c.kode)::text
            FROM egi_level1 c
                    JOIN egi_tree et ON c.egi_level = et.id
                    LEFT JOIN egi_level el ON c.prefered_value = el.kode
                    LEFT JOIN egi_component ec ON c.egi_component = ec.kode
                    LEFT JOIN egi_modifier em ON c.egi_modifier = em.kode
            WHERE NOT (COALESCE(c.prefered_value, c.kode)::text = ANY(et.path))
            )

            SELECT id, parent_id, keterangan, level FROM egi_tree ORDER BY level, id;", myConnection)
            ' Convert.ToString turns a Nothing EditValue into an empty string, which matches no
            ' root row and yields an empty table.
            adapter.SelectCommand.Parameters.AddWithValue("@kode", Convert.ToString(EGI.EditValue))
            Dim dt As New DataTable
            adapter.Fill(dt)
            D3.DataSource = dt
            D3.KeyFieldName = "id"
            D3.ParentFieldName = "parent_id"
            D3.OptionsView.ShowAutoFilterRow = True
            D3.ExpandAll()
        Catch ex As Exception
            MessageBox.Show("Gagal load menu: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The list is rebuilt each time the popup opens, so it reflects the current table contents and
    ''' the current permission.
    ''' </summary>
    Private Sub EGI_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EGI.QueryPopUp
        Call aturEGI()
    End Sub

    ''' <summary>
    ''' DataSource is cleared first, so a denied or missing s_ja row leaves an empty list. The user
    ''' needs a row with view1 True, and the postgres user skips the check.
    ''' </summary>
    Private Sub aturEGI()
        EGI.Properties.DataSource = Nothing

        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            ' current_user is the database login of the connection, so the permission row is
            ' chosen by that login together with frm.
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            Call BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from egi_level order by kode asc", myConnection)
            Dim ds As New DataSet
            ' "sales" is only the DataSet table name used to read the filled table back on the
            ' next line.
            adapter.Fill(ds, "sales")
            EGI.Properties.DataSource = ds.Tables("sales")
            EGI.Properties.DisplayMember = "keterangan"
            EGI.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If (myConnection.State = ConnectionState.Open) Then
                myConnection.Close()
            End If
        End Try
    End Sub


    Private Sub COMPONENT_QueryPopUp(sender As Object, e As CancelEventArgs) Handles COMPONENT.QueryPopUp
        Call aturComponent()
    End Sub

    ''' <summary>
    ''' Same permission check and fill as aturEGI, drawn from egi_component.
    ''' </summary>
    Private Sub aturComponent()
        COMPONENT.Properties.DataSource = Nothing

        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            Call BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from egi_component order by kode asc", myConnection)
            Dim ds As New DataSet
            adapter.Fill(ds, "sales")
            COMPONENT.Properties.DataSource = ds.Tables("sales")
            COMPONENT.Properties.DisplayMember = "keterangan"
            COMPONENT.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If (myConnection.State = ConnectionState.Open) Then
                myConnection.Close()
            End If
        End Try
    End Sub

    Private Sub MODIFIER_QueryPopUp(sender As Object, e As CancelEventArgs) Handles MODIFIER.QueryPopUp
        Call aturModifier()
    End Sub

    ''' <summary>
    ''' Same permission check and fill as aturEGI, drawn from egi_modifier.
    ''' </summary>
    Private Sub aturModifier()
        MODIFIER.Properties.DataSource = Nothing

        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            Call BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from egi_modifier order by kode asc", myConnection)
            Dim ds As New DataSet
            adapter.Fill(ds, "sales")
            MODIFIER.Properties.DataSource = ds.Tables("sales")
            MODIFIER.Properties.DisplayMember = "keterangan"
            MODIFIER.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If (myConnection.State = ConnectionState.Open) Then
                myConnection.Close()
            End If
        End Try
    End Sub

    Private Sub STATISTIC_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles STATISTIC_TYPE.QueryPopUp
        Call aturStatistik()
    End Sub

    ''' <summary>
    ''' Same pattern, but the list comes from eq_warranty, the table that aturD1 joins on
    ''' egi_statistic_type.
    ''' </summary>
    Private Sub aturStatistik()
        STATISTIC_TYPE.Properties.DataSource = Nothing

        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            Call BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from eq_warranty order by kode asc", myConnection)
            Dim ds As New DataSet
            adapter.Fill(ds, "sales")
            STATISTIC_TYPE.Properties.DataSource = ds.Tables("sales")
            STATISTIC_TYPE.Properties.DisplayMember = "keterangan"
            STATISTIC_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If (myConnection.State = ConnectionState.Open) Then
                myConnection.Close()
            End If
        End Try
    End Sub

    Private Sub PREFERED_VALUE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PREFERED_VALUE.QueryPopUp
        Call aturPrefered()
    End Sub

    ''' <summary>
    ''' Lists every egi_level code except the selected EGI, so an entry cannot prefer its own EGI.
    ''' At load EGI is empty, so nothing is excluded; because the list refills on each popup, the
    ''' exclusion follows the EGI selected at that moment.
    ''' </summary>
    Private Sub aturPrefered()
        PREFERED_VALUE.Properties.DataSource = Nothing

        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!view1 = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            Call BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from egi_level where kode <> @kode order by kode asc", myConnection)
            adapter.SelectCommand.Parameters.AddWithValue("@kode", Convert.ToString(EGI.EditValue))
            Dim ds As New DataSet
            adapter.Fill(ds, "sales")
            PREFERED_VALUE.Properties.DataSource = ds.Tables("sales")
            PREFERED_VALUE.Properties.DisplayMember = "keterangan"
            PREFERED_VALUE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If (myConnection.State = ConnectionState.Open) Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected EGI's egi_level1 rows into D1. Unlike the lookup loaders it has no Try
    ''' block, so errors go to the calling method.
    ''' </summary>
    Private Sub aturD1()
        Call BukaKoneksi()
        ' The raw codes are kept beside the "code - description" columns because RE_Edit_Click
        ' reads the raw codes back into the editors. The left joins keep rows whose codes have no
        ' match, and concat skips NULLs, so component C1 with no egi_component row shows "C1 - ".
        Dim adapter As New NpgsqlDataAdapter("select egi_level1.kode, 
            egi_level1.egi_component,
            concat(egi_level1.egi_component, ' - ', egi_component.keterangan) as component,
            egi_level1.egi_modifier,
            concat(egi_level1.egi_modifier, ' - ', egi_modifier.keterangan) as modifier,
            egi_level1.qty,
            egi_level1.rotable,
            egi_level1.statistic_value,
            egi_level1.egi_statistic_type,
            concat(egi_level1.egi_statistic_type, ' - ', eq_warranty.keterangan) as statistic_type,
            egi_level1.prefered_value
        from egi_level1 
            left join egi_component on egi_level1.egi_component = egi_component.kode
            left join egi_modifier on egi_level1.egi_modifier = egi_modifier.kode
            left join eq_warranty on egi_level1.egi_statistic_type = eq_warranty.kode
        where egi_level1.egi_level = @egi_level
        order by egi_level1.kode asc", myConnection)
        adapter.SelectCommand.Parameters.AddWithValue("@egi_level", Convert.ToString(EGI.EditValue))


        Dim ds As New DataSet()
        adapter.Fill(ds, "jenis_kertas")
        D1.DataSource = ds.Tables("jenis_kertas")
        ' Column widths are fitted after binding, so they match the loaded data.
        D1View.BestFitColumns()
        myConnection.Close()
    End Sub

    ''' <summary>
    ''' Both grids are cleared before reloading, so a failed load does not leave the previous EGI's
    ''' rows on screen.
    ''' </summary>
    Private Sub EGI_EditValueChanged(sender As Object, e As EventArgs) Handles EGI.EditValueChanged
        If mulai = 1 Then Exit Sub

        D3.DataSource = Nothing
        D1.DataSource = Nothing

        ' An empty EGI shows a prompt and clears the STATISTIC_TYPE list instead of loading the
        ' grids.
        If EGI.Text = "" Then
            XtraMessageBox.Show("Chose EGI")
            STATISTIC_TYPE.Properties.DataSource = Nothing
        Else
            Call aturD3()
            Call aturD1()
        End If
    End Sub

    ''' <summary>
    ''' Returns the editors to blank or zero, switches to Save mode and re-enables EGI; EGI and
    ''' KODE_AWAL keep their values, so the grids still show the same EGI.
    ''' </summary>
    Private Sub kosong()
        COMPONENT.EditValue = ""
        MODIFIER.EditValue = ""
        QTY.Text = "0"
        STATISTIC_VALUE.Text = "0"
        ROTABLE.Text = ""
        STATISTIC_TYPE.EditValue = ""
        PREFERED_VALUE.EditValue = ""

        tombol_simpan_rev.Text = "Save ( F1 )"
        EGI.Enabled = True
        EGI.Select()
    End Sub

    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Call kosong()
    End Sub

    ''' <summary>
    ''' On Error covers the whole method, including the grid refresh afterwards, and sends any
    ''' failure to L0. Saving needs s_ja.simpan True unless the user is postgres.
    ''' </summary>
    Private Sub simpan()
        On Error GoTo L0
        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!simpan = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If (EGI.Text = "") Then
            MsgBox("EQUIPMENT GROUP IDENTIFIER NOT YET FILLED")
            Exit Sub
        ElseIf (Val(QTY.Text.Replace(",", "")) <= "0") Then
            MsgBox("QTY NOT YET FILLED")
            Exit Sub
        End If

        ' The caption chooses the statement; a caption that is neither exact text runs no
        ' statement.
        If tombol_simpan_rev.Text = "Save ( F1 )" Then
            Call BukaKoneksi()

            Dim query As String = "INSERT INTO egi_level1 (
                egi_component, 
                egi_modifier, 
                qty, 
                rotable,
                statistic_value, 
                prefered_value, 
                egi_level, 
                kode_unik, 
                egi_statistic_type
            ) VALUES (
                @egi_component, 
                @egi_modifier, 
                @qty, 
                @rotable,
                @statistic_value, 
                @prefered_value, 
                @egi_level, 
                @kode_unik, 
                @egi_statistic_type
            )"
            Using cmd As New NpgsqlCommand(query, myConnection)
                ' Each empty optional editor is sent as NULL instead of an empty string; the same
                ' rule applies to modifier, rotable, preferred value and statistic type.
                If (COMPONENT.EditValue Is Nothing OrElse String.IsNullOrEmpty(COMPONENT.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@egi_component", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@egi_component", COMPONENT.EditValue)
                End If

                If (MODIFIER.EditValue Is Nothing OrElse String.IsNullOrEmpty(MODIFIER.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@egi_modifier", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@egi_modifier", MODIFIER.EditValue)
                End If

                ' qty and statistic_value use the same comma-stripping Val parse as the check
                ' above, so they are sent as numbers.
                cmd.Parameters.AddWithValue("@qty", Val(QTY.Text.Replace(",", "")))

                If (ROTABLE.Text Is Nothing OrElse String.IsNullOrEmpty(ROTABLE.Text.ToString())) Then
                    cmd.Parameters.AddWithValue("@rotable", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@rotable", ROTABLE.Text)
                End If

                cmd.Parameters.AddWithValue("@statistic_value", Val(STATISTIC_VALUE.Text.Replace(",", "")))

                If (PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@prefered_value", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@prefered_value", PREFERED_VALUE.EditValue)
                End If

                cmd.Parameters.AddWithValue("@egi_level", EGI.EditValue)

                ' On insert kode_unik is NULL without a preferred value, and otherwise the EGI and
                ' preferred codes joined, so "A" and "B" give "AB". On update the no-preference
                ' case stores the EGI code alone.
                If (PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@kode_unik", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@kode_unik", EGI.EditValue & PREFERED_VALUE.EditValue)
                End If

                If (STATISTIC_TYPE.EditValue Is Nothing OrElse String.IsNullOrEmpty(STATISTIC_TYPE.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@egi_statistic_type", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@egi_statistic_type", STATISTIC_TYPE.EditValue)
                End If

                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Success")

            ' kosong runs last and sets the caption back to Save, so the Update block below is
            ' skipped in the same call.
            Call aturD1()
            Call aturD3()
            Call kosong()
        End If

        If tombol_simpan_rev.Text = "Update ( F1 )" Then
            Call BukaKoneksi()
            ' Rows are matched on KODE_AWAL; egi_level is taken from EGI, which RE_Edit_Click
            ' disables, so it keeps the EGI that was selected when editing started.
            Dim query As String = "UPDATE egi_level1 SET 
                egi_component = @egi_component, 
                egi_modifier = @egi_modifier, 
                qty = @qty, 
                rotable = @rotable,
                statistic_value = @statistic_value, 
                prefered_value = @prefered_value, 
                egi_level = @egi_level, 
                kode_unik = @kode_unik,
                egi_statistic_type = @egi_statistic_type
            WHERE kode = @kode_awal"
            Using cmd As New NpgsqlCommand(query, myConnection)
                If (COMPONENT.EditValue Is Nothing OrElse String.IsNullOrEmpty(COMPONENT.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@egi_component", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@egi_component", COMPONENT.EditValue)
                End If

                If (MODIFIER.EditValue Is Nothing OrElse String.IsNullOrEmpty(MODIFIER.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@egi_modifier", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@egi_modifier", MODIFIER.EditValue)
                End If

                cmd.Parameters.AddWithValue("@qty", Val(QTY.Text.Replace(",", "")))

                If (ROTABLE.Text Is Nothing OrElse String.IsNullOrEmpty(ROTABLE.Text.ToString())) Then
                    cmd.Parameters.AddWithValue("@rotable", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@rotable", ROTABLE.Text)
                End If

                cmd.Parameters.AddWithValue("@statistic_value", Val(STATISTIC_VALUE.Text.Replace(",", "")))

                If (PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@prefered_value", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@prefered_value", PREFERED_VALUE.EditValue)
                End If

                cmd.Parameters.AddWithValue("@egi_level", EGI.EditValue)

                If (PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@kode_unik", EGI.EditValue)
                Else
                    cmd.Parameters.AddWithValue("@kode_unik", EGI.EditValue & PREFERED_VALUE.EditValue)
                End If

                If (STATISTIC_TYPE.EditValue Is Nothing OrElse String.IsNullOrEmpty(STATISTIC_TYPE.EditValue.ToString())) Then
                    cmd.Parameters.AddWithValue("@egi_statistic_type", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@egi_statistic_type", STATISTIC_TYPE.EditValue)
                End If

                cmd.Parameters.AddWithValue("@kode_awal", KODE_AWAL)
                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Success")

            Call aturD1()
            Call aturD3()
            Call kosong()
        End If
        Exit Sub
' Shows the error text for any failure after On Error, including the validation, the statement and
' the grid reload.
L0:
        XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Handles form-level shortcuts (F1 saves in the current mode, F3 clears the inputs), which
    ''' reach this handler because KeyPreview is set in user1_Load.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            Call simpan()
        End If

        If e.KeyCode = Keys.F3 Then
            Call kosong()
        End If
    End Sub

    ''' <summary>
    ''' Editing needs s_ja.edit True. It puts the form in Update mode and copies the focused row
    ''' into the editors.
    ''' </summary>
    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!edit = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        Call kosong()
        tombol_simpan_rev.Text = "Update ( F1 )"
        ' Disabling EGI keeps the edit under the same EGI and stops EGI_EditValueChanged from
        ' reloading the grids during the edit.
        EGI.Enabled = False

        ' ToString on a DBNull cell gives an empty string, so NULL columns become empty editors,
        ' which simpan turns back into NULL.
        KODE_AWAL = D1View.GetFocusedDataRow().Item("kode").ToString()
        COMPONENT.EditValue = D1View.GetFocusedDataRow().Item("egi_component").ToString()
        MODIFIER.EditValue = D1View.GetFocusedDataRow().Item("egi_modifier").ToString()
        QTY.Text = D1View.GetFocusedDataRow().Item("qty").ToString()
        STATISTIC_VALUE.Text = D1View.GetFocusedDataRow().Item("statistic_value").ToString()
        ROTABLE.Text = D1View.GetFocusedDataRow().Item("rotable").ToString()
        STATISTIC_TYPE.EditValue = D1View.GetFocusedDataRow().Item("egi_statistic_type").ToString()
        PREFERED_VALUE.EditValue = D1View.GetFocusedDataRow().Item("prefered_value").ToString()
    End Sub

    ''' <summary>
    ''' Deleting needs s_ja.hapus True. The error handler is installed only after that check and
    ''' covers the confirmation, the delete and the reload.
    ''' </summary>
    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        If Not (GlobalConfig.nama_user = "postgres") Then
            Call BukaKoneksi()

            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = '" & frm & "'", myConnection)

            Dim rd As NpgsqlDataReader
            rd = CMD.ExecuteReader(CommandBehavior.Default)
            If rd.Read Then
                If rd!hapus = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        On Error GoTo L0
        Dim jawab As String
        jawab = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        If jawab = vbYes Then
            Call BukaKoneksi()

            Dim sql As String
            sql = "delete from egi_level1 where kode = @kode;"

            CMD = New NpgsqlCommand(sql, myConnection)
            ' Deletes by the focused row's kode only; the grids are then reloaded and the inputs
            ' are cleared.
            CMD.Parameters.AddWithValue("@kode", D1View.GetFocusedDataRow().Item("kode").ToString())
            CMD.ExecuteNonQuery()

            MsgBox("Erase Data Successfully")

            Call aturD1()
            Call aturD3()
            Call kosong()
        End If
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        'menupopup
        If e.HitInfo.InRow And (e.HitInfo.RowHandle >= 0) Then
            Me.PU_Option.ShowPopup(MousePosition)
        End If
        ''end menupopup
    End Sub

    ''' <summary>
    ''' Runs the same save path as F1.
    ''' </summary>
    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev.Click
        Call simpan()
    End Sub

End Class
