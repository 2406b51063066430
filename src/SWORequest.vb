' Lists work requests for a chosen date range in a DevExpress grid and adds one read-only column
' for each reference-code field defined in t3. From the row context menu it opens a WORequest
' editor, deletes a request or creates a work order. tombol_cari builds Q1 and calls aturD1, which
' checks s_ja access, fills the Master table and loads t3 metadata and reference-code values into
' dtFieldGlobal and dictGlobal. The CustomUnboundColumnData handlers then fill the added columns
' from those two fields. Editing runs map_code to build editors in frm1.PC1 before
' IsiControlDariGrid fills them by control name. Most queries share myConnection, and BukaKoneksi
' closes and reopens it before use, which also closes any reader left open on it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports Npgsql

Public Class SWORequest
    ''' <summary>
    ''' Shared connection created by koneksi from the global connection string. Most commands and
    ''' adapters in this form run on it, and BukaKoneksi cycles it before each use.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' Connection string kept so that IsiControlDariGrid and the lookup loading in map_code can
    ''' open their own short-lived connections alongside myConnection.
    ''' </summary>
    Dim lokasi_data As String
    ''' <summary>
    ''' Set on Load to the assembly name, a dot and the form name. It is the kode2 value matched in
    ''' s_ja by the view and delete permission checks.
    ''' </summary>
    Dim frm As String = ""
    Dim detailView As GridView
    ''' <summary>
    ''' Holds the "Master" table the grid binds to. aturD1 clears and refills that same table on
    ''' each search instead of creating a new one.
    ''' </summary>
    Dim ds As New DataSet

    ''' <summary>
    ''' Edit form kept between clicks and recreated only once it has been disposed, so
    ''' tombol_edit_ItemClick refills the same WORequest instance each time.
    ''' </summary>
    Dim frm1 As WORequest
    ''' <summary>
    ''' t3 metadata rows (t3 code, nama_field, tipe_data) from the last aturD1 run. The
    ''' unbound-column handlers look up a column's field name here to get its t3 code and data type.
    ''' </summary>
    Dim dtFieldGlobal As DataTable
    ''' <summary>
    ''' Grid query text that tombol_cari builds for the chosen date column and range and that aturD1
    ''' runs. tombol_hapus reloads with whatever it last held.
    ''' </summary>
    Dim Q1 As String = ""
    Dim Q2 As String = ""
    ''' <summary>
    ''' Eight-digit work order number produced by autoWO for tombol_create_wo_ItemClick.
    ''' </summary>
    Dim WO_ID As String = ""
    ''' <summary>
    ''' Reference-code values keyed as "WORKREQUESTID|T3CODE", with both parts trimmed and
    ''' upper-cased, each holding the single text value chosen by the COALESCE in aturD1. aturD1
    ''' replaces the whole dictionary on every run.
    ''' </summary>
    Dim dictGlobal As New Dictionary(Of String, Object)

    ''' <summary>
    ''' Kept so that aturD1 can detach the lambda it attached on a previous run before attaching a
    ''' new one, leaving one copy of that lambda on D1View.
    ''' </summary>
    Private unboundHandler As CustomColumnDataEventHandler

    ''' <summary>
    ''' Only creates the connection object; BukaKoneksi opens it later. It must run before any other
    ''' database method here, which Load ensures by calling it first.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Forces a freshly opened connection. An open connection is closed first, which also closes
    ''' any NpgsqlDataReader still open on it, so the next command can execute. A connection in any
    ''' state other than Open or Closed is neither closed nor opened here.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If

        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    ''' <summary>
    ''' Calls koneksi before anything else so that myConnection exists, preselects the first search
    ''' type and defaults both date editors to now with the dd-MMM-yyyy mask. The grid stays empty
    ''' until tombol_cari runs.
    ''' </summary>
    Private Sub SEQRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        koneksi()

        JENIS.SelectedIndex = 0

        DT1.Properties.Mask.UseMaskAsDisplayFormat = True
        DT1.Properties.Mask.EditMask = "dd-MMM-yyyy"
        DT1.EditValue = Now
        DT2.Properties.Mask.UseMaskAsDisplayFormat = True
        DT2.Properties.Mask.EditMask = "dd-MMM-yyyy"
        DT2.EditValue = Now

        AddHandler D1View.CustomUnboundColumnData, AddressOf HandleUnboundColumnData


    End Sub

    ''' <summary>
    ''' Supplies the values of the unbound reference-code columns. The column's field name is found
    ''' in dtFieldGlobal to get its t3 code and tipe_data; the key "ID|T3" is then looked up in
    ''' dictGlobal and the stored text converted by type. Example: row WR01 and a NUMERIC column
    ''' whose t3 code is abc, stored as "12.5", give key "WR01|ABC" and the decimal 12.5. A key that
    ''' is absent yields Nothing, and set requests (IsGetData false) are ignored.
    ''' </summary>
    Private Sub HandleUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)
        If e.IsGetData AndAlso e.Row IsNot Nothing Then
            Dim id As String = ""
            Try
                ' A row that is not a DataRowView, or that has no work_request_id column, throws
                ' here, and the cell is left without a value.
                id = CType(e.Row, DataRowView)("work_request_id").ToString().Trim().ToUpper()
            Catch ex As Exception
                Return
            End Try

            ' Single quotes in the field name are doubled so that DataTable.Select can parse the
            ' filter. A column with no metadata row gets no value.
            Dim meta = dtFieldGlobal.Select("nama_field = '" & e.Column.FieldName.Replace("'", "''") & "'").FirstOrDefault()
            If meta Is Nothing Then Exit Sub

            Dim key = id & "|" & meta("t3").ToString().Trim().ToUpper()
            If dictGlobal.ContainsKey(key) Then
                Dim value = dictGlobal(key)

                Select Case meta("tipe_data").ToString().ToUpper()
                    Case "DATE", "TIME"
                        Dim dt As DateTime
                        ' A DBNull value turns into an empty string, fails TryParse and so shows
                        ' an empty cell.
                        If value IsNot Nothing AndAlso DateTime.TryParse(value.ToString(), dt) Then
                            e.Value = dt
                        Else
                            e.Value = Nothing
                        End If
                    Case "BOOLEAN"
                        ' True only for "true" in any letter case or for "1". Any other text,
                        ' including an empty DBNull value, shows as False.
                        e.Value = (value IsNot Nothing AndAlso (value.ToString().Trim().ToUpper() = "TRUE" Or value.ToString().Trim() = "1"))
                    Case "NUMERIC", "INTEGER"
                        ' The conversion uses the invariant culture, so a dot is read as the
                        ' decimal separator, which is how PostgreSQL writes numeric::text. "12.5"
                        ' becomes 12.5.
                        If value IsNot Nothing AndAlso IsNumeric(value) Then
                            e.Value = Convert.ToDecimal(value, Globalization.CultureInfo.InvariantCulture)
                        Else
                            e.Value = Nothing
                        End If
                    Case Else
                        ' TEXT, MEMO and LOOKUP fields land here and get the plain string. For
                        ' LOOKUP that string is the t31 keterangan picked by the COALESCE in
                        ' aturD1.
                        e.Value = If(value Is Nothing, Nothing, value.ToString())
                End Select
            Else
                e.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the current Q1. It clears old rows and unbound columns, checks view
    ''' permission, fills Master and reloads t3 metadata and all reference-code values into the
    ''' shared fields. It then adds one unbound column per t3 field, sets captions, visibility and
    ''' formats, and sizes the columns. It needs koneksi to have run and Q1 to hold a query.
    ''' </summary>
    Private Sub aturD1()
        ' Clearing keeps the same table object and schema. Fill appends to an existing table, so
        ' without this the previous search's rows would stay in the grid.
        If ds.Tables.Contains("Master") Then
            ds.Tables("Master").Clear()
        End If

        ' ➤ Hapus kolom unbound untuk menghindari duplikat
        For i = D1View.Columns.Count - 1 To 0 Step -1
            ' The loop walks from the last index down, so each removal leaves the indexes still to
            ' be visited unchanged.
            Dim col = D1View.Columns(i)
            If col.UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                D1View.Columns.Remove(col)
            End If
        Next

        ' ➤ Cek izin akses user
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            ' Users other than postgres need an s_ja row for current_user and this form with view1
            ' true. Without one the method returns right after clearing, so the grid shows no rows
            ' and no reference-code columns.
            BukaKoneksi()
            CMD = New NpgsqlCommand("SELECT * FROM s_ja WHERE kode1 = current_user AND kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            ' This reader stays open; the BukaKoneksi call before the next query closes it along
            ' with the connection.
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If Not Convert.ToBoolean(dr("view1")) Then Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' ➤ Ambil data utama
        BukaKoneksi()
        ' On first use Fill creates the Master table with the columns of Q1's result; on later
        ' runs it adds rows to the cleared table.
        Dim da = New NpgsqlDataAdapter(Q1, myConnection)
        da.Fill(ds, "Master")
        D1.DataSource = ds.Tables("Master")

        ' ➤ Ambil metadata t3
        Dim dtFields As New DataTable
        BukaKoneksi()
        ' Returns one row per reference-code field for work requests, with kode aliased to t3.
        ' Sorting by nama_field fixes the order in which the unbound columns are added.
        Dim da_field As New NpgsqlDataAdapter("SELECT kode as t3, nama_field, tipe_data FROM t3 WHERE table_reff = 'Work Request' ORDER BY nama_field", myConnection)
        da_field.Fill(dtFields)

        ' ➤ Ambil nilai reff_code
        Dim dtValue As New DataTable
        BukaKoneksi()
        ' Loads every stored reference-code value of every work request, not only those found by
        ' Q1, as one text column. COALESCE takes the t31 keterangan for lookups, otherwise the
        ' first non-null of text, memo, numeric, date and time, or 'True'/'False' for a boolean.
        ' Example: a row with no t31 and isi_numeric 12.5 gives "12.5".
        Dim da_val As New NpgsqlDataAdapter("SELECT 
            v.work_request_id,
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
        FROM work_request_reff_code v
            JOIN work_request e ON e.work_request_id = v.work_request_id
            LEFT JOIN t31 ON V.t31 = t31.kode", myConnection)
        da_val.Fill(dtValue)

        Dim dictRows As New Dictionary(Of String, Object)
        For Each rowVal As DataRow In dtValue.Rows
            ' Uses the same key shape the handlers build. If two rows share a work request and t3
            ' code, the row read later overwrites the earlier one.
            Dim key As String = rowVal("work_request_id").ToString().Trim().ToUpper() & "|" & rowVal("t3").ToString().Trim().ToUpper()
            dictRows(key) = rowVal("value")
        Next

        ' ➤ Storing in globals
        dtFieldGlobal = dtFields
        dictGlobal = dictRows

        ' ➤ Tambahkan kolom unbound dinamis
        With D1View
            ' BeginUpdate and EndUpdate batch the column removals and additions into one layout
            ' refresh.
            .BeginUpdate()
            For i = .Columns.Count - 1 To 0 Step -1
                If .Columns(i).UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                    .Columns.RemoveAt(i)
                End If
            Next
            ' Each t3 row becomes a read-only unbound column whose FieldName is nama_field. The
            ' handlers use that name to find the row again in dtFieldGlobal.
            For Each rowField As DataRow In dtFields.Rows
                Dim col As New DevExpress.XtraGrid.Columns.GridColumn
                col.FieldName = rowField("nama_field").ToString()
                col.Caption = rowField("nama_field").ToString()
                col.Visible = True
                col.OptionsColumn.AllowEdit = False

                ' Type names are upper-cased before matching, and a tipe_data outside these cases
                ' leaves UnboundType at its default. DATE shows as dd MMM yyyy, TIME as HH:mm:ss,
                ' NUMERIC with two decimals and INTEGER with none.
                Select Case rowField("tipe_data").ToString().ToUpper()
                    Case "TEXT", "MEMO", "LOOKUP" : col.UnboundType = DevExpress.Data.UnboundColumnType.String
                    Case "DATE", "TIME" : col.UnboundType = DevExpress.Data.UnboundColumnType.DateTime : col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime : col.DisplayFormat.FormatString = If(rowField("tipe_data").ToString().ToUpper() = "DATE", "dd MMM yyyy", "HH:mm:ss")
                    Case "BOOLEAN" : col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                    Case "NUMERIC" : col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal : col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : col.DisplayFormat.FormatString = "n2"
                    Case "INTEGER" : col.UnboundType = DevExpress.Data.UnboundColumnType.Integer : col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : col.DisplayFormat.FormatString = "n0"
                End Select

                .Columns.Add(col)
            Next
            .EndUpdate()
        End With

        ' Removing the lambda attached by the previous run keeps one copy of it attached.
        ' HandleUnboundColumnData, attached on Load, stays attached too and computes the same
        ' value from the same fields.
        If unboundHandler IsNot Nothing Then RemoveHandler D1View.CustomUnboundColumnData, unboundHandler
        ' Same lookup and conversion as HandleUnboundColumnData. It reads dtFieldGlobal and
        ' dictGlobal at call time, so it sees the values stored by the latest run.
        unboundHandler = Sub(s, e2)
                             If e2.IsGetData AndAlso e2.Row IsNot Nothing Then
                                 Dim id As String = ""
                                 Try
                                     id = CType(e2.Row, DataRowView)("work_request_id").ToString().Trim().ToUpper()
                                 Catch
                                     Return
                                 End Try

                                 Dim meta = dtFieldGlobal.Select("nama_field = '" & e2.Column.FieldName.Replace("'", "''") & "'").FirstOrDefault()
                                 If meta Is Nothing Then Exit Sub

                                 Dim key = id & "|" & meta("t3").ToString().Trim().ToUpper()
                                 If dictGlobal.ContainsKey(key) Then
                                     Dim val = dictGlobal(key)
                                     Select Case meta("tipe_data").ToString().ToUpper()
                                         Case "DATE", "TIME"
                                             Dim dt As DateTime
                                             If val IsNot Nothing AndAlso DateTime.TryParse(val.ToString(), dt) Then
                                                 e2.Value = dt
                                             Else
                                                 e2.Value = Nothing
                                             End If
                                         Case "BOOLEAN"
                                             e2.Value = (val IsNot Nothing AndAlso (val.ToString().Trim().ToUpper() = "TRUE" Or val.ToString().Trim() = "1"))
                                         Case "NUMERIC", "INTEGER"
                                             If val IsNot Nothing AndAlso IsNumeric(val) Then
                                                 e2.Value = Convert.ToDecimal(val, Globalization.CultureInfo.InvariantCulture)
                                             Else
                                                 e2.Value = Nothing
                                             End If
                                         Case Else
                                             e2.Value = If(val Is Nothing, Nothing, val.ToString())
                                     End Select
                                 Else
                                     e2.Value = Nothing
                                 End If
                             End If
                         End Sub
        AddHandler D1View.CustomUnboundColumnData, unboundHandler

        ' Runs over bound and unbound columns alike, so the captions set from nama_field above are
        ' replaced too. Example: field required_by_date gets the caption REQUIRED BY DATE.
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
            ' ➤ Ganti underscore dengan spasi pada caption, biar tidak muncul "KodeBarang"
            If Not String.IsNullOrEmpty(col.FieldName) Then
                col.Caption = col.FieldName.Replace("_", " ").ToUpper() ' optional: ToUpper biar lebih rapih
                col.OptionsColumn.AllowEdit = False
            End If
            'semua bagian ini untuk hide di grid (tidak di hapus karena masih dibutuhkan)
            Dim fieldName = col.FieldName.ToLower()
            ' Key columns whose names start with kode_ stay in the data, where
            ' tombol_edit_ItemClick reads them, but are hidden in the grid. eq_desc2 is hidden the
            ' same way.
            If Strings.Left(fieldName, 5) = "kode_" Then
                col.Visible = False
            End If

            If fieldName = "eq_desc2" Then
                col.Visible = False
            End If

            ' The time columns hold TimeSpan values, whose format needs its colons escaped.
            If fieldName = "required_by_date" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy"
            End If
            If fieldName = "raised_date" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy"
            End If
            If fieldName = "creation_date" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy"
            End If
            If fieldName = "closed_date" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy"
            End If
            If fieldName = "last_modified_date" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy"
            End If
            ' TimeSpan custom formats have no HH specifier, so hh here shows the hour of the day
            ' from 00 to 23.
            If fieldName = "required_by_time" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "hh\:mm\:ss"
            End If
            If fieldName = "raised_time" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "hh\:mm\:ss"
            End If
            If fieldName = "creation_time" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "hh\:mm\:ss"
            End If
            If fieldName = "closed_time" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "hh\:mm\:ss"
            End If
            If fieldName = "last_modified_time" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "hh\:mm\:ss"
            End If


            Dim num As Integer
            ' Hides columns a11 through a110, because the text after "a1" must parse to a number
            ' from 1 to 10. a13 gives 3 and is hidden, while a120 gives 20 and stays visible.
            ' These hidden columns still feed S1..S10 in the edit form.
            If fieldName.StartsWith("a1") Then
                If Integer.TryParse(fieldName.Substring(2), num) Then
                    If num >= 1 AndAlso num <= 10 Then
                        col.Visible = False
                    End If
                End If
            End If
        Next

        ' Column auto-width is off so that BestFitColumns sizes each column to its content.
        ' HideTabelT runs first so the fit uses its final captions and visibility.
        D1View.OptionsView.ShowAutoFilterRow = True
        D1View.OptionsView.ColumnAutoWidth = False


        HideTabelT()
        D1View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Shows only those isi_a11..isi_a110 columns that have a caption in the a1 row with id '1'. It
    ''' reads that row's fields a11..a110 (a1 followed by 1 to 10) and keeps the non-blank ones
    ''' case-insensitively. Each isi_a column numbered 11–110 becomes visible with that caption when
    ''' "a" plus its number is a kept key. Example: isi_a13 maps to a13, while numbers 20–109 never
    ''' match a key and stay hidden.
    ''' </summary>
    Private Sub HideTabelT()
        Dim dictA As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        BukaKoneksi()
        ' If no row has id '1', dictA stays empty and every isi_a11..isi_a110 column is hidden.
        Dim cmdA1 As New NpgsqlCommand("SELECT * FROM a1 WHERE id = '1'", myConnection)
        Dim dr As NpgsqlDataReader = cmdA1.ExecuteReader(CommandBehavior.Default)
        If dr.Read Then
            For i = 1 To 10
                Dim key = "a1" & i
                ' A DBNull field turns into an empty string and is skipped like blank text.
                Dim val = dr(key).ToString().Trim()
                If val <> "" Then
                    dictA(key) = val
                End If
            Next
        End If
        dr.Close()

        For Each col As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
            Dim fieldName = col.FieldName.ToLower()
            Dim num As Integer
            ' Substring(5) drops the "isi_a" prefix: isi_a110 gives 110, while isi_a5 gives 5,
            ' which is outside the range and left untouched.
            If fieldName.StartsWith("isi_a") AndAlso Integer.TryParse(fieldName.Substring(5), num) Then
                If num >= 11 AndAlso num <= 110 Then
                    col.Visible = False

                    Dim linkField As String = "a" & num
                    If dictA.ContainsKey(linkField) Then
                        col.Visible = True
                        col.Caption = dictA(linkField)
                    Else
                        col.Visible = False
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' PU_Option opens only when the context menu is requested over a data row. Group and filter
    ''' rows have negative handles and get no menu.
    ''' </summary>
    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' Fills the reused WORequest form from the focused row and opens it modally in edit mode. On
    ''' Error Resume Next skips any assignment that throws, such as a column the row lacks or a
    ''' DBNull time, and carries on with the next line. Lookup editors get the kode_ value as
    ''' EditValue and the matching text column as NullText.
    ''' </summary>
    Private Sub tombol_edit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_edit.ItemClick
        On Error Resume Next

        If frm1 Is Nothing OrElse frm1.IsDisposed Then
            frm1 = New WORequest()
        End If

        frm1.WORK_REQUEST_ID.Text = D1View.GetFocusedDataRow.Item("work_request_id").ToString
        frm1.DESC1.Text = D1View.GetFocusedDataRow.Item("desc1").ToString
        frm1.DESC2.Text = D1View.GetFocusedDataRow.Item("desc2").ToString
        frm1.DESC3.Text = D1View.GetFocusedDataRow.Item("desc3").ToString
        frm1.EMPLOYE.EditValue = D1View.GetFocusedDataRow.Item("kode_employe").ToString
        frm1.EMPLOYE.Properties.NullText = D1View.GetFocusedDataRow.Item("employe").ToString
        frm1.CLASSIFICATION.EditValue = D1View.GetFocusedDataRow.Item("kode_wr_class").ToString
        frm1.CLASSIFICATION.Properties.NullText = D1View.GetFocusedDataRow.Item("wr_class").ToString
        frm1.EQUIPMENT_REFERENCE.EditValue = D1View.GetFocusedDataRow.Item("equipment_number").ToString
        frm1.EQUIPMENT_REFERENCE.Properties.NullText = D1View.GetFocusedDataRow.Item("plant_number").ToString & " - " & D1View.GetFocusedDataRow.Item("equipment_name").ToString
        frm1.XXX.Text = D1View.GetFocusedDataRow.Item("eq_desc2").ToString
        frm1.REGION.EditValue = D1View.GetFocusedDataRow.Item("kode_region").ToString
        frm1.REGION.Properties.NullText = D1View.GetFocusedDataRow.Item("region").ToString
        frm1.REQUIRED_BY_DATE.EditValue = D1View.GetFocusedDataRow.Item("required_by_date")
        Dim dr = D1View.GetFocusedDataRow
        ' The stored time arrives as a TimeSpan, and adding it to today's date gives the DateTime
        ' the time editor takes. A DBNull time clears the editor instead.
        If dr IsNot Nothing AndAlso Not IsDBNull(dr("required_by_time")) Then
            Dim ts As TimeSpan = CType(dr("required_by_time"), TimeSpan)
            frm1.REQUIRED_BY_TIME.EditValue = DateTime.Today.Add(ts)
        Else
            frm1.REQUIRED_BY_TIME.EditValue = Nothing
        End If
        frm1.RAISED_DATE.EditValue = D1View.GetFocusedDataRow.Item("raised_date")
        frm1.RAISED_TIME.EditValue = DateTime.Today.Add(D1View.GetFocusedDataRow.Item("raised_time"))
        frm1.RAISED_BY_USER.Text = D1View.GetFocusedDataRow.Item("raised_by_user").ToString
        frm1.REQUEST_TYPE.EditValue = D1View.GetFocusedDataRow.Item("kode_request_type").ToString
        frm1.REQUEST_TYPE.Properties.NullText = D1View.GetFocusedDataRow.Item("request_type").ToString
        frm1.PRIORITY1.EditValue = D1View.GetFocusedDataRow.Item("kode_priority").ToString
        frm1.PRIORITY1.Properties.NullText = D1View.GetFocusedDataRow.Item("priority").ToString
        frm1.ASSIGNED_TO.EditValue = D1View.GetFocusedDataRow.Item("kode_assiged_to").ToString
        frm1.ASSIGNED_TO.Properties.NullText = D1View.GetFocusedDataRow.Item("assiged_to").ToString
        frm1.WORK_GROUP.EditValue = D1View.GetFocusedDataRow.Item("kode_work_group").ToString
        frm1.WORK_GROUP.Properties.NullText = D1View.GetFocusedDataRow.Item("work_group").ToString
        frm1.OWNER_ID.EditValue = D1View.GetFocusedDataRow.Item("kode_owner_id").ToString
        frm1.OWNER_ID.Properties.NullText = D1View.GetFocusedDataRow.Item("owner_id").ToString
        frm1.STANDART_JOB.EditValue = D1View.GetFocusedDataRow.Item("kode_standart_job").ToString
        frm1.STANDART_JOB.Properties.NullText = D1View.GetFocusedDataRow.Item("standart_job").ToString
        frm1.STANDART_JOB_DISTRICT.EditValue = D1View.GetFocusedDataRow.Item("kode_standart_job_district").ToString
        frm1.STANDART_JOB_DISTRICT.Properties.NullText = D1View.GetFocusedDataRow.Item("standart_job_district").ToString

        frm1.RAISED_BY.Text = D1View.GetFocusedDataRow.Item("raised_by_user").ToString
        Dim dates As DateTime
        dates = D1View.GetFocusedDataRow.Item("raised_date")
        Dim time As TimeSpan
        Dim timeObj As Object = D1View.GetFocusedDataRow.Item("raised_time")
        time = CType(timeObj, TimeSpan)
        ' Builds the "dd MMM yyyy - HH:mm:ss" header text. A raised_time of 14:05:09 becomes today
        ' at that time and prints as 14:05:09.
        frm1.RAISED_DATE_H.Text = Format(dates, "dd MMM yyyy") & " - " & DateTime.Today.Add(time).ToString("HH:mm:ss")

        ' An empty last_modified_by blanks both labels, so the modified date and time are read
        ' only when a modifier is stored. The closed fields below follow the same rule.
        If D1View.GetFocusedDataRow.Item("last_modified_by").ToString = "" Then
            frm1.LAST_MODIFIED_BY.Text = ""
            frm1.LAST_MODIFIED_DATE.Text = ""
        Else
            frm1.LAST_MODIFIED_BY.Text = D1View.GetFocusedDataRow.Item("last_modified_by").ToString
            dates = D1View.GetFocusedDataRow.Item("last_modified_date")
            Dim lmTimeObj As Object = D1View.GetFocusedDataRow.Item("last_modified_time")
            Dim lmTime As TimeSpan = CType(lmTimeObj, TimeSpan)
            time = lmTime
            frm1.LAST_MODIFIED_DATE.Text = Format(dates, "dd MMM yyyy") & " - " & DateTime.Today.Add(time).ToString("HH:mm:ss")
        End If

        If D1View.GetFocusedDataRow.Item("closed_by").ToString = "" Then
            frm1.CLOSED_BY.Text = ""
            frm1.CLOSED_DATE.Text = ""
        Else
            frm1.CLOSED_BY.Text = D1View.GetFocusedDataRow.Item("closed_by").ToString
            dates = D1View.GetFocusedDataRow.Item("closed_date")
            Dim clTimeObj As Object = D1View.GetFocusedDataRow.Item("closed_time")
            Dim clTime As TimeSpan = CType(clTimeObj, TimeSpan)
            time = clTime
            frm1.CLOSED_DATE.Text = Format(dates, "dd MMM yyyy") & " - " & DateTime.Today.Add(time).ToString("HH:mm:ss")
        End If

        frm1.CREATION_BY.Text = D1View.GetFocusedDataRow.Item("creation_by").ToString
        dates = D1View.GetFocusedDataRow.Item("creation_date")
        Dim crTimeObj As Object = D1View.GetFocusedDataRow.Item("creation_time")
        Dim crTime As TimeSpan = CType(crTimeObj, TimeSpan)
        time = crTime
        frm1.CREATION_DATE.Text = Format(dates, "dd MMM yyyy") & " - " & DateTime.Today.Add(time).ToString("HH:mm:ss")

        ' With no focused row, the reads above throw and are skipped under On Error Resume Next,
        ' and this check then returns before the form is shown.
        If D1View.GetFocusedDataRow() Is Nothing Then
            Exit Sub
        End If

        frm1.StartPosition = FormStartPosition.CenterScreen
        ' Edit mode: the save-as-new and new-record buttons are disabled, while update, close and
        ' cancel are enabled.
        frm1.tombol_simpan_rev.Enabled = False
        frm1.TOMBOL_BARU.Enabled = False
        frm1.tombol_update.Enabled = True
        frm1.tombol_close.Enabled = True
        frm1.tombol_cancel.Enabled = True

        frm1.Text = "Edit Work Request"
        ' map_code must run first, because it rebuilds the editors in frm1.PC1 and
        ' IsiControlDariGrid fills those editors by name.
        map_code()
        IsiControlDariGrid(D1View.GetFocusedDataRow)

        ' S1..S10 pair with columns a11..a110 for the code and isi_a11..isi_a110 for the displayed
        ' text. A Nothing cell value becomes an empty string.
        Dim lookupControls = {frm1.S1, frm1.S2, frm1.S3, frm1.S4, frm1.S5, frm1.S6, frm1.S7, frm1.S8, frm1.S9, frm1.S10}
        For i = 1 To 10
            Dim ctrl = lookupControls(i - 1)
            Dim field1 As String = "a1" & i
            Dim field2 As String = "isi_a1" & i

            Dim t3Value = D1View.GetFocusedRowCellValue(field1)
            Dim t31Value = D1View.GetFocusedRowCellValue(field2)

            ctrl.EditValue = If(t3Value Is Nothing, "", t3Value.ToString)
            ctrl.Properties.NullText = If(t31Value Is Nothing, "", t31Value.ToString)
        Next
        frm1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds frm1.PC1 with one editor per t3 row for work requests, each named with its t3 kode
    ''' so that IsiControlDariGrid can find its stored value. tipe_data is matched exactly here,
    ''' without the upper-casing aturD1 applies, so a lower-case type gets no control.
    ''' </summary>
    Private Sub map_code()
        ' Menghapus kontrol yang sudah ada
        frm1.PC1.Controls.Clear()
        BukaKoneksi()

        ' Mengambil data dari tabel t3
        Dim dt As New DataTable()
        ' Unlike the metadata query in aturD1, this one has no ORDER BY, so the order of the
        ' controls follows the row order the database returns.
        Dim query = "SELECT * FROM t3 WHERE table_reff = 'Work Request'"
        Using cmdT3 As New NpgsqlCommand(query, myConnection)
            Dim da As New NpgsqlDataAdapter(cmdT3)
            da.Fill(dt)
        End Using

        Dim currentTop As Integer = 10 ' Lokasi awal kontrol



        BukaKoneksi()
        ' Menambahkan kontrol berdasarkan data dari tabel t3
        For Each row As DataRow In dt.Rows
            Dim t3 As String = row("nama_field").ToString()  ' Label
            Dim t31 As String = row("tipe_data").ToString()  ' Tipe Data
            Dim ctrl As Control = Nothing

            Select Case t31
                Case "TEXT"
                    Dim txtControl As New DevExpress.XtraEditors.TextEdit()
                    txtControl.Name = row("kode").ToString()
                    txtControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    txtControl.Properties.AdvancedModeOptions.Label = t3
                    txtControl.EnterMoveNextControl = True
                    ctrl = txtControl

                Case "DATE"
                    Dim dateControl As New DevExpress.XtraEditors.DateEdit()
                    dateControl.Name = row("kode").ToString()
                    dateControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    dateControl.Properties.AdvancedModeOptions.Label = t3
                    dateControl.Properties.Mask.UseMaskAsDisplayFormat = True
                    dateControl.Properties.Mask.EditMask = "dd-MMM-yyyy"
                    dateControl.EditValue = DBNull.Value
                    dateControl.EnterMoveNextControl = True
                    ctrl = dateControl

                Case "TIME"
                    Dim timeControl As New DevExpress.XtraEditors.TimeEdit()
                    timeControl.Name = row("kode").ToString()
                    timeControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    timeControl.Properties.AdvancedModeOptions.Label = t3
                    ' This 12-hour mask is replaced with HH:mm:ss only when SetControlValue puts a
                    ' non-null value into the editor.
                    timeControl.Properties.Mask.EditMask = "hh:mm tt"
                    timeControl.Properties.Mask.UseMaskAsDisplayFormat = True
                    timeControl.EditValue = DBNull.Value
                    timeControl.EnterMoveNextControl = True
                    ctrl = timeControl

                Case "MEMO"
                    Dim memoControl As New DevExpress.XtraEditors.MemoEdit()
                    memoControl.Name = row("kode").ToString()
                    memoControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    memoControl.Properties.AdvancedModeOptions.Label = t3
                    memoControl.Height = 100 ' Memberikan tinggi yang lebih besar untuk input multiline
                    memoControl.EnterMoveNextControl = True
                    ctrl = memoControl

                Case "INTEGER"
                    Dim integerControl As New DevExpress.XtraEditors.SpinEdit()
                    integerControl.Name = row("kode").ToString()
                    integerControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    integerControl.Properties.AdvancedModeOptions.Label = t3
                    integerControl.Properties.Mask.EditMask = "n0" ' Format untuk integer
                    integerControl.Properties.Mask.UseMaskAsDisplayFormat = True
                    ' With IsFloatValue off, the spin editor holds whole numbers; the NUMERIC case
                    ' below turns it on to keep fractions.
                    integerControl.Properties.IsFloatValue = False
                    integerControl.EnterMoveNextControl = True
                    ctrl = integerControl

                Case "NUMERIC"
                    Dim floatControl As New DevExpress.XtraEditors.SpinEdit()
                    floatControl.Name = row("kode").ToString()
                    floatControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    floatControl.Properties.AdvancedModeOptions.Label = t3
                    floatControl.Properties.Mask.EditMask = "n2" ' Format untuk float/decimal
                    floatControl.Properties.Mask.UseMaskAsDisplayFormat = True
                    floatControl.Properties.IsFloatValue = True
                    floatControl.EnterMoveNextControl = True
                    ctrl = floatControl

                Case "LOOKUP"
                    Dim lookupControl As New DevExpress.XtraEditors.SearchLookUpEdit()
                    lookupControl.Name = row("kode").ToString()
                    lookupControl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
                    lookupControl.Properties.AdvancedModeOptions.Label = t3

                    ' Query untuk mengambil data lookup dari t31
                    Dim lookupSource = row("kode").ToString()
                    Dim UPQ = New DataTable
                    ' Uses its own connection from lokasi_data and leaves the shared myConnection
                    ' as it is.
                    Using cn As New NpgsqlConnection(lokasi_data)
                        cn.Open()
                        ' This local Q1 shadows the field of the same name, so the grid query kept
                        ' for aturD1 is not changed. kode1 is the last two characters of kode, and
                        ' tampil joins them to keterangan: kode XY07 with Pump gives 07 and "07 -
                        ' Pump".
                        Dim Q1 = "SELECT kode, 
                            right(kode,2) as kode1, 
                            keterangan, 
                            concat(right(kode,2), ' - ', keterangan) as tampil 
                        FROM t31 WHERE kode_t3 = @kode_t3"

                        Using cmd9 As New NpgsqlCommand(Q1, cn)
                            cmd9.Parameters.AddWithValue("@kode_t3", lookupSource)
                            Dim da9 As New NpgsqlDataAdapter(cmd9)
                            da9.Fill(UPQ)
                        End Using
                    End Using

                    ' Menghubungkan data dengan control lookup
                    lookupControl.Properties.DataSource = UPQ
                    ' The stored value is the full kode while the box displays tampil.
                    ' PopulateViewColumns must run before the columns below can be addressed by
                    ' name.
                    lookupControl.Properties.DisplayMember = "tampil"
                    lookupControl.Properties.ValueMember = "kode"
                    lookupControl.Properties.PopulateViewColumns()


                    ' Set Caption Kolom
                    lookupControl.Properties.View.Columns("kode1").Caption = "Code"
                    lookupControl.Properties.View.Columns("kode1").MaxWidth = 70
                    lookupControl.Properties.View.Columns("kode1").MinWidth = 70
                    lookupControl.Properties.View.Columns("keterangan").Caption = "Description"
                    lookupControl.Properties.View.Columns("kode").Visible = False
                    lookupControl.Properties.View.Columns("tampil").Visible = False

                    ' Mengosongkan nilai awal
                    lookupControl.Properties.NullText = ""
                    ctrl = lookupControl


                Case "BOOLEAN"
                    Dim checkBox As New DevExpress.XtraEditors.CheckEdit()
                    checkBox.Name = row("kode").ToString()
                    checkBox.Text = t3
                    checkBox.Properties.Caption = t3
                    checkBox.EnterMoveNextControl = True
                    ctrl = checkBox

            End Select

            ' Menambahkan kontrol ke dalam frm1.PC1
            If ctrl IsNot Nothing Then
                ' Each control gets width 400 at left 10, and its top is the previous top plus the
                ' previous height plus 10. Example: a 20-pixel editor at top 10 puts the next one
                ' at 40, and a 100-pixel memo at 40 puts the next at 150. A tipe_data with no
                ' matching case adds nothing and takes no space.
                ctrl.Width = 400
                ctrl.Left = 10
                ctrl.Top = currentTop
                currentTop += ctrl.Height + 10 ' Menambahkan jarak antar kontrol (10 pixel)
                frm1.PC1.Controls.Add(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks the search type, the from date and the to date in that order, and shows one message
    ''' for the first empty one. The grid is unbound first, so a failed check leaves it empty. Valid
    ''' input sets Q1 for the chosen date column and calls aturD1.
    ''' </summary>
    Private Sub tombol_cari_Click(sender As Object, e As EventArgs) Handles tombol_cari.Click
        D1.DataSource = Nothing
        If JENIS.Text = "" Then
            XtraMessageBox.Show("Chose Search By")
        Else
            If DT1.Text = "" Then
                XtraMessageBox.Show("Chose From Date")
            Else
                If DT2.Text = "" Then
                    XtraMessageBox.Show("Chose To Date")
                Else
                    ' Both dates are formatted as yyyy-MM-dd for the query, and BETWEEN includes
                    ' both ends of the range.
                    Dim dt11 = Format(DT1.EditValue, "yyyy-MM-dd")
                    Dim dt22 = Format(DT2.EditValue, "yyyy-MM-dd")
                    ' JENIS.Text must equal one of these five captions exactly; any other text
                    ' leaves Q1 as the previous search set it.
                    If JENIS.Text = "Required Date" Then
                        Q1 = "select * from v_work_request where required_by_date between '" & dt11 & "' and '" & dt22 & "';"
                        Q2 = "SELECT v.work_request_id,
                    v.t3,
                    COALESCE(t31.keterangan,
                        v.isi_text, 
                        v.isi_memo,
                        v.isi_numeric::text,
                        v.isi_date::text, 
                        v.isi_time::text, 
                        CASE WHEN v.isi_boolean IS NULL THEN NULL
                             WHEN v.isi_boolean THEN 'True'
                             ELSE 'False' END) AS value
                FROM work_request_reff_code v
                    join work_request e ON e.work_request_id = v.work_request_id
                    left join t31 ON V.t31 = t31.kode
                where e.required_by_date between '" & dt11 & "' and '" & dt22 & "';"
                    End If
                    If JENIS.Text = "Raised Date" Then
                        Q1 = "select * from v_work_request where raised_date between '" & dt11 & "' and '" & dt22 & "';"
                        Q2 = "SELECT v.work_request_id,
                    v.t3,
                    COALESCE(t31.keterangan,
                        v.isi_text, 
                        v.isi_memo,
                        v.isi_numeric::text,
                        v.isi_date::text, 
                        v.isi_time::text, 
                        CASE WHEN v.isi_boolean IS NULL THEN NULL
                             WHEN v.isi_boolean THEN 'True'
                             ELSE 'False' END) AS value
                FROM work_request_reff_code v
                    join work_request e ON e.work_request_id = v.work_request_id
                    left join t31 ON V.t31 = t31.kode
                where e.raised_date between '" & dt11 & "' and '" & dt22 & "';"
                    End If
                    If JENIS.Text = "Creation Date" Then
                        Q1 = "select * from v_work_request where creation_date between '" & dt11 & "' and '" & dt22 & "';"
                        Q2 = "SELECT v.work_request_id,
                    v.t3,
                    COALESCE(t31.keterangan,
                        v.isi_text, 
                        v.isi_memo,
                        v.isi_numeric::text,
                        v.isi_date::text, 
                        v.isi_time::text, 
                        CASE WHEN v.isi_boolean IS NULL THEN NULL
                             WHEN v.isi_boolean THEN 'True'
                             ELSE 'False' END) AS value
                FROM work_request_reff_code v
                    join work_request e ON e.work_request_id = v.work_request_id
                    left join t31 ON V.t31 = t31.kode
                where e.creation_date between '" & dt11 & "' and '" & dt22 & "';"
                    End If
                    If JENIS.Text = "Closed Date" Then
                        Q1 = "select * from v_work_request where closed_date between '" & dt11 & "' and '" & dt22 & "';"
                        Q2 = "SELECT v.work_request_id,
                    v.t3,
                    COALESCE(t31.keterangan,
                        v.isi_text, 
                        v.isi_memo,
                        v.isi_numeric::text,
                        v.isi_date::text, 
                        v.isi_time::text, 
                        CASE WHEN v.isi_boolean IS NULL THEN NULL
                             WHEN v.isi_boolean THEN 'True'
                             ELSE 'False' END) AS value
                FROM work_request_reff_code v
                    join work_request e ON e.work_request_id = v.work_request_id
                    left join t31 ON V.t31 = t31.kode
                where e.closed_date between '" & dt11 & "' and '" & dt22 & "';"
                    End If
                    If JENIS.Text = "Last Modified Date" Then
                        Q1 = "select * from v_work_request where last_modified_date between '" & dt11 & "' and '" & dt22 & "';"
                        Q2 = "SELECT v.work_request_id,
                    v.t3,
                    COALESCE(t31.keterangan,
                        v.isi_text, 
                        v.isi_memo,
                        v.isi_numeric::text,
                        v.isi_date::text, 
                        v.isi_time::text, 
                        CASE WHEN v.isi_boolean IS NULL THEN NULL
                             WHEN v.isi_boolean THEN 'True'
                             ELSE 'False' END) AS value
                FROM work_request_reff_code v
                    join work_request e ON e.work_request_id = v.work_request_id
                    left join t31 ON V.t31 = t31.kode
                where e.last_modified_date between '" & dt11 & "' and '" & dt22 & "';"
                    End If
                    aturD1()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the stored reference-code values of one work request and puts each into the PC1
    ''' control whose name equals its t3 code. For lookups the t31 kode is loaded rather than its
    ''' keterangan, which matches the ValueMember set in map_code.
    ''' </summary>
    Private Sub IsiControlDariGrid(row As DataRow)
        ' === ISI ULANG UNTUK frm1.PC1 ===
        Dim workRequestId = row("work_request_id").ToString().Trim()
        Dim dtValue As New DataTable

        ' Opens its own connection from lokasi_data, closed by the Using block; myConnection is
        ' not touched.
        Using cn As New NpgsqlConnection(lokasi_data)
            cn.Open()
            Dim qValue As String = "
            SELECT 
                v.t3,
                t31.kode AS lookup_value,
                v.isi_text,
                v.isi_memo,
                v.isi_numeric,
                v.isi_date,
                v.isi_time,
                v.isi_boolean
            FROM work_request_reff_code v
            LEFT JOIN t31 ON v.t31 = t31.kode
            WHERE v.work_request_id = @eq"

            Using cmdVal As New NpgsqlCommand(qValue, cn)
                cmdVal.Parameters.AddWithValue("@eq", workRequestId)
                Dim daVal As New NpgsqlDataAdapter(cmdVal)
                daVal.Fill(dtValue)
            End Using
        End Using

        ' Iterates the controls map_code has just created. A control whose name has no stored row
        ' is cleared instead of keeping an earlier request's value.
        For Each c As Control In frm1.PC1.Controls
            Dim t3 As String = c.Name.Trim().ToUpper()

            ' The control name is trimmed and upper-cased and its quotes are doubled for the
            ' filter. DataTable.Select compares strings case-insensitively by default, and only
            ' the first matching row is used.
            Dim cekRows = dtValue.Select("t3 = '" & t3.Replace("'", "''") & "'")
            If cekRows.Length = 0 Then
                ClearControlValue(c)
                Continue For
            End If

            Dim valRow = cekRows(0)
            ' Uses the same priority as the grid's COALESCE: lookup code, then text, memo,
            ' numeric, date, time and boolean. A row with all of these null leaves val as Nothing,
            ' and the control is cleared.
            Dim val As Object = Nothing
            If Not IsDBNull(valRow("lookup_value")) Then
                val = valRow("lookup_value")
            ElseIf Not IsDBNull(valRow("isi_text")) Then
                val = valRow("isi_text")
            ElseIf Not IsDBNull(valRow("isi_memo")) Then
                val = valRow("isi_memo")
            ElseIf Not IsDBNull(valRow("isi_numeric")) Then
                val = valRow("isi_numeric")
            ElseIf Not IsDBNull(valRow("isi_date")) Then
                val = valRow("isi_date")
            ElseIf Not IsDBNull(valRow("isi_time")) Then
                val = valRow("isi_time")
            ElseIf Not IsDBNull(valRow("isi_boolean")) Then
                val = valRow("isi_boolean")
            End If

            SetControlValue(c, val)
        Next
    End Sub
    ''' <summary>
    ''' Select Case True runs the first case that is true, so TextEdit sits last. The date, time,
    ''' memo, spin and lookup editors here derive from TextEdit and would otherwise take its branch.
    ''' </summary>
    Private Sub ClearControlValue(ctrl As Control)
        Select Case True
            Case TypeOf ctrl Is DevExpress.XtraEditors.DateEdit
                CType(ctrl, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
            Case TypeOf ctrl Is DevExpress.XtraEditors.TimeEdit
                CType(ctrl, DevExpress.XtraEditors.TimeEdit).EditValue = Nothing
            Case TypeOf ctrl Is DevExpress.XtraEditors.MemoEdit
                CType(ctrl, DevExpress.XtraEditors.MemoEdit).Text = ""
            Case TypeOf ctrl Is DevExpress.XtraEditors.SpinEdit
                CType(ctrl, DevExpress.XtraEditors.SpinEdit).EditValue = Nothing
            Case TypeOf ctrl Is DevExpress.XtraEditors.SearchLookUpEdit
                CType(ctrl, DevExpress.XtraEditors.SearchLookUpEdit).EditValue = Nothing
            Case TypeOf ctrl Is DevExpress.XtraEditors.CheckEdit
                CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked = False
            Case TypeOf ctrl Is DevExpress.XtraEditors.TextEdit
                CType(ctrl, DevExpress.XtraEditors.TextEdit).Text = ""
        End Select
    End Sub


    ''' <summary>
    ''' Puts a value into a dynamic editor according to the editor's type, and sends Nothing or
    ''' DBNull to ClearControlValue. Case order matters here just as in ClearControlValue.
    ''' </summary>
    Private Sub SetControlValue(ctrl As Control, value As Object)
        If IsDBNull(value) OrElse value Is Nothing Then
            ClearControlValue(ctrl)
            Return
        End If

        Select Case True
            Case TypeOf ctrl Is DevExpress.XtraEditors.DateEdit
                If TypeOf value Is DateTime OrElse IsDate(value) Then
                    CType(ctrl, DevExpress.XtraEditors.DateEdit).EditValue = CDate(value)
                Else
                    CType(ctrl, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
                End If

            Case TypeOf ctrl Is DevExpress.XtraEditors.TimeEdit
                Dim timeEdit = CType(ctrl, DevExpress.XtraEditors.TimeEdit)
                timeEdit.Properties.Mask.EditMask = "HH:mm:ss"
                timeEdit.Properties.Mask.UseMaskAsDisplayFormat = True

                ' A PostgreSQL time arrives as a TimeSpan and is turned into a DateTime on a fixed
                ' day, and the HH:mm:ss mask shows only its time part. Example: 08:30:00 shows as
                ' 08:30:00.
                If TypeOf value Is TimeSpan Then
                    timeEdit.EditValue = New DateTime(2000, 1, 1).Add(CType(value, TimeSpan))
                ElseIf TypeOf value Is DateTime Then
                    timeEdit.EditValue = CDate(value)
                ElseIf IsDate(value) Then
                    timeEdit.EditValue = CDate(value)
                Else
                    timeEdit.EditValue = Nothing
                End If

            Case TypeOf ctrl Is DevExpress.XtraEditors.MemoEdit
                CType(ctrl, DevExpress.XtraEditors.MemoEdit).Text = value.ToString()

            Case TypeOf ctrl Is DevExpress.XtraEditors.SpinEdit
                ' Convert.ToDecimal uses the current culture here, unlike the grid handlers.
                ' Values from numeric columns already arrive as decimals and pass through
                ' unchanged.
                If IsNumeric(value) Then
                    CType(ctrl, DevExpress.XtraEditors.SpinEdit).EditValue = Convert.ToDecimal(value)
                Else
                    CType(ctrl, DevExpress.XtraEditors.SpinEdit).EditValue = Nothing
                End If

            Case TypeOf ctrl Is DevExpress.XtraEditors.SearchLookUpEdit
                ' misal nilai kode, NullText-nya keterangan
                CType(ctrl, DevExpress.XtraEditors.SearchLookUpEdit).EditValue = value

            Case TypeOf ctrl Is DevExpress.XtraEditors.CheckEdit
                ' A database boolean prints as "True" or "False", so a stored true checks the box;
                ' the text "1" checks it too.
                CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked = (value.ToString().Trim().ToUpper() = "TRUE" Or value.ToString().Trim() = "1")

            Case TypeOf ctrl Is DevExpress.XtraEditors.TextEdit
                CType(ctrl, DevExpress.XtraEditors.TextEdit).Text = value.ToString()
        End Select
    End Sub


    ''' <summary>
    ''' Deleting needs the hapus flag in s_ja for current_user and this form, unless the login is
    ''' postgres. The work_request row is deleted here (the database removes its reference codes and
    ''' images with it), and the grid then reloads with the last Q1.
    ''' </summary>
    Private Sub tombol_hapus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_hapus.ItemClick
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then 'jika bukan user postgres, cek hak akses
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim DR1 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR1.Read Then
                If DR1!hapus = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' From here on, any error jumps to pesanx and is shown in a message box. The permission
        ' check above runs without this handler.
        On Error GoTo pesanx
        Dim s As String
        s = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If s = vbYes Then
            BukaKoneksi()
            Dim strhapus As String
            strhapus = "delete from work_request where work_request_id = @work_request_id;"
            CMD = New NpgsqlCommand(strhapus, myConnection)
            ' Deletes by the focused row's id. With no focused row, this access throws and
            ' execution goes to pesanx.
            CMD.Parameters.AddWithValue("@work_request_id", D1View.GetFocusedDataRow.Item("work_request_id").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD1()
        Else
        End If
        Exit Sub
pesanx:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Refits the column widths when the grid finishes an asynchronous operation, so the widths
    ''' match the loaded data.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Computes the next work order number. It takes the last eight characters of the largest wo
    ''' kode, adds one and left-pads the result with zeros to eight digits. Example: "00000041"
    ''' becomes 42, Str gives " 42", Trim removes the leading space and the padding yields
    ''' "00000042". An empty wo table gives NULL and so "00000001". The connection is closed at the
    ''' end.
    ''' </summary>
    Private Sub autoWO()
        BukaKoneksi()
        CMD = New NpgsqlCommand("select right(max(kode), 8) as urut from wo", myConnection)
        Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If DR.Read Then
            If IsDBNull(DR!urut) Then
                WO_ID = "00000001"
            Else
                ' urut is text, and the late-bound addition converts it to a number, so a
                ' non-numeric tail throws here.
                Dim autonomor As Double = DR!urut + 1
                Dim autokode As String = Microsoft.VisualBasic.Right("00000000" & Trim(Str(autonomor)), 8)
                WO_ID = autokode
            End If
        End If
        DR.Close()
        myConnection.Close()
    End Sub

    ''' <summary>
    ''' Creates or opens the work order for the focused work request. Without a standard job, a bare
    ''' wo row is inserted when none exists yet. With one, the header and every child row are copied
    ''' from the standard job in a single batch. In both cases the existing or new wo kode is shown
    ''' in a modal WorkOrder form.
    ''' </summary>
    Private Sub tombol_create_wo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_create_wo.ItemClick
        ' standar_job tidak ada beserta folder childnya
        If D1View.GetFocusedDataRow.Item("standart_job").ToString = "" Then
            Dim work_request_id = D1View.GetFocusedDataRow.Item("work_request_id").ToString
            Dim equipment_number = D1View.GetFocusedDataRow.Item("equipment_number").ToString
            ' The literal word Null is spliced into the INSERT unquoted, so an empty kode_priority
            ' stores SQL NULL; otherwise the code is quoted with its quotes doubled.
            Dim originator_priority = "Null"
            If Not D1View.GetFocusedDataRow.Item("kode_priority").ToString = "" Then
                originator_priority = "'" & D1View.GetFocusedDataRow.Item("kode_priority").ToString.Replace("'", "''") & "'"
            End If
            autoWO()

            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from wo where work_request_id = @work_request_id", myConnection)
            CMD.Parameters.AddWithValue("@work_request_id", work_request_id)
            Dim dr10 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            Dim msg As String = ""
            ' A wo row is inserted only when none references this work request yet, so repeated
            ' clicks reopen the same order. WO_ID is used only by this INSERT.
            If Not dr10.Read Then
                msg += vbCrLf & "INSERT INTO wo (kode, work_request_id, equipment_number, originator_priority) 
                VALUES ('" & WO_ID & "','" & work_request_id.Replace("'", "''") & "','" & equipment_number.Replace("'", "''") & "'," & originator_priority & ");"
                BukaKoneksi()
                CMD = New NpgsqlCommand(msg, myConnection)
                CMD.ExecuteNonQuery()

            End If

            Dim frm20 As New WorkOrder
            BukaKoneksi()
            CMD = New NpgsqlCommand("select kode from wo where work_request_id = @work_request_id", myConnection)
            CMD.Parameters.AddWithValue("@work_request_id", work_request_id)
            dr10 = CMD.ExecuteReader(CommandBehavior.Default)
            ' The kode read back belongs to whichever wo row references the request, whether it is
            ' new or older.
            If dr10.Read Then
                frm20.WORK_ORDER_NO.Text = dr10.Item("kode")
            End If

            frm20.ShowDialog()
        End If

        ' standar_job ada, ada child-child di bawahnya
        If Not D1View.GetFocusedDataRow.Item("standart_job").ToString = "" Then
            Dim work_request_id As String = D1View.GetFocusedDataRow.Item("work_request_id").ToString
            Dim equipment_number As String = D1View.GetFocusedDataRow.Item("equipment_number").ToString
            Dim kode_standart_job As String = D1View.GetFocusedDataRow.Item("kode_standart_job").ToString
            autoWO()

            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from wo where work_request_id = @work_request_id", myConnection)
            CMD.Parameters.AddWithValue("@work_request_id", work_request_id)
            Dim dr10 As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            Dim ada As Boolean = False
            Dim kode As String = ""
            ' ada becomes True when no wo exists yet; kode is then the new WO_ID, otherwise the
            ' existing order's kode.
            If dr10.Read Then
                kode = dr10.Item("kode")
            Else
                ada = True 'data baru
                kode = WO_ID
            End If

            If ada = True Then
                ' The header is copied with INSERT ... SELECT from standart_job. It takes that
                ' table's priority column for originator_priority and adds the request, equipment
                ' and job codes.
                Dim masterPO As String =
                        "insert into wo (kode, keterangan, work_order_type, maintenance_type, work_group, assigned_to, 
                    originator_priority, egi_component, egi_modifier, extend_desc, work_request_id, equipment_number, standart_job)
                    select '" & WO_ID & "', 
                        keterangan, 
                        work_order_type, 
                        maintenance_type, 
                        work_group, 
                        assigned_to, 
                        priority,
                        egi_component, 
                        egi_modifier, 
                        extend_desc, 
                        '" & work_request_id.Replace("'", "''") & "',
                        '" & equipment_number.Replace("'", "''") & "',
                        '" & kode_standart_job.Replace("'", "''") & "'
                    from standart_job 
                    where kode = '" & kode_standart_job.Replace("'", "''") & "';"

                ' Create detailPO
                BukaKoneksi()
                Dim dt21 As New DataTable
                ' Each standart_job1 row becomes a wo1 row whose id is WO_ID followed by its seq.
                ' Its equipment, material and resource rows get that id plus a three-digit index
                ' starting at 000. Example: WO_ID 00000042 with seq 1 gives wo1 id 000000421, and
                ' the second material row gets id 000000421001.
                Using da21 As New NpgsqlDataAdapter("select * from standart_job1 where standart_job = '" & kode_standart_job.Replace("'", "''") & "'", myConnection)
                    da21.Fill(dt21)
                End Using

                For Each row21 As DataRow In dt21.Rows
                    ' nullif('', '')::numeric turns an empty estimated_duration_hour into NULL
                    ' instead of making the numeric cast fail.
                    masterPO += vbCrLf & "insert into wo1 (id, wo, seq, keterangan, work_group, assign_to_individual, job_desc_code, 
                        completion_instruction, work_activity_class, safety_instruction, completion_text_code, job_instruction, 
                        estimated_duration_hour)
                    values('" & WO_ID & row21("seq").ToString.Replace("'", "''") & "','" & WO_ID & "','" & row21("seq").ToString.Replace("'", "''") & "','" & row21("keterangan").ToString.Replace("'", "''") & "','" & row21("work_group").ToString.Replace("'", "''") & "','" & row21("assign_to_individual").ToString.Replace("'", "''") & "','" & row21("job_desc_code").ToString.Replace("'", "''") & "','" & row21("completion_instruction").ToString.Replace("'", "''") & "','" & row21("work_activity_class").ToString.Replace("'", "''") & "','" & row21("safety_instruction").ToString.Replace("'", "''") & "','" & row21("completion_text_code").ToString.Replace("'", "''") & "','" & row21("job_instruction").ToString.Replace("'", "''") & "',nullif('" & row21("estimated_duration_hour").ToString.Replace("'", "''") & "','')::numeric);"

                    ' Insert Equipment (eq)
                    Dim dt31 As New DataTable
                    ' Reads on myConnection, which is still open from the BukaKoneksi above. Each
                    ' adapter fills its table before the next query runs.
                    Using da31 As New NpgsqlDataAdapter("select * from standart_job1_eq where standart_job1 = '" & row21("id").ToString.Replace("'", "''") & "'", myConnection)
                        da31.Fill(dt31)
                    End Using

                    ' Starting at -1 means the first increment gives index 0, which is padded to
                    ' 000.
                    Dim x31 = -1
                    For Each row31 As DataRow In dt31.Rows
                        x31 += 1
                        ' Taking the right three characters of "000" plus the index keeps three
                        ' digits; an index above 999 would lose its leading digits.
                        Dim urut_x31 = Microsoft.VisualBasic.Right("000" & x31.ToString, 3)
                        masterPO += vbCrLf & "insert into wo1_eq (id, wo1, eq_type, satuan, qty, rate)
                        values('" & WO_ID & row21("seq").ToString.Replace("'", "''") & urut_x31 & "','" & WO_ID & row21("seq").ToString.Replace("'", "''") & "','" & row31("eq_type").ToString.Replace("'", "''") & "','" & row31("satuan").ToString.Replace("'", "''") & "',nullif('" & row31("qty").ToString.Replace("'", "''") & "','')::numeric,nullif('" & row31("rate").ToString.Replace("'", "''") & "','')::numeric);"
                    Next

                    ' Insert Material
                    Dim dt33 As New DataTable
                    Using da33 As New NpgsqlDataAdapter("select * from standart_job1_material where standart_job1 = '" & row21("id").ToString.Replace("'", "''") & "'", myConnection)
                        da33.Fill(dt33)
                    End Using

                    Dim x33 = -1
                    For Each row33 As DataRow In dt33.Rows
                        x33 += 1
                        Dim urut_x33 = Microsoft.VisualBasic.Right("000" & x33.ToString, 3)
                        masterPO += vbCrLf & "insert into wo1_material (id, wo1, kode_barang, qty)
                        values('" & WO_ID & row21("seq").ToString.Replace("'", "''") & urut_x33 & "','" & WO_ID & row21("seq").ToString.Replace("'", "''") & "','" & row33("kode_barang").ToString.Replace("'", "''") & "',nullif('" & row33("qty").ToString.Replace("'", "''") & "','')::numeric);"
                    Next

                    ' Insert Resource
                    Dim dt34 As New DataTable
                    Using da34 As New NpgsqlDataAdapter("select * from standart_job1_resource where standart_job1 = '" & row21("id").ToString.Replace("'", "''") & "'", myConnection)
                        da34.Fill(dt34)
                    End Using

                    Dim x34 = -1
                    For Each row34 As DataRow In dt34.Rows
                        x34 += 1
                        Dim urut_x34 = Microsoft.VisualBasic.Right("000" & x34.ToString, 3)
                        masterPO += vbCrLf & "insert into wo1_resource (id, wo1, resource_class, resource_type, hours, rate)
                        values('" & WO_ID & row21("seq").ToString.Replace("'", "''") & urut_x34 & "','" & WO_ID & row21("seq").ToString.Replace("'", "''") & "','" & row34("resource_class").ToString.Replace("'", "''") & "','" & row34("resource_type").ToString.Replace("'", "''") & "',nullif('" & row34("hours").ToString.Replace("'", "''") & "','')::numeric,nullif('" & row34("rate").ToString.Replace("'", "''") & "','')::numeric);"
                    Next

                Next

                ' Insert Job Code 
                Dim dt32 As New DataTable
                Using da32 As New NpgsqlDataAdapter("select * from standart_job_job_code where standart_job = '" & kode_standart_job.Replace("'", "''") & "'", myConnection)
                    da32.Fill(dt32)
                End Using

                ' Job-code ids are WO_ID plus a three-digit index, so the first one is 00000042000
                ' when WO_ID is 00000042.
                Dim x32 = -1
                For Each row32 As DataRow In dt32.Rows
                    x32 += 1
                    Dim urut_x32 = Microsoft.VisualBasic.Right("000" & x32.ToString, 3)
                    masterPO += vbCrLf & "insert into wo_job_code (id, wo, job_code, job_code1)
                    values('" & WO_ID & urut_x32 & "','" & WO_ID & "','" & row32("job_code").ToString.Replace("'", "''") & "','" & row32("job_code1").ToString.Replace("'", "''") & "');"
                Next

                ' Reference codes are copied from the standard job's reference codes, not from the
                ' work request's.
                masterPO += vbCrLf & "insert into wo_reff_code (wo, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
                    select '" & WO_ID & "', t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric 
                    from standart_job_reff_code where standart_job = '" & kode_standart_job.Replace("'", "''") & "';"

                ' The whole batch, from the header to the reference codes, is sent as one command
                ' at the end, so nothing is written until every child table has been read.
                BukaKoneksi()
                CMD = New NpgsqlCommand(masterPO, myConnection)
                CMD.ExecuteNonQuery()
            End If

            Dim frm20 As New WorkOrder
            ' kode is either the existing order's number or the new WO_ID.
            frm20.WORK_ORDER_NO.Text = kode
            frm20.ShowDialog()
        End If
    End Sub

End Class
