' Browses equipment registers filtered by equipment class. The user picks a class in EQ_CLASS1,
' whose list is reloaded from eq_class each time it opens. The search button refreshes three
' materialized views and then calls aturD1, which binds D1 to an instant feedback source over
' eq_registers for that class. The first completed load after each search rebuilds the columns,
' and HideTabelT relabels value columns from the class's t1 row; each master row expands into two
' detail lists read by SQL on demand. One NpgsqlConnection, created on Load, is shared by every
' handler, and the context menu edits, copies or deletes the focused register.
Imports MyApp.Shared
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Npgsql
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports System.Data.Sql
Public Class SRev
    ''' <summary>
    ''' Single connection shared by every handler here; koneksi creates it on Load, so no handler
    ''' can use it before the form has loaded.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Delete permission; when False, tombol_hapus only shows "Access Locked".
    ''' </summary>
    Public hapus As Boolean = True
    ''' <summary>
    ''' The edit and copy menu items set proses to True just before closing, and only the copy item
    ''' sets status to "Copy"; the form itself never reads either field.
    ''' </summary>
    Public proses As Boolean = False
    Public status As String = "-"
    Public aksi As Boolean = False
    ''' <summary>
    ''' Recreated by every aturD1 call, so each search gets a feedback source whose query reads the
    ''' class selected at that time.
    ''' </summary>
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource
    ''' <summary>
    ''' False means the next completed async load must rebuild the grid columns; the AsyncCompleted
    ''' lambda sets it True once that is done.
    ''' </summary>
    Dim isLoading As Boolean = False
    ''' <summary>
    ''' Guards the one-time grid setup in aturD1, so detail levels and event handlers are added only
    ''' once even though each search calls aturD1 again.
    ''' </summary>
    Dim sudahDiatur As Boolean = False

    ''' <summary>
    ''' Closes an already open connection and then opens it, so callers start with a newly opened
    ''' connection whatever ran before.
    ''' </summary>
    Private Sub BukaKoneksi()
        'mengecek koneksi
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    Private Sub mb_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub
    ''' <summary>
    ''' Only builds the connection object; nothing is queried until the class popup opens or the
    ''' search button is clicked.
    ''' </summary>
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call koneksi()
    End Sub

    ''' <summary>
    ''' Refits column widths after every background load, including loads caused by filtering and
    ''' sorting.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub

    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub aturD1()
        ' The grid identifies rows by KeyExpression, so equipment_number must be unique in
        ' eq_registers; the detail queries and the delete also use it.
        ifs = New DevExpress.Data.Linq.LinqInstantFeedbackSource() With {.KeyExpression = "equipment_number"}
        AddHandler ifs.GetQueryable,
        Sub(s, eargs)
            ' EQ_CLASS1 is read each time the source asks for a query, not when aturD1 runs, so
            ' the filter follows the class selected at that moment.
            Dim inputName As String = Convert.ToString(EQ_CLASS1.EditValue)
            Dim db As New PgDbEQRegister(lokasi_data)
            eargs.QueryableSource = From x In db.eq_registers Where x.kode_eq_class = inputName
        End Sub
        ' Resetting the flag makes the first completed load of the new source rebuild the columns.
        isLoading = False
        D1.DataSource = ifs
        ' Everything below runs once per form lifetime; later calls only swap the data source.
        If sudahDiatur Then Exit Sub
        sudahDiatur = True

        D1View.OptionsView.ColumnAutoWidth = False
        D1View.OptionsView.ShowAutoFilterRow = True

        ' Pattern views for the two detail levels; their node names match the relation names
        ' returned below, and the grid uses that match to pair each level with its view.
        Dim altRefGrid = New GridView(D1)
        altRefGrid.OptionsView.ShowGroupPanel = False
        altRefGrid.PopulateColumns()
        D1.LevelTree.Nodes.Add("Alternate Reference", altRefGrid)

        Dim refCodeGrid = New GridView(D1)
        refCodeGrid.OptionsView.ShowGroupPanel = False
        refCodeGrid.PopulateColumns()
        D1.LevelTree.Nodes.Add("Reference Code", refCodeGrid)

        ' Every master row reports both relations, whether or not it has detail rows.
        AddHandler D1View.MasterRowGetRelationCount,
        Sub(s, e) e.RelationCount = 2
        AddHandler D1View.MasterRowGetRelationName,
        Sub(s, e)
            If e.RelationIndex = 0 Then
                e.RelationName = "Alternate Reference"
            ElseIf e.RelationIndex = 1 Then
                e.RelationName = "Reference Code"
            End If
        End Sub

        AddHandler D1View.MasterRowGetChildList,
        Sub(s, e)
            Dim eqNum As String = D1View.GetRowCellValue(e.RowHandle, "equipment_number").ToString()
            Select Case e.RelationIndex
                Case 0
                    Dim query As String = "SELECT t2.type1 as Type, eq_register_alt_reff.keterangan as Description
                     FROM eq_register_alt_reff
                          JOIN t2 ON eq_register_alt_reff.t2 = t2.kode
                     WHERE eq_register_alt_reff.equipment_number = @eqNum"
                    ' NpgsqlDataAdapter.Fill opens the shared connection if it is closed and
                    ' closes it again afterwards, so no BukaKoneksi call is needed; the query runs
                    ' again on each expansion.
                    Dim da = New NpgsqlDataAdapter(query, myConnection)
                    da.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)
                    Dim dt As New DataTable()
                    da.Fill(dt)
                    e.ChildList = dt.DefaultView
                Case 1
                    ' COALESCE returns the first non-null of the t31 lookup description and the
                    ' typed value columns, all cast to text. A row whose only value is isi_boolean
                    ' = true gives 'True', and a row with a t31 match gives that keterangan even
                    ' if isi_text is also set.
                    Dim query As String = "SELECT t3.nama_field,
                        COALESCE(t31.keterangan, 
                            eq_register_reff_code.isi_text, 
                            eq_register_reff_code.isi_memo:: text, 
                            eq_register_reff_code.isi_numeric:: text, 
                            eq_register_reff_code.isi_date:: text, 
                            eq_register_reff_code.isi_time:: text,
                            CASE
                                WHEN eq_register_reff_code.isi_boolean IS NULL THEN NULL::text
                                WHEN eq_register_reff_code.isi_boolean THEN 'True'::text
                            ELSE 'False'::text END) AS reff_code
                    FROM eq_register_reff_code
                        JOIN t3 ON eq_register_reff_code.t3::text = t3.kode::text
                        LEFT JOIN t31 ON eq_register_reff_code.t31::text = t31.kode::text
                    WHERE eq_register_reff_code.equipment_number = @eqNum"
                    Dim da = New NpgsqlDataAdapter(query, myConnection)
                    da.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)
                    Dim dt As New DataTable()
                    da.Fill(dt)
                    e.ChildList = dt.DefaultView
            End Select
        End Sub

        ' The lambda below reads the isLoading flag, which aturD1 resets on every call, so its
        ' column setup runs only on the first completed load after each search. Later loads from
        ' filtering or sorting keep the layout.
        AddHandler D1View.AsyncCompleted,
        Sub(sender, e)
            If Not isLoading Then
                D1View.PopulateColumns()
                ' Kustomisasi nama kolom
                For Each column As GridColumn In D1View.Columns
                    ' Dapatkan caption berdasarkan nama field
                    If Not String.IsNullOrEmpty(column.FieldName) Then
                        ' For example, the field warranty_value gets the caption WARRANTY VALUE.
                        column.Caption = column.FieldName.Replace("_", " ").ToUpper()
                        column.OptionsColumn.AllowEdit = False
                    End If

                    Dim column_name As String = column.FieldName.ToLower()

                    ' VB Like must match the whole name, so only a1 through a6 are hidden, not a10
                    ' or abc.
                    If column_name Like "a[1-6]" Then
                        column.Visible = False
                    End If

                    If column_name.StartsWith("kode_") Then
                        column.Visible = False
                    End If

                    If column_name = "warranty_date" Then
                        column.DisplayFormat.FormatType = FormatType.DateTime
                        column.DisplayFormat.FormatString = "dd MMM yyyy"
                    End If

                    If column_name = "warranty_value" Then
                        column.DisplayFormat.FormatType = FormatType.Numeric
                        column.DisplayFormat.FormatString = "n2"
                    End If

                    Dim angka As Integer
                    ' Hides t11 through t120 in the main grid: for t15, Substring(2) gives 5,
                    ' which is in range, so it is hidden; for a bare t1 the parse fails and the
                    ' column stays.
                    If column_name.StartsWith("t1") AndAlso Integer.TryParse(column_name.Substring(2), angka) Then
                        If angka >= 1 AndAlso angka <= 20 Then
                            column.Visible = False
                        End If
                    End If
                Next

                ' Runs after the loop, so its visibility and captions for the isi_t columns
                ' override the general rules above.
                Call HideTabelT()

                D1View.BestFitColumns()
                isLoading = True
            End If
        End Sub

        ' Handle detail view formatting when expanding
        AddHandler D1View.MasterRowExpanded,
        Sub(s, e)
            ' The detail view exists only after expansion, so formatting is applied here rather
            ' than on the pattern views.
            Dim detailView As GridView = TryCast(D1View.GetDetailView(e.RowHandle, e.RelationIndex), GridView)

            If detailView IsNot Nothing Then
                detailView.OptionsView.ColumnAutoWidth = False
                detailView.OptionsView.ShowGroupPanel = False
                detailView.BestFitColumns()

                ' Format detail columns
                For Each dcolumn As GridColumn In detailView.Columns
                    If Not String.IsNullOrEmpty(dcolumn.FieldName) Then
                        dcolumn.Caption = dcolumn.FieldName.Replace("_", " ").ToUpper()
                        dcolumn.OptionsColumn.AllowEdit = False
                    End If
                Next
            End If
        End Sub
    End Sub

    ''' <summary>
    ''' Reads the t1 row for the selected class and collects its non-blank columns t11 to t120 (t1
    ''' followed by 1 to 20), keyed by column name, with their text used as captions.
    ''' </summary>
    Private Sub HideTabelT()
        ' Ambil semua nama t1 yang aktif (bukan null/kosong) untuk eq_class yang dipilih
        Dim activeT1s As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        BukaKoneksi()
        Try
            Dim cmdLoad As New NpgsqlCommand("SELECT * FROM t1 WHERE kode_eq_class = @eq_class", myConnection)
            cmdLoad.Parameters.AddWithValue("@eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim readerload As NpgsqlDataReader = cmdLoad.ExecuteReader(CommandBehavior.Default)
            ' Only the first row is read; if the class has no t1 row, the dictionary stays empty
            ' and every isi_t column in range ends up hidden.
            If readerload.Read Then
                For i = 1 To 20
                    Dim kode = "t1" & CStr(i)
                    Dim val = readerload(kode).ToString().Trim()
                    If val <> "" Then activeT1s(kode) = val
                Next
            End If
            readerload.Close()
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try

        For Each col As GridColumn In D1View.Columns
            Dim name = col.FieldName.ToLower()
            ' An isi_tN column with N from 11 to 120 is shown only when column tN of the t1 row is
            ' non-blank, and it then takes that text as its caption. For example, isi_t15 looks up
            ' t15, filled from t1 & 5, and isi_t110 looks up t110, filled from t1 & 10; a number
            ' such as 25 never matches a collected key, so that column stays hidden.
            If name.StartsWith("isi_t") AndAlso Integer.TryParse(name.Substring(5), Nothing) Then
                Dim teks = Integer.Parse(name.Substring(5))
                If teks >= 11 AndAlso teks <= 120 Then
                    col.Visible = False
                    Dim t1 = "t" & CStr(teks)
                    If activeT1s.ContainsKey(t1) Then
                        col.Visible = True
                        col.Caption = activeT1s(t1)
                    Else
                        col.Visible = False
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub tombol_cari_Click(sender As Object, e As EventArgs)
        Call aturD1()
    End Sub

    Private Sub tombol_cari_Click_1(sender As Object, e As EventArgs) Handles tombol_cari.Click
        Try
            ' The splash stays up while the views refresh, and Finally closes it after both
            ' success and failure.
            SplashScreenManager.ShowForm(Me, GetType(F), True, True, False)
            ' The three REFRESH statements run as one command batch so later grid and detail
            ' queries read current data; aturD1 runs only if the batch succeeds.
            Dim isi = "Refresh MATERIALIZED VIEW mv_eq_colloquial;"
            isi += vbCrLf & "Refresh MATERIALIZED VIEW mv_eq_alt_reff;"
            isi += vbCrLf & "Refresh MATERIALIZED VIEW mv_eq_reff_code;"
            BukaKoneksi()
            CMD = New NpgsqlCommand(isi, myConnection)
            CMD.ExecuteNonQuery()
            aturD1()
        Catch ex As Exception
            XtraMessageBox.Show(Err.Description)
        Finally
            SplashScreenManager.CloseForm()
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the class list every time the dropdown opens, so new classes appear without
    ''' reopening the form; kode is the stored value and "kode - keterangan" is the displayed text.
    ''' </summary>
    Private Sub EQ_CLASS1_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EQ_CLASS1.QueryPopUp
        Try
            BukaKoneksi()
            Dim da As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from eq_class order by kode asc", myConnection)
            Dim ds As New DataSet()
            da.Fill(ds, "sales")
            EQ_CLASS1.Properties.DataSource = ds.Tables("sales")
            EQ_CLASS1.Properties.DisplayMember = "keterangan"
            EQ_CLASS1.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' RowHandle >= 0 limits the menu to data rows, because group rows and the auto-filter row
        ' have negative handles.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' Edit only raises proses and closes the form; status keeps its current value, which starts as
    ''' "-".
    ''' </summary>
    Private Sub tombol_edit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_edit.ItemClick
        proses = True
        Me.Close()
    End Sub

    Private Sub tombol_hapus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_hapus.ItemClick
        If Not hapus Then
            XtraMessageBox.Show("Access Locked")
            Exit Sub
        End If
        ' Any failure below, including a focused row with no equipment_number value, jumps to
        ' salah and shows the error text instead of throwing.
        On Error GoTo salah
        Dim Konfirmasi As String
        Dim isi As String
        Konfirmasi = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        If Konfirmasi = vbYes Then
            Call BukaKoneksi()
            isi = "delete from eq_register 
                where equipment_number = @eqNum;"
            CMD = New NpgsqlCommand(isi, myConnection)
            ' Deletes by the focused row's key; aturD1 then reloads the grid so the removed row
            ' disappears.
            CMD.Parameters.AddWithValue("@eqNum", D1View.GetFocusedRowCellValue("equipment_number").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD1()
        End If
        Exit Sub

salah:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Works like edit but sets status to "Copy", so the two actions can be told apart after the
    ''' form closes.
    ''' </summary>
    Private Sub tombol_copy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_copy.ItemClick
        proses = True
        status = "Copy"
        Me.Close()
    End Sub
End Class
