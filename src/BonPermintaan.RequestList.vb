' Handles a purchase requisition form. On load it builds a PostgreSQL connection from the shared
' configuration string and sets default dates. Users can place validated items into blank rows of
' the entry grid D1, and new requisitions get a number that restarts each year. A second grid, D2,
' lists requisitions through an instant-feedback source; each expanded row shows its item details
' and its history, each fetched by a separate parameterized query. koneksi must run before
' BukaKoneksi or Auto because both use myConnection, and the load handler calls it first.
Imports Npgsql
Imports DevExpress.Utils
Partial Public Class BonPermintaan
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the connection but does not open it; lokasi_data is kept so the detail queries in
    ''' aturD2 can create their own connections from the same string.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' An open connection is closed before reopening, so callers get a freshly opened connection
    ''' rather than one still held by an earlier reader.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If

        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub bon_barang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        koneksi()

        tampilBarang()
        tampilCustomReport()
        XTC.SelectedTabPageIndex = 0
        DARI_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True
        DARI_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        ' The search range defaults to the last two months: DateAdd with "m" and -2 moves back two
        ' calendar months, so opening on 15 May gives 15 March through today.
        DARI_TANGGAL.EditValue = DateAdd("m", -2, Date.Now)

        SD_TANGGAL.Properties.Mask.UseMaskAsDisplayFormat = True
        SD_TANGGAL.Properties.Mask.EditMask = "dd-MMM-yyyy"
        SD_TANGGAL.EditValue = Date.Now

        TGL_ESTIMASI.Properties.Mask.UseMaskAsDisplayFormat = True
        TGL_ESTIMASI.Properties.Mask.EditMask = "dd-MMM-yyyy"
        TGL_ESTIMASI.EditValue = Date.Now

        Me.KeyPreview = True

        aturD1()

        mulai = "2"
    End Sub
    Private Sub in_grid()
        ' Each check shows a message and exits before the grid changes; the entry fields keep
        ' their values so the user can correct them.
        If IsDBNull(ITEM_MASTER.EditValue) OrElse ITEM_MASTER.EditValue = "" Then
            MsgBox("Item Name has not been selected/entered")
            Exit Sub
        End If
        If TGL_ESTIMASI.Text = "" Then
            MsgBox("Estimated Date has not been selected")
            Exit Sub
        End If
        ' Thousands separators are removed before Val, so "1,250" becomes 1250; an empty or
        ' unparsable quantity gives 0 and is rejected like zero or a negative value.
        If Val(QTY.Text.Replace(",", "")) <= "0" Then
            MsgBox("Quantity has not been entered")
            Exit Sub
        End If
        If REMARKS.Text = "" Then
            MsgBox("Remarks has not been entered")
            Exit Sub
        End If
        ' An item code may appear only once in the grid; the scan compares each row's code text
        ' with the selected code.
        For i As Integer = 0 To D1View.DataRowCount - 1
            If D1View.GetRowCellValue(i, "kode_barang").ToString = ITEM_MASTER.EditValue Then
                MsgBox("This item already exists")
                Exit Sub
            End If
        Next
        With D1View
            ' Column filters are cleared first so that DataRowCount and the row indexes cover
            ' every row, not only those a filter leaves visible.
            .ClearColumnsFilter()
            ' The item is written into the first row whose code is blank. Rows are filled, not
            ' added, so if no blank row remains nothing is stored, though the inputs below are
            ' still cleared.
            For i As Integer = 0 To D1View.DataRowCount - 1
                If D1View.GetRowCellValue(i, "kode_barang").ToString = "" Then
                    D1View.SetRowCellValue(i, "kode_barang", ITEM_MASTER.EditValue)
                    D1View.SetRowCellValue(i, "nama_barang", ITEM_MASTER.Text)
                    D1View.SetRowCellValue(i, "qty", Val(QTY.Text.Replace(",", "")))
                    D1View.SetRowCellValue(i, "sat", TSATUAN.Text)
                    D1View.SetRowCellValue(i, "est_tanggal", TGL_ESTIMASI.EditValue)
                    D1View.SetRowCellValue(i, "soh", Val(SOH.Text.Replace(",", "")))
                    D1View.SetRowCellValue(i, "available", Val(AVAILABLE.Text.Replace(",", "")))
                    D1View.SetRowCellValue(i, "keterangan", REMARKS.Text)
                    Exit For
                End If
            Next
        End With
        D1View.BestFitColumns()
        ' Resetting the inputs readies the form for the next item; ITEM_MASTER takes DBNull, which
        ' matches the IsDBNull check at the top.
        ITEM_MASTER.EditValue = DBNull.Value
        QTY.Text = ""
        TGL_ESTIMASI.EditValue = ""
        SOH.Text = ""
        AVAILABLE.Text = ""
        REMARKS.Text = ""

    End Sub
    Private Sub tombol_input_grid_Click(sender As Object, e As EventArgs) Handles tombol_input_grid.Click
        in_grid()
    End Sub

    ''' <summary>
    ''' Computes the next requisition number into NO_BON; nothing is written to the database here.
    ''' </summary>
    Private Sub Auto()
        BukaKoneksi()
        Dim hr, NomUm As String
        Dim NoUrut As Double
        hr = Format(Now, "yyyy")

        Dim prefix = KODE_BON & hr
        ' The prefix is KODE_BON followed by the four-digit year, and it is matched against the
        ' start of no_bon. Numbering therefore restarts each year.
        CMD = New NpgsqlCommand("select max(right(no_bon,7)) as NoUrut from bon_permintaan where left(no_bon,length(@prefix)) = @prefix", myConnection)
        CMD.Parameters.AddWithValue("@prefix", prefix)
        Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        ' max over no matching rows still returns one row holding NULL, which is the
        ' first-number-of-the-year case.
        If myReader.Read Then

            If IsDBNull(myReader("NoUrut")) = True Then
                NO_BON = prefix & "0000001"
            Else
                ' Example: if the highest suffix is "0000041", then 41 + 1 = 42 is padded to
                ' "0000042" and appended to the prefix. Taking max of the seven-character text
                ' works because every suffix has the same width.
                NoUrut = myReader("NoUrut") + 1
                NomUm = Microsoft.VisualBasic.Right("0000000" & Trim(Str(NoUrut)), 7)
                NO_BON = prefix & NomUm
            End If
        End If
        ' Closing the reader frees myConnection for the next command on it.
        myReader.Close()
    End Sub

    Private Sub aturD2()
        ' The instant-feedback source loads rows in the background from the queryable supplied by
        ' BonPermintaanQuery_GetQueryable; KeyExpression names the column that identifies each
        ' row.
        ifs = New DevExpress.Data.Linq.LinqInstantFeedbackSource()
        ifs.KeyExpression = "purchase_requisition_no"
        AddHandler ifs.GetQueryable, AddressOf BonPermintaanQuery_GetQueryable
        D2.DataSource = ifs
        D2View.OptionsView.ColumnAutoWidth = False
        D2View.OptionsView.ShowAutoFilterRow = True


        ' View at level 1.
        Dim viewItem As DevExpress.XtraGrid.Views.Grid.GridView = New DevExpress.XtraGrid.Views.Grid.GridView(D2)
        viewItem.OptionsView.ShowGroupPanel = False
        viewItem.PopulateColumns()
        ' The node names act as relation names: MasterRowGetRelationName below must return exactly
        ' these strings for each detail to use its prepared view.
        D2.LevelTree.Nodes.Add("Detail Purchase Requisition", viewItem)

        ' View at level 1.

        Dim viewHistory As DevExpress.XtraGrid.Views.Grid.GridView = New DevExpress.XtraGrid.Views.Grid.GridView(D2)
        viewHistory.OptionsView.ShowGroupPanel = False
        viewHistory.PopulateColumns()
        D2.LevelTree.Nodes.Add("History", viewHistory)

        AddHandler D2View.MasterRowGetRelationCount,
            Sub(s As Object, e As DevExpress.XtraGrid.Views.Grid.MasterRowGetRelationCountEventArgs)
                ' Every master row reports both relations, whether or not it actually has detail
                ' or history rows.
                e.RelationCount = 2
            End Sub
        AddHandler D2View.MasterRowGetRelationName,
            Sub(s As Object, e As DevExpress.XtraGrid.Views.Grid.MasterRowGetRelationNameEventArgs)
                If e.RelationIndex = 0 Then
                    e.RelationName = "Detail Purchase Requisition"
                ElseIf e.RelationIndex = 1 Then
                    e.RelationName = "History"
                End If
            End Sub


        AddHandler D2View.MasterRowGetChildList,
            Sub(s As Object, e As DevExpress.XtraGrid.Views.Grid.MasterRowGetChildListEventArgs)
                ' The requisition number of the expanded row is the filter for both child queries.
                Dim eqNum As String = D2View.GetRowCellValue(e.RowHandle, "purchase_requisition_no").ToString()
                Select Case e.RelationIndex
                    Case 0
                        Dim sqlDetail As String = "select detail_bon.kode_barang as item_code,
	                    master_barang.nama_barang as item,
	                    detail_bon.qty,
	                    detail_bon.satuan as unit_of_measure,
	                    detail_bon.est_tanggal as estimated_date_of_use,
	                    detail_bon.keterangan as remarks,
	                    detail_bon.soh as stock_on_hand,
	                    detail_bon.available as available_stock
                    from detail_bon
	                    join master_barang on detail_bon.kode_barang = master_barang.kode_barang
                    where detail_bon.no_bon = @eqNum"
                        ' Each expansion runs a fresh query on a connection of its own (a reader
                        ' left open on myConnection would block it). Fill opens and closes it.
                        Dim daDetail As New NpgsqlDataAdapter(sqlDetail, New NpgsqlConnection(lokasi_data))
                        daDetail.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)
                        Dim dtDetail As New DataTable()
                        daDetail.Fill(dtDetail)
                        e.ChildList = dtDetail.DefaultView
                    Case 1
                        Dim sqlHistory As String = "select tanggal as transaction_date,
                        jam as transaction_time,
                        nk as user_transaction,
                        keterangan as description
                    from bon_permintaan_hist
                    where no_bon = @eqNum"
                        Dim daHistory As New NpgsqlDataAdapter(sqlHistory, New NpgsqlConnection(lokasi_data))
                        daHistory.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)
                        Dim dtHistory As New DataTable()
                        daHistory.Fill(dtHistory)
                        e.ChildList = dtHistory.DefaultView
                End Select
            End Sub
        Dim ifs_AsyncCompleted As Boolean = False
        AddHandler D2View.AsyncCompleted, AddressOf D2View_AsyncCompleted
        AddHandler D2View.MasterRowExpanded,
            Sub(s As Object, e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs)
                ' The detail view's columns come from the child DataTable, so captions and formats
                ' are applied here after expansion rather than on the level views.
                Dim detailView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(D2View.GetDetailView(e.RowHandle, e.RelationIndex), DevExpress.XtraGrid.Views.Grid.GridView)
                If detailView IsNot Nothing Then
                    detailView.OptionsView.ColumnAutoWidth = False
                    detailView.OptionsView.ShowGroupPanel = False
                    For Each col As DevExpress.XtraGrid.Columns.GridColumn In detailView.Columns
                        If Not String.IsNullOrEmpty(col.FieldName) Then
                            ' Captions come from the query aliases, so stock_on_hand shows as
                            ' STOCK ON HAND; all detail columns are read-only.
                            col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                            col.OptionsColumn.AllowEdit = False
                            Dim fieldName As String = col.FieldName.ToLower()
                            ' Quantities and stock figures show two decimals with group
                            ' separators, so 1250.5 appears as 1,250.50 under an en-US culture.
                            If fieldName = "qty" Then
                                col.DisplayFormat.FormatType = FormatType.Numeric
                                col.DisplayFormat.FormatString = "n2"
                            End If
                            If fieldName = "stock_on_hand" Then
                                col.DisplayFormat.FormatType = FormatType.Numeric
                                col.DisplayFormat.FormatString = "n2"
                            End If
                            If fieldName = "available_stock" Then
                                col.DisplayFormat.FormatType = FormatType.Numeric
                                col.DisplayFormat.FormatString = "n2"
                            End If
                            If fieldName = "estimated_date_of_use" Then
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "dd MMM yyyy"
                            End If
                            If fieldName = "transaction_date" Then
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "dd MMM yyyy"
                            End If
                            If fieldName = "transaction_time" Then
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "HH:mm"
                            End If
                        End If
                    Next
                    ' Column widths are fitted after the formats are set, so the measured widths
                    ' match the formatted text.
                    detailView.BestFitColumns()
                End If
            End Sub

    End Sub

    ''' <summary>
    ''' Fitting waits until the asynchronous load finishes, since the view holds no rows to measure
    ''' before then.
    ''' </summary>
    Private Sub D2View_AsyncCompleted(sender As Object, e As EventArgs) Handles D2View.AsyncCompleted
        D2View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' The D2 grid is set up only when this button is clicked, not when the form loads.
    ''' </summary>
    Private Sub tombol_view_data_Click(sender As Object, e As EventArgs) Handles tombol_view_data.Click
        aturD2()
    End Sub

End Class
