' Shows a searchable grid of item-list rows and lets the user pick items from one of them to
' attach to a work order. On load, the connection object is built from the shared connection
' string, and grid D1 is bound to a LINQ instant-feedback source that builds a fresh PgDbAPL
' context for each query. The add button loads the focused row's items into grid D2 with an
' unchecked "cek" column. Submit inserts every checked item into wo1_material under TASK_ID in one
' transaction, then closes the form. Load must run before either button, because both use
' myConnection.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports Npgsql
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Linq

Public Class WOCariAPL
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    ''' <summary>
    ''' The caller sets this before submit. It becomes the wo1 value of each inserted row and the
    ''' prefix of its id.
    ''' </summary>
    Public TASK_ID As String
    ''' <summary>
    ''' Kept in a field so it can be disposed when the form closes.
    ''' </summary>
    Dim ifs As LinqInstantFeedbackSource


    ''' <summary>
    ''' Closes an already open connection and reopens it, so each caller starts from a newly opened
    ''' state. It needs koneksi to have run first.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub

    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If ifs IsNot Nothing Then ifs.Dispose()
    End Sub


    ''' <summary>
    ''' koneksi has to come before aturD1, because the queryable handler ap reads lokasi_data when
    ''' the grid first queries.
    ''' </summary>
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call koneksi()
        Call aturD1()
        XTC.SelectedTabPageIndex = 0
    End Sub

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub


    Private Sub aturD1()
        ifs = New LinqInstantFeedbackSource()
        ' Grid rows are identified by their kode value.
        ifs.KeyExpression = "kode"
        AddHandler ifs.GetQueryable, AddressOf ap
        ' Disposes the PgDbAPL context that ap stored in Tag, so each query's database context is
        ' released once the source no longer needs it.
        AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                             Dim d = TryCast(eargs.Tag, IDisposable)
                                             If d IsNot Nothing Then d.Dispose()
                                         End Sub
        D1.DataSource = ifs
    End Sub

    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub

    Private Sub ap(s As Object, eargs As GetQueryableEventArgs)
        ' A new context is made for each request, because the instant-feedback source may ask for
        ' data again on its own schedule.
        Dim data = New PgDbAPL(lokasi_data)

        eargs.QueryableSource = From a In data.APLs Where a.kode_barang <> Nothing Select a
        ' The context is kept in Tag so that it stays alive until DismissQueryable disposes it.
        eargs.Tag = data
    End Sub


    Private Sub tombol_tambah_Click(sender As Object, e As EventArgs) Handles tombol_tambah.Click
        Call BukaKoneksi()
        Dim DB As NpgsqlDataAdapter
        Dim DS As DataSet

        ' cek is forced to false so every row starts unchecked, and qty comes from the installed
        ' quantity of the level.
        DB = New NpgsqlDataAdapter("select v_master_barang.*, false:: boolean as cek, apl_level1.qty_installted as qty
            from apl_level1
                join v_master_barang ON apl_level1.kode_barang = v_master_barang.kode
        where apl_level1.apl_level = @apl_level", myConnection)
        ' If no row is focused, the cell value is Nothing and Convert.ToString gives an empty
        ' string.
        DB.SelectCommand.Parameters.AddWithValue("@apl_level", Convert.ToString(D1View.GetFocusedRowCellValue("apl_level")))
        DS = New DataSet
        DB.Fill(DS, "photo1")
        D2.DataSource = DS.Tables("photo1")
        D2View.BestFitColumns()
        XTC.SelectedTabPageIndex = 1
    End Sub

    Private Sub tombol_submit_Click(sender As Object, e As EventArgs) Handles tombol_submit.Click
        Dim trans As NpgsqlTransaction = Nothing
        Try
            Call BukaKoneksi()
            Dim ada_dipilih As Boolean = False
            ' This first pass only checks that at least one row is ticked. A DBNull "cek" cell
            ' counts as unticked.
            For i As Integer = 0 To D2View.RowCount - 1
                Dim dipilih As Boolean = False
                If Not IsDBNull(D2View.GetRowCellValue(i, "cek")) Then
                    dipilih = Convert.ToBoolean(D2View.GetRowCellValue(i, "cek"))
                End If
                If dipilih Then
                    ada_dipilih = True
                    Exit For
                End If
            Next

            If ada_dipilih = False Then
                XtraMessageBox.Show("Please select at least one item (checklist).", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' The transaction begins only after that check, so the warning path writes
                ' nothing.
                trans = myConnection.BeginTransaction()
                For i As Integer = 0 To D2View.RowCount - 1
                    Dim dipilih As Boolean = False
                    If Not IsDBNull(D2View.GetRowCellValue(i, "cek")) Then
                        dipilih = Convert.ToBoolean(D2View.GetRowCellValue(i, "cek"))
                    End If
                    If dipilih Then
                        Dim kodeBarang = D2View.GetRowCellValue(i, "kode").ToString()
                        Dim qty1 As Decimal = 1
                        If Not IsDBNull(D2View.GetRowCellValue(i, "qty")) Then
                            ' A null quantity stays 1. The cell holds a number, which is converted as it is.
                            qty1 = Convert.ToDecimal(D2View.GetRowCellValue(i, "qty"))
                        End If

                        Dim insert As String = "
                        INSERT INTO wo1_material
                        (wo1, id, kode_barang, qty)
                        VALUES
                        (@wo1, @id, @kode_barang, @qty)"
                        Using CMD As New NpgsqlCommand(insert, myConnection, trans)
                            CMD.Parameters.AddWithValue("@wo1", TASK_ID)
                            ' The id joins the task and the item code, so TASK_ID "W1" with kode
                            ' "B7" gives "W1B7".
                            CMD.Parameters.AddWithValue("@id", TASK_ID + kodeBarang)
                            CMD.Parameters.AddWithValue("@kode_barang", kodeBarang)
                            CMD.Parameters.AddWithValue("@qty", qty1)
                            CMD.ExecuteNonQuery()
                        End Using
                    End If
                Next
                trans.Commit()
                ' Clearing trans after commit stops the Catch block from rolling back a committed
                ' transaction if a later step throws.
                trans = Nothing
                XtraMessageBox.Show("Save successful.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The dialog closes only after a successful save.
                Me.Close()
            End If
        Catch ex As Exception
            ' trans is Nothing before BeginTransaction and after commit, so rollback runs only for
            ' a transaction that is still open.
            If trans IsNot Nothing Then
                trans.Rollback()
            End If
            XtraMessageBox.Show("Unexpected error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The connection is closed on every path, including the warning path and a failed
            ' save.
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

End Class
