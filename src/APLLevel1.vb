' Maintains the child rows of table apl_level1 under a parent level chosen in the EGI lookup,
' showing them as a flat grid (D1) and as a recursive tree (D3). Changing EGI reloads both views.
' F1 or the save button inserts or updates depending on the save button's caption, which kosong
' and the edit handler switch. The delete menu removes the focused row. Every method shares one
' connection that BukaKoneksi reopens before each query. For any user other than postgres, each
' load and action first checks an s_ja row keyed by the database user and this form's name.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Linq
Imports System.Reflection
Imports MyApp.Shared

Public Class APLLevel1
    ''' <summary>
    ''' Single connection created in koneksi and shared by every query on the form; callers open it
    ''' through BukaKoneksi rather than directly.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Reused by the permission checks and the delete command, so each assignment replaces the
    ''' previous command.
    ''' </summary>
    Dim CMD As NpgsqlCommand

    Dim lokasi_data As String
    ''' <summary>
    ''' Assembly name plus form name, set at load; passed as kode2 when s_ja is looked up, so it
    ''' must be set before any permission check runs.
    ''' </summary>
    Dim frm As String
    ''' <summary>
    ''' Stays 1 while Load runs, so the EditValueChanged handlers ignore values set by kosong and
    ''' the lookup setup; Load sets it to 2 as its last step. It is untyped, so both the numeric and
    ''' the string comparisons below work by late binding.
    ''' </summary>
    Dim mulai = 1
    ''' <summary>
    ''' kode of the row loaded by the edit handler; simpan uses it as the WHERE key of the update.
    ''' </summary>
    Dim KODE_AWAL As String = ""
    Dim ifs As LinqInstantFeedbackSource

    ''' <summary>
    ''' Closes the connection if it is open and then opens it again, so a caller always starts from
    ''' an open connection whatever the previous query left behind.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub
    ''' <summary>
    ''' Order matters: frm and the connection must exist before aturEGI, aturComponent and
    ''' aturPrefered run their permission queries.
    ''' </summary>
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        koneksi()
        kosong()
        aturEGI()
        aturComponent()
        aturPrefered()

        ' Lets the form's KeyDown handler see F1 and F3 even while an editor has focus.
        Me.KeyPreview = True

        mulai = 2
    End Sub
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Builds the full tree below the selected level with a recursive query. The anchor is the
    ''' level itself at depth 0. Each apl_level1 row whose apl_level equals a node id becomes a
    ''' child. Its id is prefered_value when set, otherwise its own kode, so a row that points to
    ''' another level pulls in that level's children. The path array stops cycles: with A→B and B→A,
    ''' A(0) gives B(1) with path [A,B], and B's row pointing back to A is dropped.
    ''' </summary>
    Private Sub aturD3()
        Try
            BukaKoneksi()
            Dim da = New NpgsqlDataAdapter("WITH RECURSIVE egi_tree AS 
            (
            SELECT
                    l.kode AS id,
                    NULL::VARCHAR AS parent_id,
                    l.keterangan::text,
                    0 AS level,
                    ARRAY[l.kode::text] AS path
            FROM apl_level l
            WHERE l.kode = @kode

            UNION ALL

            SELECT
                    COALESCE(c.prefered_value, c.kode) AS id,
                    c.apl_level AS parent_id,
                    case when ec.nama_barang is not null then ec.nama_barang 
                            else el.keterangan end AS keterangan,
                    et.level + 1,
                    et.path || COALESCE(c.prefered_value, c.kode)::text
            FROM apl_level1 c
                    JOIN egi_tree et ON c.apl_level = et.id
                    LEFT JOIN apl_level el ON c.prefered_value = el.kode
                    LEFT JOIN master_barang ec ON c.kode_barang = ec.kode_barang
            WHERE c.prefered_value IS NULL OR NOT (c.prefered_value::text = ANY(et.path))
            )

            SELECT id, parent_id, keterangan, level FROM egi_tree ORDER BY level, id;", myConnection)
            ' An empty EditValue becomes an empty string, which matches no level and yields an
            ' empty tree.
            da.SelectCommand.Parameters.AddWithValue("@kode", Convert.ToString(EGI.EditValue))

            Dim dt As New DataTable
            da.Fill(dt)

            ' The tree control nests rows by matching parent_id to id; the anchor's NULL parent_id
            ' makes it the root.
            D3.DataSource = dt
            D3.KeyFieldName = "id"
            D3.ParentFieldName = "parent_id"

            D3.OptionsView.ShowAutoFilterRow = True
            D3.ExpandAll()
        Catch ex As Exception
            MessageBox.Show("Gagal load menu: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the list each time the dropdown opens, so levels added elsewhere appear without
    ''' reopening the form.
    ''' </summary>
    Private Sub EGI_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EGI.QueryPopUp
        aturEGI()
    End Sub
    ''' <summary>
    ''' Clears the list first. When the user has no s_ja row for this form or view1 is false, it
    ''' exits and the list stays empty.
    ''' </summary>
    Private Sub aturEGI()
        EGI.Properties.DataSource = Nothing

        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim ad As String
            ad = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim hasil As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If hasil.Read = True Then
                If hasil.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()

            Dim da As NpgsqlDataAdapter
            Dim ds As New DataSet
            ' Shows "kode - keterangan" while the stored value is the bare kode.
            da = New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from apl_level order by kode asc", myConnection)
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
    ''' Uses the same view1 gate, then binds COMPONENT to an instant-feedback source that fetches
    ''' rows on demand. Each GetQueryable request creates a PgDb on the form's connection string and
    ''' exposes its Customers set, keyed by kode and displayed through mb.
    ''' </summary>
    Private Sub aturComponent()
        COMPONENT.Properties.DataSource = Nothing

        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim ad As String
            ad = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim hasil As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If hasil.Read = True Then
                If hasil.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "kode"
        AddHandler ifs.GetQueryable, Sub(s As Object, eargs As GetQueryableEventArgs)
                                         Dim db As New PgDb(lokasi_data)
                                         eargs.QueryableSource = db.Customers
                                     End Sub
        COMPONENT.Properties.DataSource = ifs
        COMPONENT.Properties.DisplayMember = "mb"
        COMPONENT.Properties.ValueMember = "kode"
    End Sub
    Private Sub PREFERED_VALUE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PREFERED_VALUE.QueryPopUp
        aturPrefered()
    End Sub
    ''' <summary>
    ''' Lists every level except the one selected in EGI, so a child cannot point straight back to
    ''' its own parent. Because it reads EGI when the dropdown opens, the exclusion follows the
    ''' current parent.
    ''' </summary>
    Private Sub aturPrefered()
        PREFERED_VALUE.Properties.DataSource = Nothing

        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim ad As String
            ad = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim hasil As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If hasil.Read = True Then
                If hasil.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()

            Dim da As NpgsqlDataAdapter
            Dim ds As New DataSet
            da = New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from apl_level where kode <> @kode order by kode asc", myConnection)
            da.SelectCommand.Parameters.AddWithValue("@kode", Convert.ToString(EGI.EditValue))
            da.Fill(ds, "sales")

            PREFERED_VALUE.Properties.DataSource = ds.Tables("sales")
            PREFERED_VALUE.Properties.DisplayMember = "keterangan"
            PREFERED_VALUE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Loads only the direct children of the selected level. The left join keeps rows whose
    ''' kode_barang has no item, with null name, unit and type. There is no Try, so errors pass to
    ''' the caller.
    ''' </summary>
    Private Sub aturD1()
        BukaKoneksi()
        Dim da = New NpgsqlDataAdapter("select apl_level1.kode, 
            apl_level1.kode_barang,
            master_barang.nama_barang,
            apl_level1.qty_installted,
            apl_level1.qty_required,
            apl_level1.prefered_value,
            apl_level1.status,
            master_barang.satuan,
            master_barang.tipe
        from apl_level1 
            left join master_barang on apl_level1.kode_barang = master_barang.kode_barang
        where apl_level1.apl_level = @apl_level
        order by apl_level1.kode asc", myConnection)
        da.SelectCommand.Parameters.AddWithValue("@apl_level", Convert.ToString(EGI.EditValue))
        Dim ds = New DataSet()
        da.Fill(ds, "jenis_kertas")
        D1.DataSource = ds.Tables("jenis_kertas")
        ' Resizes the columns to fit the newly loaded data.
        D1View.BestFitColumns()
        myConnection.Close()
    End Sub
    ''' <summary>
    ''' Clears both views before reloading, so an emptied EGI leaves them blank instead of showing
    ''' the previous parent.
    ''' </summary>
    Private Sub EGI_EditValueChanged(sender As Object, e As EventArgs) Handles EGI.EditValueChanged
        If mulai = 1 Then
            Exit Sub
        Else
            D3.DataSource = Nothing
            D1.DataSource = Nothing
            If EGI.Text = "" Then
                Exit Sub
            Else
                aturD3()
                aturD1()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the input fields and sets the caption back to Save, which puts simpan in insert mode.
    ''' It re-enables EGI, which edit mode disables. AKTIF_NON is not reset, so the last status
    ''' choice carries over.
    ''' </summary>
    Private Sub kosong()
        COMPONENT.EditValue = ""
        QTY_INSTALLED.Text = "0"
        QTY_REQUIRED.Text = "0"
        UOM.Text = ""
        TYPE1.Text = ""
        PREFERED_VALUE.EditValue = ""

        tombol_simpan_rev.Text = "Save ( F1 )"
        EGI.Enabled = True
        EGI.Select()
    End Sub
    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Call kosong()
    End Sub

    ''' <summary>
    ''' Any runtime error after this line jumps to jalan and is shown as a message. The insert or
    ''' update branch is chosen by matching the button caption exactly, so caption text here, in
    ''' kosong and in the edit handler must stay identical.
    ''' </summary>
    Private Sub simpan()
        On Error GoTo jalan
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim ad As String
            ad = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim hasil As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If hasil.Read = True Then
                If hasil.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If EGI.Text = "" Then
            MsgBox("APLICATION PART LIST NOT YET FILLED")
            Exit Sub
        End If

        ' Input data baru
        If tombol_simpan_rev.Text = "Save ( F1 )" Then
            ' Buka Koneksi
            BukaKoneksi()
            Dim q1 As String = "INSERT INTO apl_level1 (
                kode_barang, 
                qty_installted, 
                qty_required,
                prefered_value, 
                apl_level, 
                kode_unik,
                status
            ) VALUES (
                @kode_barang, 
                @qty_installted, 
                @qty_required,
                @prefered_value,
                @apl_level, 
                @kode_unik,
                @status
            )"

            Using command As New NpgsqlCommand(q1, myConnection)
                ' An empty component selection is stored as NULL instead of an empty string.
                If COMPONENT.EditValue Is Nothing OrElse String.IsNullOrEmpty(COMPONENT.EditValue.ToString()) Then
                    command.Parameters.AddWithValue("@kode_barang", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@kode_barang", COMPONENT.EditValue)
                End If
                ' Val reads the leading number after commas are removed: "1,250.5" becomes 1250.5,
                ' "12abc" becomes 12, and non-numeric text becomes 0.
                command.Parameters.AddWithValue("@qty_installted", Val(QTY_INSTALLED.Text.Replace(",", "")))
                command.Parameters.AddWithValue("@qty_required", Val(QTY_REQUIRED.Text.Replace(",", "")))
                ' Needs a status item selected. An index of -1 makes the indexer throw, and the
                ' error handler shows the message.
                command.Parameters.AddWithValue("@status", AKTIF_NON.Properties.Items(AKTIF_NON.SelectedIndex).Description)
                If PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString()) Then
                    command.Parameters.AddWithValue("@prefered_value", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@prefered_value", PREFERED_VALUE.EditValue)
                End If
                command.Parameters.AddWithValue("@apl_level", EGI.EditValue)
                If PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString()) Then
                    command.Parameters.AddWithValue("@kode_unik", DBNull.Value)
                Else
                    ' Combines the parent code with the preferred level, for example "A01" & "B02"
                    ' gives "A01B02". It is NULL when there is no preferred value.
                    command.Parameters.AddWithValue("@kode_unik", EGI.EditValue & PREFERED_VALUE.EditValue)
                End If

                command.ExecuteNonQuery()
            End Using

            MsgBox("Success")

            ' Reloads both views and calls kosong. kosong keeps EGI's value, so further children
            ' can be added under the same parent, and it resets the caption to Save, so the update
            ' check below does not also run after an insert.
            aturD1()
            aturD3()
            kosong()

        End If

        ' Edit data
        If tombol_simpan_rev.Text = "Update ( F1 )" Then
            ' Buka Koneksi
            BukaKoneksi()
            Dim q1 As String = "UPDATE apl_level1 SET 
                kode_barang = @kode_barang, 
                qty_installted = @qty_installted,  
                qty_required = @qty_required,
                prefered_value = @prefered_value, 
                apl_level = @apl_level, 
                kode_unik = @kode_unik,
                status = @status
            WHERE kode = @kode_awal"

            ' Same parameter rules as the insert, and apl_level is rewritten from EGI, which edit
            ' mode has disabled.
            Using command As New NpgsqlCommand(q1, myConnection)
                If COMPONENT.EditValue Is Nothing OrElse String.IsNullOrEmpty(COMPONENT.EditValue.ToString()) Then
                    command.Parameters.AddWithValue("@kode_barang", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@kode_barang", COMPONENT.EditValue)
                End If
                command.Parameters.AddWithValue("@qty_installted", Val(QTY_INSTALLED.Text.Replace(",", "")))
                command.Parameters.AddWithValue("@qty_required", Val(QTY_REQUIRED.Text.Replace(",", "")))
                command.Parameters.AddWithValue("@status", AKTIF_NON.Properties.Items(AKTIF_NON.SelectedIndex).Description)
                If PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString()) Then
                    command.Parameters.AddWithValue("@prefered_value", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@prefered_value", PREFERED_VALUE.EditValue)
                End If
                command.Parameters.AddWithValue("@apl_level", EGI.EditValue)
                If PREFERED_VALUE.EditValue Is Nothing OrElse String.IsNullOrEmpty(PREFERED_VALUE.EditValue.ToString()) Then
                    command.Parameters.AddWithValue("@kode_unik", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@kode_unik", EGI.EditValue & PREFERED_VALUE.EditValue)
                End If
                ' Without a value set by the edit handler this is an empty string, and the update
                ' matches no row.
                command.Parameters.AddWithValue("@kode_awal", KODE_AWAL)

                command.ExecuteNonQuery()
            End Using

            MsgBox("Success")

            aturD1()
            aturD3()
            kosong()

        End If

        ' Leaves before the label so a successful save does not show the error message.
        Exit Sub
jalan:
        XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' F1 saves in the current mode, and F3 clears the inputs back to insert mode.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Call simpan()
        End If
        If e.KeyCode = Keys.F3 Then
            kosong()
        End If
    End Sub
    ''' <summary>
    ''' Checks the edit right, then calls kosong before switching to Update mode, so fields not
    ''' filled from the row start from their defaults. EGI is disabled so the parent cannot change
    ''' mid-edit.
    ''' </summary>
    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim ad As String
            ad = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim hasil As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If hasil.Read = True Then
                If hasil.Item("edit") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If
        kosong()

        tombol_simpan_rev.Text = "Update ( F1 )"
        EGI.Enabled = False

        ' The focused row's kode is kept as the update key, even if the focus moves afterwards.
        KODE_AWAL = D1View.GetFocusedDataRow()("kode").ToString()
        COMPONENT.EditValue = D1View.GetFocusedDataRow()("kode_barang").ToString()
        QTY_INSTALLED.Text = D1View.GetFocusedDataRow()("qty_installted").ToString()
        QTY_REQUIRED.Text = D1View.GetFocusedDataRow()("qty_required").ToString()
        ' A NULL prefered_value turns into an empty string, which simpan stores back as NULL.
        PREFERED_VALUE.EditValue = D1View.GetFocusedDataRow()("prefered_value").ToString()
        UOM.Text = D1View.GetFocusedDataRow()("satuan").ToString()
        TYPE1.Text = D1View.GetFocusedDataRow()("tipe").ToString()

        ' Only "Active" and "Inactive" are mapped. Any other status leaves the selection as it
        ' was.
        If D1View.GetFocusedRowCellValue("status").ToString() = "Active" Then
            AKTIF_NON.SelectedIndex = 0
        End If
        If D1View.GetFocusedRowCellValue("status").ToString() = "Inactive" Then
            AKTIF_NON.SelectedIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Checks the hapus right, then asks for confirmation. Only the focused row is deleted by its
    ''' kode, and then the views and inputs are refreshed.
    ''' </summary>
    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            Dim ad As String
            ad = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim hasil As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If hasil.Read = True Then
                If hasil.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        On Error GoTo jalan

        Dim pesan As String
        pesan = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")

        ' 6 is the value of MsgBoxResult.Yes, so any other answer leaves the data unchanged.
        If pesan = 6 Then
            BukaKoneksi()

            Dim ad As String
            ad = "delete from apl_level1 where kode = @kode;"
            CMD = New NpgsqlCommand(ad, myConnection)
            CMD.Parameters.AddWithValue("@kode", D1View.GetFocusedDataRow()("kode").ToString())
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")

            aturD1()
            aturD3()
            kosong()
        End If
        Exit Sub

jalan:
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Opens the row menu only for a real data row. Negative handles, such as group or filter rows,
    ''' are ignored.
    ''' </summary>
    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(Control.MousePosition)
        End If
    End Sub
    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev.Click
        Call simpan()
    End Sub
    ''' <summary>
    ''' After load, copies unit and type from the focused row of the lookup's popup view into UOM
    ''' and TYPE1. A missing value leaves the field as it was.
    ''' </summary>
    Private Sub COMPONENT_EditValueChanged(sender As Object, e As EventArgs) Handles COMPONENT.EditValueChanged
        If mulai = "1" Then
            Exit Sub
        Else
            Dim txtSatuan As Object = COMPONENT.Properties.View.GetRowCellValue(COMPONENT.Properties.View.FocusedRowHandle, "satuan")
            Dim txtTipe As Object = COMPONENT.Properties.View.GetRowCellValue(COMPONENT.Properties.View.FocusedRowHandle, "tipe")
            If txtSatuan IsNot Nothing Then UOM.Text = txtSatuan.ToString()
            If txtTipe IsNot Nothing Then TYPE1.Text = txtTipe.ToString()
        End If
    End Sub
End Class
