' Shows records through a DevExpress instant-feedback LINQ source, loads the items linked to the
' focused record's apl_level from PostgreSQL into a second grid, and saves each ticked item as a
' material row for TASK_ID. Load builds the connection from GlobalConfig and wires the first grid.
' The add button fills the second grid and switches tabs. Submit checks for ticks, inserts inside
' one transaction, then closes the form. One NpgsqlConnection field is shared: BukaKoneksi reopens
' it before each database step, and it is closed when submit ends and when the form closes.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports NpgsqlTypes
Imports System.Runtime.CompilerServices
Imports System.Data
Imports DevExpress.Data.Linq
Imports MyApp.Shared

Public Class SJCariAPL
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String

    Public TASK_ID As String

    Private ifs As LinqInstantFeedbackSource

    ''' <summary>
    ''' Closing an open connection before opening it gives each caller a freshly opened connection,
    ''' whatever state an earlier handler left it in.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub
    ''' <summary>
    ''' koneksi must run before aturD1, because the query handler reads lokasi_data when the grid
    ''' asks for data.
    ''' </summary>
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles Me.Load
        koneksi()
        aturD1()
        XTC.SelectedTabPageIndex = 0
    End Sub
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub aturD1()
        ifs = New LinqInstantFeedbackSource
        ' "kode" is the unique key the instant-feedback source uses to track rows. The query
        ' itself is supplied later, through GetQueryable.
        ifs.KeyExpression = "kode"

        AddHandler ifs.GetQueryable, AddressOf bg
        D1.DataSource = ifs
    End Sub

    ''' <summary>
    ''' Raised whenever the source needs data. A new context is built on each call from the stored
    ''' connection string, and the filtered query is handed back without being run here.
    ''' </summary>
    Private Sub bg(s As Object, eargs As DevExpress.Data.Linq.GetQueryableEventArgs)
        Dim ctx As New PgDbAPL(lokasi_data)
        Dim query_dong = From a In ctx.APLs
            Where a.kode_barang <> Nothing
            Select a
        eargs.QueryableSource = query_dong
    End Sub
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        ' Columns are refit after each asynchronous load, because the rows arrive after the grid
        ' is first drawn.
        D1View.BestFitColumns()
    End Sub

    Private Sub tombol_tambah_Click(sender As Object, e As EventArgs) Handles tombol_tambah.Click
        ' Nothing happens when no row is focused or its apl_level is null. Each loaded item starts
        ' with cek set to false so the user can tick it, and qty comes from qty_installted.
        If D1View.GetFocusedRowCellValue("apl_level") Is Nothing Then Exit Sub
        BukaKoneksi()
        Dim dataAdapter1 As New NpgsqlDataAdapter("select v_master_barang.*, false:: boolean as cek, apl_level1.qty_installted as qty
            from apl_level1
                join v_master_barang ON apl_level1.kode_barang = v_master_barang.kode
        where apl_level1.apl_level = @apl_level", myConnection)
        dataAdapter1.SelectCommand.Parameters.Add("@apl_level", NpgsqlDbType.Unknown).Value = D1View.GetFocusedRowCellValue("apl_level").ToString

        Dim dataSet As New DataSet()
        dataAdapter1.Fill(dataSet, "photo1")
        D2.DataSource = dataSet.Tables("photo1")
        D2View.BestFitColumns()
        XTC.SelectedTabPageIndex = 1
    End Sub

    Private Sub tombol_submit_Click(sender As Object, e As EventArgs) Handles tombol_submit.Click
        Try
            BukaKoneksi()


            ' 1. Validasi ada baris terpilih (cek = true)
            Dim adaTerpilih As Boolean = False

            ' This first pass only looks for any ticked row and stops at the first one; a null cek
            ' counts as unticked. It runs before the transaction starts, so the warning path
            ' writes nothing.
            For i As Integer = 0 To D2View.RowCount - 1
                Dim isChecked As Boolean = False
                If Not IsDBNull(D2View.GetRowCellValue(i, "cek")) Then
                    isChecked = Convert.ToBoolean(D2View.GetRowCellValue(i, "cek"))
                End If

                If isChecked Then
                    adaTerpilih = True
                    Exit For ' cukup sekali ketemu, langsung keluar loop
                End If
            Next

            If Not adaTerpilih Then
                XtraMessageBox.Show("Please select at least one item (checklist).",
                            "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' 2. Proses insert untuk semua baris yang cek-nya true
            Dim tx As NpgsqlTransaction = myConnection.BeginTransaction()
            ' Every insert shares tx, and Commit comes only after the loop. An exception in any
            ' insert jumps to Catch before Commit is reached.
            For i As Integer = 0 To D2View.RowCount - 1

                Dim isChecked As Boolean = False
                If Not IsDBNull(D2View.GetRowCellValue(i, "cek")) Then
                    isChecked = Convert.ToBoolean(D2View.GetRowCellValue(i, "cek"))
                End If

                ' Kalau checklist true, lakukan insert
                If isChecked Then

                    Dim kode_barang_m As String = D2View.GetRowCellValue(i, "kode").ToString()

                    Dim qty_m As Decimal = 1D
                    If Not IsDBNull(D2View.GetRowCellValue(i, "qty")) Then
                        ' The cell value is converted directly. A null qty keeps the default of 1,
                        ' and a value that cannot be converted raises an error.
                        qty_m = Convert.ToDecimal(D2View.GetRowCellValue(i, "qty"))
                    End If


                    Dim QueryX As String =
                    "
                        INSERT INTO standart_job1_material
                        (standart_job1, id, kode_barang, qty)
                        VALUES
                        (@standart_job1, @id, @kode_barang, @qty)"
                    Using CMD As New NpgsqlCommand(QueryX, myConnection, tx)
                        CMD.Parameters.AddWithValue("@standart_job1", TASK_ID)
                        ' The id is TASK_ID joined to the item code, so task "T01" and item "B7"
                        ' give "T01B7".
                        CMD.Parameters.AddWithValue("@id", TASK_ID + kode_barang_m)
                        CMD.Parameters.AddWithValue("@kode_barang", kode_barang_m)
                        CMD.Parameters.AddWithValue("@qty", qty_m)
                        CMD.ExecuteNonQuery()
                    End Using
                End If
            Next

            tx.Commit()

            ' 3. Kasih notif sukses
            XtraMessageBox.Show("Save successful.", "Info",
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after a successful commit. On an error the message is shown and
            ' the form stays open with the ticks kept.
            Me.Close()
        Catch ex As Exception
            XtraMessageBox.Show("Unexpected error: " & ex.Message, "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Apapun yang terjadi (sukses / error / warning), koneksi ditutup
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                ' This runs on every path, including the early Exit Sub when nothing is ticked.
                myConnection.Close()
            End If
        End Try
    End Sub


End Class
