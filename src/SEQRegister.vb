' Lets the user pick an equipment class and loads that class's equipment register from PostgreSQL
' into a master grid, with an "Alternate Reference" detail level and one extra read-only column
' per class-specific field. tombol_cari starts aturD1, which checks view access in s_ja (skipped
' for the postgres user), refills the shared DataSet, builds the field list and value dictionary,
' recreates the unbound columns and their data handler, then hides code columns and relabels the
' isi_t columns through HideTabelT. Text typed in ALTERNATE_REFERENCE filters the detail rows, and
' through CustomRowFilter the master rows too. Edit and copy set the public proses and status
' fields and close the form. Delete removes the focused equipment and reloads.
Imports System.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports Npgsql

Public Class SEQRegister
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Set at load to the assembly name, a dot and the form name; it is the kode2 value looked up
    ''' in s_ja for the access check.
    ''' </summary>
    Dim frm As String = ""
    ''' <summary>
    ''' When False, the delete button only shows "Access Locked".
    ''' </summary>
    Public hapus As Boolean = True
    Public proses As Boolean = False
    ''' <summary>
    ''' Stays "-" after edit; copy sets it to "Copy". Both buttons also set proses to True.
    ''' </summary>
    Public status As String = "-"
    ''' <summary>
    ''' The Alternate Reference level view, disposed and recreated on each aturD1 call.
    ''' </summary>
    Private detailView As GridView
    ''' <summary>
    ''' Kept for the form's life and reused on each load, so the tables are cleared and refilled
    ''' rather than replaced.
    ''' </summary>
    Dim ds As New DataSet
    Dim frm1 As EQRegister

    ''' <summary>
    ''' One row (t3, nama_field, tipe_data) per class field; each unbound column's FieldName is a
    ''' nama_field from here.
    ''' </summary>
    Private dtFieldGlobal As DataTable
    ''' <summary>
    ''' Keyed "EQUIPMENT_NUMBER|T3", trimmed and uppercased, mapping to the field's value text from
    ''' dtFieldValues.
    ''' </summary>
    Private dictGlobal As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Kept so the previous lambda can be detached before a new one is attached on the next load.
    ''' </summary>
    Private unboundHandler As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler

    ''' <summary>
    ''' Only creates the connection object; BukaKoneksi opens it.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Closing first means each call ends with a newly opened connection, whatever state earlier
    ''' code left it in.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub SEQRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        koneksi()
        AddHandler D1View.CustomUnboundColumnData, AddressOf HandleUnboundColumnData
    End Sub

    ''' <summary>
    ''' Supplies the value for each unbound field cell. For example, a row with equipment_number "
    ''' eq-01 " and a column whose nama_field maps to t3 "v1" looks up key "EQ-01|V1", then converts
    ''' the text by the field's tipe_data. This handler stays attached for the form's life, and
    ''' aturD1 also attaches a lambda with the same logic.
    ''' </summary>
    Private Sub HandleUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        If Not e.IsGetData OrElse e.Row Is Nothing Then Exit Sub

        Dim eq As String = ""
        Try
            ' If the row is not a DataRowView or lacks equipment_number, the exception leaves the
            ' cell empty.
            eq = CType(e.Row, DataRowView).Item("equipment_number").ToString.Trim.ToUpper
        Catch ex As Exception
            Exit Sub
        End Try

        ' Apostrophes are doubled because DataTable.Select takes a quoted filter expression.
        Dim rowField = dtFieldGlobal.Select("nama_field = '" & e.Column.FieldName.Replace("'", "''") & "'").FirstOrDefault
        If rowField Is Nothing Then Exit Sub

        Dim key = eq & "|" & rowField("t3").ToString.Trim.ToUpper

        ' A missing key (equipment without a value for this field) gives an empty cell. A present
        ' key whose value is DBNull gives text "", which fails each parse below.
        If dictGlobal.ContainsKey(key) Then
            Dim v As Object = dictGlobal(key)

            Select Case rowField("tipe_data").ToString.ToUpper
                Case "DATE", "TIME"
                    Dim d As Date
                    If v IsNot Nothing AndAlso Date.TryParse(v.ToString, d) Then
                        e.Value = d
                    Else
                        e.Value = Nothing
                    End If

                Case "BOOLEAN"
                    ' Only "TRUE" in any case, or "1", counts as true; DBNull, "" and anything
                    ' else give False.
                    e.Value = (v IsNot Nothing AndAlso (v.ToString.Trim.ToUpper = "TRUE" Or v.ToString.Trim = "1"))

                Case "NUMERIC", "INTEGER"
                    Dim dec As Decimal
                    ' Invariant culture with Float accepts "12.50" as text from PostgreSQL
                    ' numeric, but "12,50" or grouped digits fail and leave the cell empty.
                    If v IsNot Nothing AndAlso Decimal.TryParse(v.ToString, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, dec) Then
                        e.Value = dec
                    Else
                        e.Value = Nothing
                    End If

                Case Else
                    ' Covers TEXT, MEMO, LOOKUP and any unlisted type.
                    e.Value = If(v IsNot Nothing, v.ToString, Nothing)
            End Select
        Else
            e.Value = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid for the class in EQ_CLASS1. Order matters: the old relation, rows, level
    ''' and unbound columns are removed first; then Master, Detail, field info and field values are
    ''' filled; then the globals are replaced, the columns and handler are rebuilt, and visibility
    ''' is set last.
    ''' </summary>
    Private Sub aturD1()
        ds.Relations.Clear()
        If ds.Tables.Contains("Detail") Then
            ' Clear keeps each table's columns, so the Fill calls below add rows into the same
            ' schema.
            ds.Tables("Detail").Clear()
        End If
        If ds.Tables.Contains("Master") Then
            ds.Tables("Master").Clear()
        End If
        ds.Relations.Clear()

        D1.LevelTree.Nodes.Clear()

        ' Walks backwards so removing a column does not shift the indices still to visit. Only
        ' unbound columns from the previous class are removed.
        For i As Integer = D1View.Columns.Count - 1 To 0 Step -1
            Dim col As GridColumn = D1View.Columns(i)
            If col.UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                D1View.Columns.Remove(col)
            End If
        Next

        If detailView IsNot Nothing Then
            detailView.Dispose()
            detailView = Nothing
        End If

        ' A missing s_ja row or view1 = False stops the load, leaving the grid empty because
        ' tombol_cari already cleared its DataSource.
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            'Cek User Access
            BukaKoneksi()
            CMD = New NpgsqlCommand("
            SELECT * FROM s_ja 
            WHERE kode1 = current_user AND kode2 = @frm", myConnection)

            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr_default As NpgsqlDataReader
            dr_default = CMD.ExecuteReader(CommandBehavior.Default)
            Dim view1 As Boolean = False
            If dr_default.Read Then
                view1 = dr_default.Item("view1")
            End If
            dr_default.Close()
            If view1 = False Then
                myConnection.Close()
                Exit Sub
            End If
            '-----End Cek User Access
        End If


        BukaKoneksi()
        Dim da1 As New NpgsqlDataAdapter("
        SELECT * FROM v_eq_register 
        WHERE kode_eq_class=@eq_class", myConnection)
        da1.SelectCommand.Parameters.AddWithValue("@eq_class", EQ_CLASS1.EditValue)
        da1.Fill(ds, "Master")

        BukaKoneksi()
        Dim da2 As New NpgsqlDataAdapter("
        SELECT eq_register_alt_reff.equipment_number, 
               t2.type1,
               eq_register_alt_reff.keterangan
        FROM eq_register_alt_reff
             JOIN t2 ON eq_register_alt_reff.t2 = t2.kode
             JOIN eq_register ON eq_register_alt_reff.equipment_number = eq_register.equipment_number
        WHERE eq_register.eq_class = @eq_class", myConnection)

        da2.SelectCommand.Parameters.AddWithValue("@eq_class", EQ_CLASS1.EditValue)
        da2.Fill(ds, "Detail")

        ' By default the relation adds a constraint that each Detail equipment_number must exist
        ' in Master, so Add throws if the two queries disagree.
        Dim Rel As New DataRelation("Alternate Reference", ds.Tables("Master").Columns("equipment_number"), ds.Tables("Detail").Columns("equipment_number"))
        ds.Relations.Add(Rel)

        D1.DataSource = ds.Tables("Master")

        ' XtraGrid matches a level node to a relation by name, so "Alternate Reference" must be
        ' the same string as the relation's name.
        detailView = New GridView(D1)
        detailView.OptionsView.ColumnAutoWidth = False
        D1.LevelTree.Nodes.Add("Alternate Reference", detailView)
        ' Forces the grid to initialize before the detail view's columns are populated and
        ' captioned.
        D1.ForceInitialize()

        ' The three columns referenced next must be in the Detail query, or these lines fail.
        detailView.PopulateColumns(ds.Tables("Detail"))
        detailView.Columns("equipment_number").Visible = False
        detailView.Columns("type1").Caption = "Type"
        detailView.Columns("keterangan").Caption = "Description"
        With detailView.OptionsFind
            .AlwaysVisible = True
            .ShowClearButton = True
            .ShowFindButton = True
        End With
        For Each column As DevExpress.XtraGrid.Columns.GridColumn In detailView.Columns
            column.OptionsFilter.AllowFilter = True
            column.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        BukaKoneksi()
        Dim dtFieldInfo As New DataTable()
        Dim daFieldInfo As New NpgsqlDataAdapter("
        SELECT kode as t3, nama_field, tipe_data
        FROM t3 
        WHERE kode_eq_class = @eq_class
        ORDER BY nama_field", myConnection)
        daFieldInfo.SelectCommand.Parameters.AddWithValue("@eq_class", EQ_CLASS1.EditValue)
        daFieldInfo.Fill(dtFieldInfo)

        BukaKoneksi()
        Dim dtFieldValues As New DataTable()
        ' COALESCE takes the first non-null source: the t31 lookup description, then text, memo,
        ' numeric, date, time, and finally the boolean as 'True'/'False'. For example, a value row
        ' with no t31 code and isi_numeric 12.5 yields '12.5'.
        Dim daFieldValues As New NpgsqlDataAdapter("
        SELECT 
            v.equipment_number,
            v.t3,
            COALESCE(t31.keterangan,
                v.isi_text, 
                v.isi_memo,
                v.isi_numeric::text,
                v.isi_date::text, 
                v.isi_time::text, 
                CASE WHEN v.isi_boolean IS NULL THEN NULL
                     WHEN v.isi_boolean THEN 'True'
                     ELSE 'False' END
            ) AS value
        FROM eq_register_reff_code v
            JOIN eq_register e ON e.equipment_number = v.equipment_number
            LEFT JOIN t31 ON V.t31 = t31.kode
        WHERE e.eq_class = @eq_class", myConnection)
        daFieldValues.SelectCommand.Parameters.AddWithValue("@eq_class", EQ_CLASS1.EditValue)
        daFieldValues.Fill(dtFieldValues)

        Dim dict As New Dictionary(Of String, Object)

        For Each r As DataRow In dtFieldValues.Rows
            Dim key = "" & r("equipment_number").ToString.Trim.ToUpper & "|" & r("t3").ToString.Trim.ToUpper
            ' Assigning by key instead of Add means a duplicate equipment/t3 pair keeps the last
            ' row read, without an error.
            dict(key) = r("value")
        Next

        ' The globals are replaced only after every query above has filled, and before columns
        ' exist that would read them.
        dtFieldGlobal = dtFieldInfo
        dictGlobal = dict

        With D1View
            .BeginUpdate()
            For i As Integer = .Columns.Count - 1 To 0 Step -1
                ' UnboundType 0 is Bound, so this repeats the removal above inside BeginUpdate.
                If .Columns(i).UnboundType <> 0 Then .Columns.RemoveAt(i)
            Next

            ' FieldName is the raw nama_field so both handlers can find it again in dtFieldGlobal.
            ' A tipe_data outside these cases leaves the column bound, so the unbound handlers
            ' give it no values.
            For Each r As DataRow In dtFieldInfo.Rows
                Dim col As New GridColumn()
                col.FieldName = r("nama_field").ToString
                col.Caption = r("nama_field").ToString
                col.Visible = True
                col.OptionsColumn.AllowEdit = False

                ' tipe data SQL
                Select Case r("tipe_data").ToString.ToUpper
                    Case "TEXT", "MEMO", "LOOKUP"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.String
                    Case "DATE", "TIME"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
                        col.DisplayFormat.FormatType = FormatType.DateTime
                        ' DATE columns show only the date and TIME columns only the clock part; a
                        ' time text such as '14:30:00' parses as today's date at that time.
                        col.DisplayFormat.FormatString = If(r("tipe_data").ToString.ToUpper = "DATE", "dd MMM yyyy", "HH:mm:ss")
                    Case "BOOLEAN"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                    Case "NUMERIC"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                        col.DisplayFormat.FormatType = FormatType.Numeric
                        col.DisplayFormat.FormatString = "n2"
                    Case "INTEGER"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
                        col.DisplayFormat.FormatType = FormatType.Numeric
                        col.DisplayFormat.FormatString = "n0"
                End Select

                .Columns.Add(col)
            Next

            .EndUpdate()
        End With

        ' Without this, each search would attach one more lambda.
        If Not unboundHandler Is Nothing Then
            RemoveHandler D1View.CustomUnboundColumnData, unboundHandler
        End If

        ' Reads dtFieldGlobal and dictGlobal when each cell is requested, so it always uses the
        ' latest load's data.
        unboundHandler = Sub(s, e)
                             If Not e.IsGetData OrElse e.Row Is Nothing Then Exit Sub

                             Dim eq As String = ""
                             Try
                                 eq = CType(e.Row, DataRowView).Item("equipment_number").ToString.Trim.ToUpper
                             Catch ex As Exception
                                 Exit Sub
                             End Try

                             Dim rowField = dtFieldGlobal.Select("nama_field = '" & e.Column.FieldName.Replace("'", "''") & "'").FirstOrDefault
                             If rowField Is Nothing Then Exit Sub

                             Dim key = eq & "|" & rowField("t3").ToString.Trim.ToUpper

                             If dictGlobal.ContainsKey(key) Then
                                 Dim v As Object = dictGlobal(key)

                                 Select Case rowField("tipe_data").ToString.ToUpper
                                     Case "DATE", "TIME"
                                         Dim d As Date
                                         If v IsNot Nothing AndAlso Date.TryParse(v.ToString, d) Then
                                             e.Value = d
                                         Else
                                             e.Value = Nothing
                                         End If

                                     Case "BOOLEAN"
                                         e.Value = (v IsNot Nothing AndAlso (v.ToString.Trim.ToUpper = "TRUE" Or v.ToString.Trim = "1"))

                                     Case "NUMERIC", "INTEGER"
                                         Dim dec As Decimal
                                         If v IsNot Nothing AndAlso Decimal.TryParse(v.ToString, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, dec) Then
                                             e.Value = dec
                                         Else
                                             e.Value = Nothing
                                         End If

                                     Case Else
                                         e.Value = If(v IsNot Nothing, v.ToString, Nothing)
                                 End Select
                             Else
                                 e.Value = Nothing
                             End If
                         End Sub
        AddHandler D1View.CustomUnboundColumnData, unboundHandler

        ' Applies to bound and unbound columns alike. For example, "warranty_date" becomes the
        ' caption "WARRANTY DATE", and a field named "Rated Power" becomes "RATED POWER".
        For Each column As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
            If Not String.IsNullOrEmpty(column.FieldName) Then
                column.Caption = column.FieldName.Replace("_", " ").ToUpper
                column.OptionsColumn.AllowEdit = False
            End If

            Dim fieldName As String = column.FieldName.ToLower

            ' Like matches the whole name, so only a1 to a6 and kode_plant1 to kode_plant6 are
            ' hidden.
            If fieldName Like "a[1-6]" Then column.Visible = False
            If fieldName Like "kode_plant[1-6]" Then column.Visible = False
            If fieldName = "kode_eq_class" Then column.Visible = False
            If fieldName = "kode_eq_status" Then column.Visible = False
            If fieldName = "kode_eq_productive_unit" Then column.Visible = False
            If fieldName = "kode_eq_custodian" Then column.Visible = False
            If fieldName = "kode_eq_warranty" Then column.Visible = False
            If fieldName = "kode_eq_type" Then column.Visible = False
            If fieldName = "kode_egi_level" Then column.Visible = False
            If fieldName = "kode_eq_location" Then column.Visible = False
            If fieldName = "kode_eq_district" Then column.Visible = False

            If fieldName = "warranty_date" Then
                column.DisplayFormat.FormatType = FormatType.DateTime
                column.DisplayFormat.FormatString = "dd MMM yyyy"
            End If

            If fieldName = "warranty_value" Then
                column.DisplayFormat.FormatType = FormatType.Numeric
                column.DisplayFormat.FormatString = "n2"
            End If

            ' Hides "t1" followed by 1 to 20: "t15" gives 5 and "t120" gives 20, so both are
            ' hidden; plain "t1" gives "" and stays visible.
            If fieldName.StartsWith("t1") Then
                Dim num As Integer
                If Integer.TryParse(fieldName.Substring(2), num) Then
                    If num >= 1 AndAlso num <= 20 Then
                        column.Visible = False
                    End If
                End If
            End If
        Next
        ' Runs after the caption loop so its captions from t1 override the generated ones.
        HideTabelT()

        D1View.OptionsView.ShowAutoFilterRow = True
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Reads the first t1 row for the class, whose columns t11 to t120 are "t1" followed by 1 to
    ''' 20. Each non-empty value becomes the caption of the matching master column, and the rest are
    ''' hidden. For example, if t13 holds a label, isi_t13 is shown with that caption; if t14 is
    ''' empty or DBNull, isi_t14 is hidden. With no t1 row, every isi_t11 to isi_t120 column is
    ''' hidden.
    ''' </summary>
    Private Sub HideTabelT()
        ' Ignoring case lets the lowercased key "t" & num find the reader's column names.
        Dim dict As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        BukaKoneksi()
        Dim cmdT1 As New NpgsqlCommand("SELECT * FROM t1 WHERE kode_eq_class = @eq_class", myConnection)
        cmdT1.Parameters.AddWithValue("@eq_class", EQ_CLASS1.EditValue)
        Dim dr = cmdT1.ExecuteReader(CommandBehavior.Default)

        If dr.Read Then
            For i As Integer = 1 To 20
                Dim fieldName = "t1" & i
                Dim v = dr(fieldName).ToString.Trim

                If v <> "" Then
                    dict(fieldName) = v
                End If
            Next
        End If

        dr.Close()
        myConnection.Close()

        For Each column As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
            Dim fieldName = column.FieldName.ToLower

            If fieldName.StartsWith("isi_t") Then
                Dim num As Integer
                If Integer.TryParse(fieldName.Substring(5), num) Then
                    ' Numbers such as 25 fall in the range but are never a "t1" key, so isi_t25 is
                    ' always hidden.
                    If num >= 11 AndAlso num <= 120 Then
                        column.Visible = False

                        Dim key = ("t" & num)

                        If dict.ContainsKey(key) Then
                            column.Visible = True
                            column.Caption = dict(key)
                        Else
                            column.Visible = False
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sizes the detail columns when a row expands. Relation index 0 is the Alternate Reference
    ''' relation, the only one added. The local detailView here is the expanded clone, not the form
    ''' field.
    ''' </summary>
    Private Sub D1View_MasterRowExpanded(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles D1View.MasterRowExpanded
        Dim sourceView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim detailView = TryCast(sourceView.GetDetailView(e.RowHandle, 0), DevExpress.XtraGrid.Views.Grid.GridView)
        If detailView IsNot Nothing Then
            detailView.BestFitColumns()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the class list on every popup. When access is denied the DataSource stays Nothing,
    ''' so the list opens empty.
    ''' </summary>
    Private Sub EQ_CLASS1_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EQ_CLASS1.QueryPopUp
        EQ_CLASS1.Properties.DataSource = Nothing
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            'Cek User Access
            BukaKoneksi()
            CMD = New NpgsqlCommand("Select * from s_ja where kode1 = current_user And kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr_default As NpgsqlDataReader
            dr_default = CMD.ExecuteReader(CommandBehavior.Default)
            Dim view1 As Boolean = False
            If dr_default.Read Then
                view1 = dr_default.Item("view1")
            End If
            dr_default.Close()
            If view1 = False Then
                myConnection.Close()
                Exit Sub
            End If
            '-----End Cek User Access
        End If
        Try
            BukaKoneksi()
            Dim myDataAdapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from eq_class order by kode asc", myConnection)
            ' A separate local DataSet, so the form's ds holding Master and Detail is untouched.
            Dim ds As New DataSet
            myDataAdapter.Fill(ds, "sales")
            EQ_CLASS1.Properties.DataSource = ds.Tables("sales")
            EQ_CLASS1.Properties.DisplayMember = "keterangan"
            EQ_CLASS1.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub
    Private Sub ALTERNATE_REFERENCE_EditValueChanged(sender As Object, e As EventArgs) Handles ALTERNATE_REFERENCE.EditValueChanged
        Dim searchText As String = ALTERNATE_REFERENCE.Text.Trim()
        Dim escapedText = searchText.Replace("'", "''")

        ' Before the first search there is no Detail table to filter.
        If Not ds.Tables.Contains("Detail") Then Exit Sub

        ' Null descriptions become "" because CustomRowFilter calls ToUpper on each keterangan,
        ' which fails on a null.
        For Each r As DataRow In ds.Tables("Detail").Rows
            If r.IsNull("keterangan") Then
                r("keterangan") = ""
            End If
        Next

        ' The detail view filter narrows the alternate references shown under each item. Hiding
        ' the items themselves happens in CustomRowFilter, which RefreshData triggers.
        If searchText = "" Then
            ds.Tables("Detail").DefaultView.RowFilter = ""
        Else
            ' DataView LIKE treats [ ] * % as special, so each is wrapped in brackets after quotes
            ' are doubled. For example, "50%" becomes keterangan LIKE '%50[%]%'.
            ds.Tables("Detail").DefaultView.RowFilter =
            String.Format("keterangan LIKE '%{0}%'", String.Concat(escapedText.Select(Function(c) If("[]*%".IndexOf(c) >= 0, "[" & c & "]", c.ToString()))))
        End If
        If detailView IsNot Nothing Then
            detailView.ActiveFilterString = If(searchText = "", "", String.Format("Contains([keterangan], '{0}')", escapedText))
        End If

        D1View.RefreshData()
    End Sub

    ''' <summary>
    ''' Hides a master row when no Detail row with the same trimmed equipment_number has a
    ''' keterangan containing the search text, compared in uppercase. For example, "pump" keeps
    ''' EQ-01 only if one of its references contains "PUMP" in any case. Otherwise Handled stays
    ''' False and the grid's normal filtering decides.
    ''' </summary>
    Private Sub D1View_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles D1View.CustomRowFilter
        Dim view = CType(sender, GridView)

        Dim eq As String = ""
        Try
            ' A missing cell value makes ToString throw, and the catch leaves the row to the
            ' default filter.
            eq = view.GetListSourceRowCellValue(e.ListSourceRow, "equipment_number").ToString.Trim
        Catch ex As Exception
            Exit Sub
        End Try

        Dim searchText As String = ALTERNATE_REFERENCE.Text.Trim.ToUpper

        If searchText = "" Then
            e.Handled = False
            Exit Sub
        End If

        Dim cek As Boolean = ds.Tables("Detail").AsEnumerable.Any(
        Function(r) r.Field(Of String)("equipment_number").Trim = eq AndAlso
        r.Field(Of String)("keterangan").ToUpper.Contains(searchText)
    )

        If Not cek Then
            e.Visible = False
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' RowHandle >= 0 limits the menu to data rows, excluding group rows and other special
        ' handles.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(Control.MousePosition)
        End If
    End Sub
    Private Sub tombol_edit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_edit.ItemClick
        proses = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The grid is emptied first, so it stays empty when no class is chosen or the access check
    ''' stops aturD1.
    ''' </summary>
    Private Sub tombol_cari_Click(sender As Object, e As EventArgs) Handles tombol_cari.Click
        D1.DataSource = Nothing
        If EQ_CLASS1.Text = "" Then
            XtraMessageBox.Show("Chose Equipment Class")
        Else
            aturD1()
        End If


    End Sub

    Private Sub tombol_hapus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_hapus.ItemClick
        If hapus = False Then
            XtraMessageBox.Show("Access Locked")
            Exit Sub
        End If

        ' Any error below, including no focused row making GetFocusedDataRow return Nothing, jumps
        ' to salah and shows its message.
        On Error GoTo salah

        Dim pesan As String
        pesan = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If pesan = vbYes Then
            BukaKoneksi()
            Dim Query As String

            Query = "delete from eq_register where equipment_number = @equipment_number;"
            ' Deletes by the focused row's equipment_number only; the row is not removed from ds
            ' here but comes back absent after aturD1 reloads.
            Dim equipmentNumber As String = D1View.GetFocusedDataRow()("equipment_number").ToString
            CMD = New NpgsqlCommand(Query, myConnection)
            CMD.Parameters.AddWithValue("@equipment_number", equipmentNumber)
            CMD.ExecuteNonQuery()

            MsgBox("Erase Data Successfully")
            ' Reloading runs the access check again, so a user without view1 sees an empty grid
            ' after deleting.
            aturD1()
        Else
            Exit Sub
        End If

        Exit Sub
salah:
        MsgBox(Err.Description)
    End Sub

    Private Sub tombol_copy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_copy.ItemClick
        proses = True
        status = "Copy"
        Me.Close()
    End Sub
End Class
