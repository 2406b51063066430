' Saves a work order's form sections to PostgreSQL through Npgsql and shows the order with its
' lines as a tree. On load, koneksi builds the shared myConnection from the global connection
' string, the tab headers and the tree's grid lines are hidden, every nested search lookup gets a
' handler, tampil0 runs, and aturD1 fills the tree. Each simpan_wo method writes one section keyed
' by WORK_ORDER_NO.Text over myConnection, which BukaKoneksi reopens first, so koneksi must have
' run before any save. simpan_wo4 and simpan_wo6 replace child rows by deleting the order's rows
' and inserting one row per control in a panel.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql

Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the connection if it is open and then opens it, so each save starts on a freshly
    ''' opened connection. myConnection must already exist, which koneksi ensures.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    ''' <summary>
    ''' Only creates the connection object; it stays closed until BukaKoneksi opens it.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' koneksi must run before anything here touches myConnection, and aturD1 runs last so the tree
    ''' reads the WORK_ORDER_NO value present after tampil0.
    ''' </summary>
    Private Sub WorkOrder_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        koneksi()
        XTC.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        XTC.SelectedTabPageIndex = 0
        XTC1.SelectedTabPageIndex = 0
        D1.OptionsView.ShowColumns = False
        D1.OptionsView.ShowIndicator = False
        D1.OptionsView.ShowHorzLines = False
        D1.OptionsView.ShowVertLines = False

        ' Only the top-level controls are listed here; TambahkanHandler recurses into containers
        ' so lookups inside panels and tabs are reached too.
        For Each ctrl As Control In Me.Controls
            TambahkanHandler(ctrl)
        Next

        tampil0()
        aturD1()
    End Sub
    ''' <summary>
    ''' Walks the control tree depth first, attaching the handler to every SearchLookUpEdit at any
    ''' depth.
    ''' </summary>
    Private Sub TambahkanHandler(ctrl As Control)
        If TypeOf ctrl Is SearchLookUpEdit Then
            AddHandler CType(ctrl, SearchLookUpEdit).EditValueChanged, New EventHandler(AddressOf SearchLookupEdit_EditValueChanged)
        End If
        For Each subCtrl As Control In ctrl.Controls
            TambahkanHandler(subCtrl)
        Next
    End Sub
    ''' <summary>
    ''' When a lookup's value is cleared or is only whitespace, its NullText is set to an empty
    ''' string so the editor shows blank.
    ''' </summary>
    Private Sub SearchLookupEdit_EditValueChanged(sender As Object, e As EventArgs)

        Dim searchLookup As SearchLookUpEdit = TryCast(sender, SearchLookUpEdit)

        If searchLookup IsNot Nothing Then
            If searchLookup.EditValue Is Nothing OrElse searchLookup.EditValue.ToString().Trim() = "" Then
                searchLookup.Properties.NullText = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' The focus handler is detached while the data source is cleared and rebound, so
    ''' D1_FocusedNodeChanged does not fire for the transient nodes. It is attached again at the
    ''' end. This method opens its own connection instead of using myConnection.
    ''' </summary>
    Private Sub aturD1()
        RemoveHandler D1.FocusedNodeChanged, AddressOf D1_FocusedNodeChanged

        D1.DataSource = Nothing

        Dim dt As New DataTable()
        Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            conn.Open()

            ' The first SELECT gives the order itself as the root with a null parent; the second
            ' gives its wo1 lines with parent_id set to the order code. For order "A1" with a wo1
            ' row of seq 1 and text "Pump", the tree shows "1 - Pump" under A1. ORDER BY applies
            ' to the whole union.
            Dim query = "
            SELECT 
                kode AS id, 
                NULL::varchar AS parent_id, 
                keterangan
            FROM wo
            WHERE kode = @kode

            UNION ALL

            SELECT 
                id, 
                wo AS parent_id, 
                concat(seq, ' - ', keterangan) AS keterangan
            FROM wo1
            WHERE wo = @kode 
            ORDER BY id ASC;"

            Using cmd As New NpgsqlDataAdapter(query, conn)
                ' When no wo row matches this code, the root is missing and only lines whose wo
                ' equals the code are loaded.
                cmd.SelectCommand.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
                cmd.Fill(dt)
            End Using
        End Using

        D1.DataSource = dt
        D1.KeyFieldName = "id"
        D1.ParentFieldName = "parent_id"
        D1.ExpandAll()

        AddHandler D1.FocusedNodeChanged, AddressOf D1_FocusedNodeChanged

    End Sub
    ''' <summary>
    ''' Saves the header fields. A Nothing EditValue is sent as DBNull so the column becomes NULL,
    ''' while Text fields send their text as is, so an empty box stores an empty string. The
    ''' modified_* columns are filled by the server.
    ''' </summary>
    Private Sub simpan_wo1()
        Dim str = "UPDATE wo SET 
            standart_job = @standart_job,
            egi_component = @egi_component,
            egi_modifier = @egi_modifier,
            keterangan = @keterangan,
            work_order_type = @work_order_type,
            maintenance_type = @maintenance_type,
            work_group = @work_group,
            related_work_order = @related_work_order,

            modified_by = current_user,
            modified_date = now(),
            modified_time = now()
        WHERE kode = @kode;"

        BukaKoneksi()

        Using CMD As New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
            CMD.Parameters.AddWithValue("@standart_job", If(STANDART_JOB.EditValue Is Nothing, DBNull.Value, STANDART_JOB.EditValue))
            CMD.Parameters.AddWithValue("@egi_component", If(COMPONENT_CODE.EditValue Is Nothing, DBNull.Value, COMPONENT_CODE.EditValue))
            CMD.Parameters.AddWithValue("@egi_modifier", If(MODIFIER_CODE.EditValue Is Nothing, DBNull.Value, MODIFIER_CODE.EditValue))
            CMD.Parameters.AddWithValue("@keterangan", WORK_ORDER_DESC.Text)
            CMD.Parameters.AddWithValue("@work_order_type", If(WORK_ORDER_TYPE.EditValue Is Nothing, DBNull.Value, WORK_ORDER_TYPE.EditValue))
            CMD.Parameters.AddWithValue("@maintenance_type", If(MAINTENANCE_TYPE.EditValue Is Nothing, DBNull.Value, MAINTENANCE_TYPE.EditValue))
            CMD.Parameters.AddWithValue("@work_group", If(WORK_GROUP.EditValue Is Nothing, DBNull.Value, WORK_GROUP.EditValue))
            CMD.Parameters.AddWithValue("@related_work_order", RELATED_WORK_ORDER.Text)
            CMD.ExecuteNonQuery()
            ' The tree is reloaded because its root node shows the keterangan just updated.
            aturD1()

        End Using
    End Sub
    ''' <summary>
    ''' Saves the priority and required start and finish dates and times, storing NULL for each
    ''' editor whose EditValue is Nothing.
    ''' </summary>
    Private Sub simpan_wo2()
        Dim str = "UPDATE wo SET 
            planner_priority = @planner_priority,
            required_start_date = @required_start_date,
            required_start_time = @required_start_time,
            required_by_date = @required_by_date,
            required_by_time = @required_by_time,

            modified_by = current_user,
            modified_date = now(),
            modified_time = now()
        WHERE kode = @kode;"

        BukaKoneksi()

        Using CMD As New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
            CMD.Parameters.AddWithValue("@planner_priority", If(PLANNER_PRIORITY.EditValue Is Nothing, DBNull.Value, PLANNER_PRIORITY.EditValue))
            CMD.Parameters.AddWithValue("@required_start_date", If(REQUIRED_START_DATE.EditValue Is Nothing, DBNull.Value, REQUIRED_START_DATE.EditValue))
            CMD.Parameters.AddWithValue("@required_start_time", If(REQUIRED_START_TIME.EditValue Is Nothing, DBNull.Value, REQUIRED_START_TIME.EditValue))
            CMD.Parameters.AddWithValue("@required_by_date", If(REQUIRED_BY_DATE.EditValue Is Nothing, DBNull.Value, REQUIRED_BY_DATE.EditValue))
            CMD.Parameters.AddWithValue("@required_by_time", If(REQUIRED_BY_TIME.EditValue Is Nothing, DBNull.Value, REQUIRED_BY_TIME.EditValue))
            CMD.ExecuteNonQuery()

        End Using
    End Sub
    ''' <summary>
    ''' Saves the extended description text exactly as typed, including an empty string.
    ''' </summary>
    Private Sub simpan_wo3()
        Dim str = "UPDATE wo SET 
            extend_desc = @extend_desc,
            modified_by = current_user,
            modified_date = now(),
            modified_time = now()
        WHERE kode = @kode;"

        BukaKoneksi()

        Using CMD As New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
            CMD.Parameters.AddWithValue("@extend_desc", EXTENDED_DESC.Text)
            CMD.ExecuteNonQuery()

        End Using
    End Sub
    Private Sub simpan_wo4()

        Dim str = "DELETE FROM wo_job_code WHERE wo = @wo;"
        Dim prm As New List(Of NpgsqlParameter)
        prm.Add(New NpgsqlParameter("@wo", WORK_ORDER_NO.Text))
        Dim i = 0
        For Each xx As Control In PC1.Controls
            i = i + 1
            ' The implicit conversion throws InvalidCastException for any PC1 child that is not a
            ' SearchLookUpEdit.
            Dim cx As SearchLookUpEdit = xx
            str = str & vbNewLine & "INSERT INTO wo_job_code (wo, id, job_code, job_code1)
            VALUES (@wo, @id" & i & ", @job_code" & i & ", @job_code1" & i & ");"
            prm.Add(New NpgsqlParameter("@id" & i, WORK_ORDER_NO.Text & i))
            ' The control's Name is stored as job_code, and the selected lookup value is stored as
            ' job_code1.
            prm.Add(New NpgsqlParameter("@job_code" & i, xx.Name))
            prm.Add(New NpgsqlParameter("@job_code1" & i, If(cx.EditValue Is Nothing, DBNull.Value, cx.EditValue)))
        Next

        BukaKoneksi()

        ' CMD is a form-level field here rather than a local, and the Finally block disposes it
        ' even when the batch fails.
        CMD = New NpgsqlCommand(str, myConnection)
        Try
            CMD.Parameters.AddRange(prm.ToArray())

            CMD.ExecuteNonQuery()
        Finally
            CMD.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the completion comment text exactly as typed.
    ''' </summary>
    Private Sub simpan_wo5()
        Dim str = "UPDATE wo SET 
            completion_comment = @completion_comment,
            modified_by = current_user,
            modified_date = now(),
            modified_time = now()
        WHERE kode = @kode;"

        BukaKoneksi()

        Using CMD As New NpgsqlCommand(str, myConnection)
            CMD.Parameters.AddWithValue("@kode", WORK_ORDER_NO.Text)
            CMD.Parameters.AddWithValue("@completion_comment", COMPLETIONS_COMMENTS.Text)
            CMD.ExecuteNonQuery()

        End Using
    End Sub

    Private Sub simpan_wo6()
        BukaKoneksi()
        ' The order's reference codes are deleted first, as simpan_wo4 does for job codes, then
        ' each call inserts one new row per PC2 control.
        Using hapus As New NpgsqlCommand("DELETE FROM wo_reff_code WHERE wo = @wo;", myConnection)
            hapus.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
            hapus.ExecuteNonQuery()
        End Using
        ' Each control gets its own INSERT. All value columns start as NULL, and at most one of
        ' them is then filled according to the control's type.
        Dim str = "
            INSERT INTO wo_reff_code
            (wo, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
            VALUES (@wo, @t3, @t31, @isi_text, @isi_date, @isi_boolean, @isi_time, @isi_memo, @isi_numeric);"

        For Each xx As Control In PC2.Controls
            Using cmd As New NpgsqlCommand(str, myConnection)
                cmd.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
                cmd.Parameters.AddWithValue("@t3", xx.Name)
                cmd.Parameters.AddWithValue("@t31", DBNull.Value)
                cmd.Parameters.AddWithValue("@isi_text", DBNull.Value)
                cmd.Parameters.AddWithValue("@isi_date", DBNull.Value)
                cmd.Parameters.AddWithValue("@isi_boolean", DBNull.Value)
                cmd.Parameters.AddWithValue("@isi_time", DBNull.Value)
                cmd.Parameters.AddWithValue("@isi_memo", DBNull.Value)
                cmd.Parameters.AddWithValue("@isi_numeric", DBNull.Value)

                ' TextEdit is tested last because MemoEdit, SpinEdit, DateEdit, TimeEdit and
                ' SearchLookUpEdit all derive from TextEdit in DevExpress. Testing it earlier
                ' would store their values as plain text. A control of none of these types gets a
                ' row with every value NULL.
                If TypeOf xx Is SearchLookUpEdit Then
                    Dim lk As SearchLookUpEdit = xx
                    cmd.Parameters("@t31").Value = If(lk.EditValue Is Nothing, DBNull.Value, lk.EditValue)
                ElseIf TypeOf xx Is CheckEdit Then
                    Dim lk As CheckEdit = xx
                    ' A checkbox is always stored as true or false and never as NULL.
                    cmd.Parameters("@isi_boolean").Value = lk.Checked
                ElseIf TypeOf xx Is SpinEdit Then
                    Dim lk As SpinEdit = xx
                    cmd.Parameters("@isi_numeric").Value = If(lk.EditValue Is Nothing, DBNull.Value, lk.EditValue)
                ElseIf TypeOf xx Is DateEdit Then
                    Dim lk As DateEdit = xx
                    cmd.Parameters("@isi_date").Value = If(lk.EditValue Is Nothing, DBNull.Value, lk.EditValue)
                ElseIf TypeOf xx Is TimeEdit Then
                    Dim lk As TimeEdit = xx
                    cmd.Parameters("@isi_time").Value = If(lk.EditValue Is Nothing, DBNull.Value, lk.EditValue)
                ElseIf TypeOf xx Is MemoEdit Then
                    Dim lk As MemoEdit = xx
                    ' A memo that is empty or only whitespace is stored as NULL instead of as
                    ' text. The TextEdit branch below does the same.
                    cmd.Parameters("@isi_memo").Value = If(String.IsNullOrWhiteSpace(lk.Text), DBNull.Value, lk.Text)
                ElseIf TypeOf xx Is TextEdit Then
                    Dim lk As TextEdit = xx
                    cmd.Parameters("@isi_text").Value = If(String.IsNullOrWhiteSpace(lk.Text), DBNull.Value, lk.Text)
                End If

                cmd.ExecuteNonQuery()
            End Using
        Next

    End Sub
End Class
