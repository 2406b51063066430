' Shows master records from PostgreSQL in a server-mode DevExpress grid so the user can pick one,
' and returns the picked row's id through kode_mst. On load, koneksi stores the connection string
' and aturD1 binds the grid to a LinqInstantFeedbackSource. That source builds a PgDbMST context
' for each query and disposes it when the query is dismissed. Columns are set up once, when the
' first async load finishes. Right-clicking a data row opens PU_Option; its copy item stores the
' id and closes the form.
Imports Npgsql
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Linq
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports MyApp.Shared
Imports System.Data
Imports System.Data.DataTable
Public Class MSTCari
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' Stays an empty string unless tombol_copy is clicked, so a caller reading it after the form
    ''' closes can tell whether a row was chosen.
    ''' </summary>
    Public kode_mst As String = ""
    Dim ifs As LinqInstantFeedbackSource

    ''' <summary>
    ''' Closing first and then opening leaves the connection open whatever state it was in before.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub

    ''' <summary>
    ''' koneksi must run before aturD1, because the GetQueryable handler reads lokasi_data.
    ''' </summary>
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        koneksi()
        aturD1()
    End Sub
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub aturD1()
        ifs = New LinqInstantFeedbackSource()
        ' "id" must match the field that tombol_copy_ItemClick reads from the focused row.
        ifs.KeyExpression = "id"
        ' Each query request gets its own PgDbMST, which is kept in Tag so the matching
        ' DismissQueryable call can dispose that same context.
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                          Dim _serverMode = New PgDbMST(lokasi_data)
                                          eargs.QueryableSource = _serverMode.mstxs
                                          eargs.Tag = _serverMode
                                      End Sub
        AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                             Dim ctx = TryCast(eargs.Tag, IDisposable)
                                             If ctx IsNot Nothing Then ctx.Dispose()
                                         End Sub
        D1.DataSource = ifs
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.OptionsView.ShowAutoFilterRow = True
        ' The flag limits column setup to the first completed load, so later reloads (for example
        ' from the auto filter row) keep their captions and editors.
        Dim it As Boolean = False
        ' One date editor is shared by the three date columns, which all use the same settings:
        ' Date.MinValue shows as blank text and other dates show as, for example, "05 Mar 2024".
        Dim dt As RepositoryItemDateEdit = New RepositoryItemDateEdit()
        AddHandler D1View.AsyncCompleted, Sub(sender As Object, e As System.EventArgs)
                                              If Not it Then
                                                  D1View.PopulateColumns()
                                                  For Each col As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
                                                      If Not String.IsNullOrEmpty(col.FieldName) Then
                                                          ' A field such as "next_sched_date" becomes the
                                                          ' caption "NEXT SCHED DATE", and every populated
                                                          ' column is made read-only.
                                                          col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                                                          col.OptionsColumn.AllowEdit = False
                                                      End If
                                                      Select col.FieldName.ToLower()
                                                          Case "expired_date"
                                                              dt.NullDate = Date.MinValue : dt.NullText = ""
                                                              dt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                                                              dt.DisplayFormat.FormatString = "dd MMM yyyy"
                                                              col.ColumnEdit = dt
                                                          Case "next_sched_date"
                                                              dt.NullDate = Date.MinValue : dt.NullText = ""
                                                              dt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                                                              dt.DisplayFormat.FormatString = "dd MMM yyyy"
                                                              col.ColumnEdit = dt
                                                          Case "last_entry_date"
                                                              dt.NullDate = Date.MinValue : dt.NullText = ""
                                                              dt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                                                              dt.DisplayFormat.FormatString = "dd MMM yyyy"
                                                              col.ColumnEdit = dt
                                                      End Select
                                                  Next
                                                  it = True
                                              End If
                                          End Sub

    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' Non-negative row handles are data rows, so the menu does not open over group rows or the
        ' auto filter row.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub

    Private Sub tombol_copy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tombol_copy.ItemClick
        ' Reads the "id" cell of the focused row, so the popup must have been opened over a data
        ' row first.
        kode_mst = D1View.GetFocusedRowCellValue("id").ToString
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the one-time handler in aturD1, this runs after every async load and refits the
    ''' column widths to the loaded data.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub


End Class
