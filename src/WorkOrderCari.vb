' Searches work orders in a PostgreSQL view by a chosen date column and date range and shows them
' in a grid. It adds one read-only unbound column for each custom field defined for work orders.
' The search button checks the inputs, picks the query text and the date bounds, then calls
' aturD1. aturD1 checks the user's view permission, fills the Master table, loads the field
' definitions and a flattened map of stored values, and rebuilds the extra columns. Cells in those
' columns are filled on demand from the shared field table and dictionary. A data row's context
' menu opens the chosen work order in a dialog.
Imports Npgsql
Imports NpgsqlTypes
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Accessibility
Imports DevExpress.XtraEditors.Repository

Public Class WorkOrderCari
    ''' <summary>
    ''' Created once by koneksi during Load and reused by every query; BukaKoneksi reopens it before
    ''' each use.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Assembly name, a dot and the form name, set on Load and used as kode2 when looking up this
    ''' form's permission row in s_ja.
    ''' </summary>
    Dim frm As String = ""
    Dim detailView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Persists across searches; its Master table is cleared and refilled rather than replaced, so
    ''' the grid binds to the same table object each time.
    ''' </summary>
    Dim ds As New DataSet
    Dim frm1 As WORequest
    ''' <summary>
    ''' Field definitions (t3 code, nama_field, tipe_data) from the latest search, read by the
    ''' unbound-column handlers to map a column back to its field code and type.
    ''' </summary>
    Dim dtFieldGlobal As DataTable
    Dim Q1 As String = ""
    Dim WO_ID As String = ""
    ''' <summary>
    ''' Maps "WORKORDERCODE|FIELDCODE" (trimmed, upper case) to the stored value as text, rebuilt on
    ''' each search.
    ''' </summary>
    Dim dictGlobal As New Dictionary(Of String, Object)
    Dim tglDari As Date
    Dim tglSampai As Date

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Closes an open connection before opening it, so each caller gets a freshly opened
    ''' connection; a connection in any other state is left as it is.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub SEQRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        koneksi()
        ' Selecting the first option means JENIS.Text is not empty before the first search.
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
    ''' Builds the key from the row's kode and the field's t3 code, then converts the text value by
    ''' tipe_data. For example, row kode " wo-01 " and a column whose field has t3 code "p1" gives
    ''' the key "WO-01|P1".
    ''' </summary>
    Private Sub HandleUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        If e.IsGetData AndAlso e.Row IsNot Nothing Then
            Dim mainKodeKey As String = ""
            Try
                ' Rows that are not a DataRowView or lack a kode column leave e.Value untouched.
                mainKodeKey = DirectCast(e.Row, DataRowView)("kode").ToString().Trim().ToUpper()
            Catch
                Return
            End Try

            ' Apostrophes in the field name are doubled so the filter expression stays valid; if
            ' several definitions share a name, the first is used.
            Dim fieldRow = dtFieldGlobal.Select("nama_field = '" & e.Column.FieldName.Replace("'", "''") & "'").FirstOrDefault()

            ' Columns with no field definition get no value here.
            If fieldRow Is Nothing Then Return

            Dim lookupKey As String = mainKodeKey & "|" & fieldRow("t3").ToString().Trim().ToUpper()

            If dictGlobal.ContainsKey(lookupKey) Then
                Dim val = dictGlobal(lookupKey)
                Dim tt As String = fieldRow("tipe_data").ToString().ToUpper()

                Select Case tt
                    Case "DATE", "TIME"
                        Dim dt As DateTime
                        ' Values arrive as text from the ::text casts in aturD1; text that does
                        ' not parse gives an empty cell.
                        If val IsNot Nothing AndAlso DateTime.TryParse(val.ToString(), dt) Then
                            e.Value = dt
                        Else
                            e.Value = Nothing
                        End If
                    Case "BOOLEAN"
                        ' Only "TRUE" in any case or "1" counts as true, so the 'True'/'False'
                        ' text produced in SQL maps correctly and a null value gives False.
                        e.Value = (val IsNot Nothing AndAlso (val.ToString().Trim().ToUpper() = "TRUE" Or val.ToString().Trim() = "1"))
                    Case "NUMERIC", "INTEGER"
                        If val IsNot Nothing AndAlso IsNumeric(val) Then
                            ' Converted with the invariant culture, so text such as "12.50"
                            ' becomes 12.5 whatever the user's locale.
                            e.Value = Convert.ToDecimal(val, Globalization.CultureInfo.InvariantCulture)
                        Else
                            e.Value = Nothing
                        End If
                    Case Else
                        e.Value = If(val IsNot Nothing, val.ToString(), Nothing)
                End Select
            Else
                ' Work orders with no stored value for this field show an empty cell.
                e.Value = Nothing
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads one search into the grid. Steps run in order: permission check, fill Master, load
    ''' field definitions, load values, rebuild unbound columns, attach the handler, then set
    ''' captions and formats.
    ''' </summary>
    Private Sub aturD1()
        ' Clearing keeps the existing table and its binding; Fill below appends the new rows into
        ' it.
        If ds.Tables.Contains("Master") Then ds.Tables("Master").Clear()
        ' Walks backwards so removing a column does not shift the indexes still to be visited.
        For i As Integer = D1View.Columns.Count - 1 To 0 Step -1
            Dim col = D1View.Columns(i)
            If col.UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                D1View.Columns.Remove(col)
            End If
        Next
        Dim d1a As NpgsqlDataAdapter
        Dim dr1 As NpgsqlDataReader

        ' The postgres login skips the check; any other user needs an s_ja row for current_user
        ' and this form with view1 true, otherwise the method exits and leaves the grid empty.
        If Not MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("SELECT * FROM s_ja WHERE kode1 = current_user AND kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            dr1 = CMD.ExecuteReader(CommandBehavior.Default)
            If dr1.Read Then
                If Not Convert.ToBoolean(dr1("view1")) Then
                    dr1.Close()
                    Exit Sub
                End If
            Else
                dr1.Close()
                Exit Sub
            End If
            dr1.Close()
        End If
        BukaKoneksi()
        d1a = New NpgsqlDataAdapter(Q1, myConnection)
        ' Both bounds are date-only values from the search button, and BETWEEN includes both ends.
        d1a.SelectCommand.Parameters.AddWithValue("@tgl1", tglDari)
        d1a.SelectCommand.Parameters.AddWithValue("@tgl2", tglSampai)
        ' On the first search Fill creates the Master table; later searches add rows to the table
        ' cleared above.
        d1a.Fill(ds, "Master")
        D1.DataSource = ds.Tables("Master")
        Dim isiGrid As Boolean = True
        BukaKoneksi()
        Dim dtFieldTemp As New DataTable()
        ' Only fields tied to work orders are loaded, ordered by name, so the extra columns appear
        ' alphabetically after the bound ones.
        Dim daFields As New NpgsqlDataAdapter("SELECT kode as t3, nama_field, tipe_data FROM t3 WHERE table_reff = 'Work Order / Standart Job' ORDER BY nama_field", myConnection)
        daFields.Fill(dtFieldTemp)
        BukaKoneksi()
        Dim dtLookupTemp As New DataTable()
        ' Flattens each stored value to one text: a linked t31 description wins, otherwise the
        ' first non-null typed column. Booleans become 'True' or 'False' for the BOOLEAN branch of
        ' the handler.
        Dim adLookup As New NpgsqlDataAdapter("SELECT 
            v.wo as kode,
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
        FROM wo_reff_code v
            LEFT JOIN t31 ON V.t31 = t31.kode", myConnection)
        adLookup.Fill(dtLookupTemp)

        Dim dictTemp As New Dictionary(Of String, Object)()

        ' Uses the same trim and upper-case normalisation as the handlers; a repeated key keeps
        ' the last row read.
        For Each rowLookup As DataRow In dtLookupTemp.Rows
            Dim key = rowLookup("kode").ToString().Trim().ToUpper() & "|" & rowLookup("t3").ToString().Trim().ToUpper()
            dictTemp(key) = rowLookup("value")
        Next

        ' Both shared tables are replaced only after both queries have finished.
        dtFieldGlobal = dtFieldTemp
        dictGlobal = dictTemp
        With D1View
            .BeginUpdate()

            For i As Integer = .Columns.Count - 1 To 0 Step -1
                If .Columns(i).UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                    .Columns.RemoveAt(i)
                End If
            Next

            For Each rowField As DataRow In dtFieldTemp.Rows
                Dim col As New DevExpress.XtraGrid.Columns.GridColumn()
                col.FieldName = rowField("nama_field").ToString()
                col.Caption = rowField("nama_field").ToString()
                col.Visible = True
                col.OptionsColumn.AllowEdit = False

                ' A tipe_data not listed here keeps the default bound type, so the grid never asks
                ' the handler for its value.
                Select Case rowField("tipe_data").ToString().ToUpper()
                    Case "TEXT", "MEMO", "LOOKUP"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.String
                    Case "DATE", "TIME"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                        col.DisplayFormat.FormatString = If(rowField("tipe_data").ToString().ToUpper() = "DATE", "dd MMM yyyy", "HH:mm:ss")
                    Case "BOOLEAN"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                    Case "NUMERIC"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "n2"
                    Case "INTEGER"
                        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "n0"
                End Select
                .Columns.Add(col)
            Next

            .EndUpdate()
        End With
        ' Detaches the lambda from the previous search, so each search leaves only one copy of it
        ' attached.
        If unboundHandler IsNot Nothing Then
            RemoveHandler D1View.CustomUnboundColumnData, unboundHandler
        End If
        ' Same lookup and conversion as HandleUnboundColumnData. It reads dtFieldGlobal and
        ' dictGlobal at call time, so it always uses the latest search's tables.
        unboundHandler = Sub(s, e)
                             If e.IsGetData AndAlso e.Row IsNot Nothing Then
                                 Dim mainKodeKey As String = ""
                                 Try
                                     mainKodeKey = DirectCast(e.Row, DataRowView)("kode").ToString().Trim().ToUpper()
                                 Catch ex As Exception
                                     Exit Sub
                                 End Try

                                 Dim fieldRow = dtFieldGlobal.Select("nama_field = '" & e.Column.FieldName.Replace("'", "''") & "'").FirstOrDefault()

                                 If fieldRow Is Nothing Then Exit Sub

                                 Dim lookupKey As String = mainKodeKey & "|" & fieldRow("t3").ToString().Trim().ToUpper()

                                 If dictGlobal.ContainsKey(lookupKey) Then
                                     Dim val = dictGlobal(lookupKey)

                                     Dim tt As String = fieldRow("tipe_data").ToString().ToUpper()

                                     Select Case tt
                                         Case "DATE", "TIME"
                                             Dim dt As DateTime
                                             If val IsNot Nothing AndAlso DateTime.TryParse(val.ToString(), dt) Then
                                                 e.Value = dt
                                             Else
                                                 e.Value = Nothing
                                             End If

                                         Case "BOOLEAN"
                                             e.Value = (val IsNot Nothing AndAlso (val.ToString().Trim().ToUpper() = "TRUE" Or val.ToString().Trim() = "1"))

                                         Case "NUMERIC", "INTEGER"
                                             If val IsNot Nothing AndAlso IsNumeric(val) Then
                                                 e.Value = Convert.ToDecimal(val, Globalization.CultureInfo.InvariantCulture)
                                             Else
                                                 e.Value = Nothing
                                             End If

                                         Case Else
                                             e.Value = If(val IsNot Nothing, val.ToString(), Nothing)
                                     End Select
                                 Else
                                     e.Value = Nothing
                                 End If
                             End If
                         End Sub


        AddHandler D1View.CustomUnboundColumnData, unboundHandler

        ' Runs over bound and unbound columns alike, so "close_date" is captioned "CLOSE DATE".
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
            If Not String.IsNullOrEmpty(col.FieldName) Then
                col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                col.OptionsColumn.AllowEdit = False
            End If

            Dim fieldName As String = col.FieldName.ToLower()

            ' Formats are chosen from the name suffix, so "close_date" gets the date format. The
            ' bound time columns hold TimeSpan values, whose format needs its colons escaped.
            If Strings.Right(fieldName, 4) = "date" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy"
            End If
            If Strings.Right(fieldName, 4) = "time" AndAlso col.UnboundType = DevExpress.Data.UnboundColumnType.Bound Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "hh\:mm\:ss"
            End If
        Next

        ' The auto filter row lets users narrow the loaded rows without querying again.
        D1View.OptionsView.ShowAutoFilterRow = True
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.BestFitColumns()
    End Sub
    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing

        ' Row handles below zero belong to group rows and the auto filter row, so the menu opens
        ' only on real data rows.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 = True Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub
    ''' <summary>
    ''' Kept so the next search can detach the lambda it attached.
    ''' </summary>
    Dim unboundHandler As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler

    Private Sub tombol_cari_Click(sender As Object, e As EventArgs) Handles tombol_cari.Click
        ' Clearing first means a search that fails validation leaves an empty grid.
        D1.DataSource = Nothing
        If JENIS.Text = "" Then
            XtraMessageBox.Show("Chose Search By")
            Exit Sub
        End If
        If DT1.Text = "" Then
            XtraMessageBox.Show("Chose From Date")
            Exit Sub
        End If
        If DT2.Text = "" Then
            XtraMessageBox.Show("Chose To Date")
            Exit Sub
        End If

        ' .Date drops the time part that Now put into the editors.
        tglDari = CDate(DT1.EditValue).Date
        tglSampai = CDate(DT2.EditValue).Date
        ' If the text matches no option, Q1 keeps the previous search's query.
        If JENIS.Text = "Required Date" Then Q1 = "select * from v_wo where required_by_date between @tgl1 and @tgl2;"
        If JENIS.Text = "Raised Date" Then Q1 = "select * from v_wo where raised_date between @tgl1 and @tgl2;"
        If JENIS.Text = "Creation Date" Then Q1 = "select * from v_wo where creation_date between @tgl1 and @tgl2;"
        If JENIS.Text = "Closed Date" Then Q1 = "select * from v_wo where close_date between @tgl1 and @tgl2;"
        If JENIS.Text = "Last Modified Date" Then Q1 = "select * from v_wo where modified_date between @tgl1 and @tgl2;"
        aturD1()
    End Sub

    ''' <summary>
    ''' Refits column widths once asynchronous loading finishes, since widths fitted earlier may not
    ''' match the final data.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub

    Private Sub tombol_view_wo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_view_wo.ItemClick
        Dim f As New WorkOrder
        ' The focused row's kode identifies the work order that the dialog opens.
        f.WORK_ORDER_NO.Text = D1View.GetFocusedDataRow.Item("kode").ToString()
        ' A work order with a non-empty mst value opens with its rebuild button disabled.
        If D1View.GetFocusedDataRow.Item("mst").ToString <> "" Then
            f.tombol_rebuild.Enabled = False
        End If
        f.ShowDialog()
    End Sub
End Class
