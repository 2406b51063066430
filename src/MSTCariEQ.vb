' Lets the user pick an equipment class from a lookup, refreshes three materialized views, then
' binds D1 to an instant-feedback query of eq_registers filtered by that class. Each master row
' gets two detail tabs whose rows are fetched by SQL for its equipment_number when the row is
' expanded. koneksi must run on Load before anything else, because every query reuses myConnection
' and the connection string it stores. detailDiatur makes the detail levels and handlers attach
' only on the first search, and initialized limits column setup to the first async load after each
' search. Choosing the copy item stores EQ_NUMBER and closes the form, so the caller reads
' EQ_NUMBER afterwards.
Imports Npgsql
Public Class MSTCariEQ
    ''' <summary>
    ''' Created once in koneksi; each operation reopens it through BukaKoneksi, and most close it
    ''' again in a Finally block or on form close.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Set only by tombol_copy just before the form closes; if the form closes any other way it
    ''' keeps its previous value.
    ''' </summary>
    Public EQ_NUMBER As String
    ''' <summary>
    ''' Replaced on every aturD1 call; the previous instance is disposed only after D1 has been
    ''' bound to the new one.
    ''' </summary>
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource
    ''' <summary>
    ''' Becomes True after the first aturD1 call has added the detail levels and handlers, so later
    ''' searches do not add duplicate levels or attach handlers twice.
    ''' </summary>
    Dim detailDiatur As Boolean
    Dim initialized As Boolean

    ''' <summary>
    ''' An already open connection is closed and reopened, so callers always start from a freshly
    ''' opened connection.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub


    Private Sub mb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call koneksi()
    End Sub
    ''' <summary>
    ''' lokasi_data is kept because the feedback source builds its own PgDbEQRegister from it on
    ''' every query, separately from myConnection.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's data source for the currently selected class, and on the first call only
    ''' also sets up the detail levels, their loaders and the column formatting.
    ''' </summary>
    Private Sub aturD1()
        'Mengatur interactive feedback
        Dim ifsLama = ifs
        ifs = New DevExpress.Data.Linq.LinqInstantFeedbackSource
        ifs.KeyExpression = "equipment_number"
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         ' A new context is created each time the grid asks for a
                                         ' query and is stored in Tag, so DismissQueryable can
                                         ' dispose exactly that instance.
                                         Dim db As New PgDbEQRegister(lokasi_data)
                                         Dim pilihan As String
                                         ' The class is read when the grid queries, not when
                                         ' aturD1 runs, so any reload uses the selection current
                                         ' at that moment.
                                         pilihan = Convert.ToString(EQ_CLASS1.EditValue)
                                         eargs.QueryableSource = From x In db.eq_registers
                                                                 Where x.kode_eq_class = pilihan
                                                                 Select x
                                         eargs.Tag = db
                                     End Sub
        AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                             Dim dbLama As IDisposable = TryCast(eargs.Tag, IDisposable)
                                             If dbLama IsNot Nothing Then dbLama.Dispose()
                                         End Sub
        D1.DataSource = ifs
        ' Disposing the old source only after the new one is bound means D1 never points at a
        ' disposed source.
        If ifsLama IsNot Nothing Then ifsLama.Dispose()

        ' Auto width is turned off so BestFitColumns can make columns wider than the view and let
        ' it scroll horizontally.
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.OptionsView.ShowAutoFilterRow = True


        'Desain detail
        If Not detailDiatur Then
        ' These levels are placeholders; PopulateColumns here has no data yet, and their columns
        ' come from the child lists supplied by MasterRowGetChildList.
        Dim levelAlternate = New DevExpress.XtraGrid.Views.Grid.GridView(D1)
        levelAlternate.OptionsView.ShowGroupPanel = False
        levelAlternate.PopulateColumns()
        D1.LevelTree.Nodes.Add("Alternate Reference", levelAlternate)

        Dim levelReff = New DevExpress.XtraGrid.Views.Grid.GridView(D1)
        levelReff.OptionsView.ShowGroupPanel = False
        levelReff.PopulateColumns()
        D1.LevelTree.Nodes.Add("Reference Code", levelReff)

        'Menambahkan kontrol detail
        AddHandler D1View.MasterRowGetRelationCount, Sub(s, e)
                                                         ' Every master row reports two relations, so both
                                                         ' tabs appear even when a detail query returns no
                                                         ' rows.
                                                         e.RelationCount = 2
                                                     End Sub

        'Memberikan nama detail
        AddHandler D1View.MasterRowGetRelationName, Sub(s, e)
                                                        If e.RelationIndex = 0 Then
                                                            e.RelationName = "Alternate Reference"
                                                        ElseIf e.RelationIndex = 1 Then
                                                            e.RelationName = "Reference Code"
                                                        End If
                                                    End Sub

        AddHandler D1View.MasterRowGetChildList, Sub(s, e)
                                                     Dim eqNum As String = D1View.GetRowCellValue(e.RowHandle, "equipment_number").ToString()

                                                     ' Index 0 lists alternate references joined to t2
                                                     ' for their type label; index 1 lists reference
                                                     ' codes. The index order must match the names set in
                                                     ' MasterRowGetRelationName.
                                                     If e.RelationIndex = 0 Then
                                                         '=== 1. ALTERNATE REFERENCE ===
                                                         Dim sqlAlt As String = "SELECT t2.type1 as Type, eq_register_alt_reff.keterangan as Description
                     FROM eq_register_alt_reff
                          JOIN t2 ON eq_register_alt_reff.t2 = t2.kode
                     WHERE eq_register_alt_reff.equipment_number = @eqNum"

                                                         ' Fill opens myConnection itself when it is closed
                                                         ' and closes it afterwards, so this works while the
                                                         ' connection is closed between operations.
                                                         Dim adpAlt As New NpgsqlDataAdapter(sqlAlt, myConnection)
                                                         adpAlt.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)

                                                         Dim dtAlt As New DataTable()
                                                         adpAlt.Fill(dtAlt)

                                                         e.ChildList = dtAlt.DefaultView

                                                     ElseIf e.RelationIndex = 1 Then
                                                         '=== 2. REFERENCE CODE ===
                                                         Dim sqlReff As String = "SELECT t3.nama_field,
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

                                                         Dim adpReff As New NpgsqlDataAdapter(sqlReff, myConnection)
                                                         adpReff.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)

                                                         Dim dtReff As New DataTable()
                                                         adpReff.Fill(dtReff)

                                                         e.ChildList = dtReff.DefaultView
                                                     End If
                                                 End Sub


        End If
        ' This flag is reset by each aturD1 call, so the column setup runs once per search, on the
        ' first async load. Later loads only best-fit, at 592.
        initialized = False
        If Not detailDiatur Then
        ' Because this sits inside the detailDiatur check, the handler is attached once but runs
        ' after every async load; the initialized check keeps the column setup to the first load
        ' after each search.
        AddHandler D1View.AsyncCompleted, Sub()

                                              If Not initialized Then

                                                  ' The columns are rebuilt from the current source,
                                                  ' so the captions, visibility and formats below are
                                                  ' applied again from scratch after each search.
                                                  D1View.PopulateColumns()

                                                  For Each col As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
                                                      ' Menampilkan Caption dengan Spasi dan Huruf Besar
                                                      If Not String.IsNullOrEmpty(col.FieldName) Then
                                                          col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                                                          col.OptionsColumn.AllowEdit = False
                                                      End If

                                                      ' === ATUR VISIBLE KOLOM ===
                                                      Dim lowerName As String = col.FieldName.ToLower()
                                                      ' 1. Sembunyikan a1-a6
                                                      If lowerName Like "a[1-6]" Then
                                                          col.Visible = False
                                                      End If

                                                      ' 2. Sembunyikan kode_
                                                      If lowerName.StartsWith("kode_") Then
                                                          col.Visible = False
                                                      End If

                                                      ' (Bagian-bagian format tanggal, nilai, t1, tetap)
                                                      If lowerName = "warranty_date" Then
                                                          col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                                                          col.DisplayFormat.FormatString = "dd MMM yyyy"
                                                      End If
                                                      If lowerName = "warranty_value" Then
                                                          col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                                                          col.DisplayFormat.FormatString = "n2"
                                                      End If
                                                      Dim num As Integer
                                                      ' Matches "t1" followed by a number from 1 to 20:
                                                      ' "t15" gives 5 and "t110" gives 10, so both are
                                                      ' hidden; "t121" gives 21 and stays visible; a bare
                                                      ' "t1" leaves an empty remainder that fails to
                                                      ' parse, so it stays visible too.
                                                      If lowerName.StartsWith("t1") AndAlso Integer.TryParse(lowerName.Substring(2), num) Then
                                                          If num >= 1 AndAlso num <= 20 Then
                                                              col.Visible = False
                                                          End If
                                                      End If
                                                  Next

                                                  ' This runs after the loop so that its settings for
                                                  ' the isi_t columns are applied last.
                                                  HideTabelT()
                                                  D1View.BestFitColumns()
                                                  initialized = True
                                              End If
                                          End Sub


        ''Event untuk Named View Informasi Tersembunyi
        AddHandler D1View.MasterRowExpanded, Sub(s, e)
                                                 ' The detail view exists only once the row is
                                                 ' expanded, so its options and captions are set here
                                                 ' on every expansion.
                                                 Dim childView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(D1View.GetDetailView(e.RowHandle, e.RelationIndex), DevExpress.XtraGrid.Views.Grid.GridView)

                                                 If childView IsNot Nothing Then
                                                     ' === SET OPTION CHILD VIEW ===
                                                     childView.OptionsView.ColumnAutoWidth = False
                                                     childView.OptionsView.ShowGroupPanel = False
                                                     childView.BestFitColumns()


                                                     ' === UBAH HEADER IMPORTER (Underscore -> Spasi) ===
                                                     For Each col As DevExpress.XtraGrid.Columns.GridColumn In childView.Columns
                                                         If Not String.IsNullOrEmpty(col.FieldName) Then
                                                             col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                                                             col.OptionsColumn.AllowEdit = False
                                                         End If
                                                     Next
                                                 End If
                                             End Sub
        detailDiatur = True
        End If

    End Sub

    ''' <summary>
    ''' Reads the t1 row for the selected class and turns its non-empty fields t11 to t120 into
    ''' captions for the matching isi_t columns; isi_t columns with no such value are hidden.
    ''' </summary>
    Private Sub HideTabelT()
        '=== Siapkan Dictionary untuk t1(x) = "ALART", dst ===
        Dim dictT As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        BukaKoneksi()
        Dim cmd As New NpgsqlCommand("SELECT * FROM t1 WHERE kode_eq_class = @eq_class", myConnection)
        ' With no class selected, DBNull is sent; comparing with NULL matches no row, so the
        ' dictionary stays empty and every isi_t11 to isi_t120 column is hidden.
        cmd.Parameters.AddWithValue("@eq_class", If(EQ_CLASS1.EditValue, DBNull.Value))
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)
        ' Only the first matching row is used.
        If reader.Read() Then
            ' T1(x) dari 1 sampai 20 (jika ada lebih dari 20, sesuaikan)
            For i As Integer = 1 To 20
                ' "t1" & i gives field names t11 through t120, the same keys that "t" & nVal
                ' builds below for nVal 11 to 120; for example, isi_t15 looks up t15, which is
                ' "t1" & 5.
                Dim fieldIsi As String = "t1" & i
                ' A NULL field reads as DBNull, whose ToString is empty, so it adds no caption.
                Dim val As String = reader(fieldIsi).ToString().Trim()
                If val <> "" Then
                    dictT(fieldIsi) = val
                End If
            Next
        End If
        reader.Close()

        For Each c As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
            Dim colName As String = c.FieldName.ToLower()

            ' Cek pola "isi_tN" => N = angka
            If colName.StartsWith("isi_t") Then
                Dim numStr As String = colName.Substring("isi_t".Length)
                Dim nVal As Integer
                If Integer.TryParse(numStr, nVal) Then
                    ' Numbers outside 11 to 120, such as isi_t5, are left exactly as they are.
                    If nVal >= 11 AndAlso nVal <= 120 Then
                        ' Default: sembunyi
                        c.Visible = False

                        Dim t1Key As String = "t" & nVal
                        If dictT.ContainsKey(t1Key) Then
                            c.Visible = True
                            c.Caption = dictT(t1Key)
                        Else
                            c.Visible = False
                        End If
                    End If
                End If
            End If
        Next

    End Sub


    Private Sub tombol_cari_Click(sender As Object, e As EventArgs)
        Call aturD1()
    End Sub

    ''' <summary>
    ''' The views are refreshed first; if that throws, control jumps to the Catch block and aturD1
    ''' is not called, so the grid keeps its previous source.
    ''' </summary>
    Private Sub tombol_cari_Click_1(sender As Object, e As EventArgs) Handles tombol_cari.Click
        Try
            ' The splash form is always closed in Finally, whether the refresh succeeds or fails.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(F), True, True, False)

            ' 1. Siapkan command SQL
            Dim sqlCommand As String = "Refresh MATERIALIZED VIEW mv_eq_colloquial;"
            sqlCommand &= vbCrLf & "Refresh MATERIALIZED VIEW mv_eq_alt_reff;"
            sqlCommand &= vbCrLf & "Refresh MATERIALIZED VIEW mv_eq_reff_code;"

            ' 2. Koneksi database dan jalankan SQL
            BukaKoneksi()
            CMD = New NpgsqlCommand(sqlCommand, myConnection)
            CMD.ExecuteNonQuery()

            ' 3. Jika sukses, lanjutkan proses lain
            Call aturD1()

        Catch ex As Exception
            ' Jika terjadi error, tampilkan pesan
            DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
        Finally
            ' Aman dieksekusi baik berhasil maupun error
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
            ' This closes the connection opened for the refresh; HideTabelT opens it again later
            ' when the async load completes.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The class list is reloaded each time the popup opens. ValueMember kode becomes EditValue,
    ''' which aturD1 and HideTabelT use as the class filter.
    ''' </summary>
    Private Sub EQ_CLASS1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles EQ_CLASS1.QueryPopUp
        Try
            BukaKoneksi()
            Dim da As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                from eq_class order by kode asc", myConnection)
            Dim ds As New DataSet()
            ' "sales" is only the table name inside the DataSet, and the next line reads the table
            ' back by the same name.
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

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' Only data rows get the menu; group and other special rows have negative handles.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then PU_Option.ShowPopup(MousePosition)
    End Sub

    Private Sub tombol_copy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_copy.ItemClick
        ' The focused row's equipment_number is what the caller receives after Close.
        EQ_NUMBER = D1View.GetFocusedRowCellValue("equipment_number").ToString()
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs after every async load, including the later ones that skip the column setup, so
    ''' column widths follow the data that has been loaded.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub
End Class
