' Lets the user pick a material from a grid and save it as a row of standart_job1_material for the
' job in TASK_ID. On load, the connection string is read and a PostgreSQL connection is created.
' The grid is then bound to an instant-feedback source that queries Customers in the background.
' Clicking tombol_tambah copies the focused row into the text boxes. tombol_submit then opens the
' connection, inserts one row from those boxes and closes the connection again.
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports Npgsql
Imports System.Linq


Public Class SJCariMaterial

    'membuat koneksi ke database dan memanggil class GlobalConfig (pencocokan database server atau local)
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Public TASK_ID As String
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource

#Region "Fungsi-Fungsi"

    'bukaKoneksi
    Private Sub BukaKoneksi()
        ' An open connection is closed first, so every call ends with a freshly opened connection
        ' rather than reusing one left open.
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If

        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If

    End Sub

    'menutup koneksi saat button close ditekan
    Private Sub mb_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If

    End Sub

    Private Sub mb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        koneksi()
        aturD1()
    End Sub
    'pengecekan database, memanggil alamatserver berdasarkan class GlobalConfig
    Private Sub koneksi()
        ' koneksi must run before aturD1, because the queryable handler reads lokasi_data.
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    'DataGrid Layout
    Private Sub aturD1()
        ifs = New DevExpress.Data.Linq.LinqInstantFeedbackSource()
        ' Rows are identified by "kode" as they load asynchronously, so its values should be
        ' unique among Customers.
        ifs.KeyExpression = "kode"
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         ' Each time the source requests data, the handler builds
                                         ' a separate PgDb from the same connection string,
                                         ' independent of myConnection.
                                         Dim db As PgDb = New PgDb(lokasi_data)
                                         Dim customers As IQueryable(Of Customer) = db.Customers
                                         eargs.QueryableSource = customers
                                     End Sub
        D1.DataSource = ifs
    End Sub

#End Region
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        ' Column widths are fitted only after the background load finishes, since no rows exist
        ' when the grid is first bound.
        D1View.BestFitColumns()

    End Sub

    Private Sub tombol_submit_Click(sender As Object, e As EventArgs) Handles tombol_submit.Click
        Try
            ' Open connection
            BukaKoneksi()

            ' Validate required fields
            If String.IsNullOrWhiteSpace(KODE_BARANG.Text) Then
                XtraMessageBox.Show("Choose Material")
                Return
            End If

            ' Prepare INSERT command
            Dim insertQuery As String = "
                INSERT INTO standart_job1_material
                (standart_job1, id, kode_barang, qty)
                VALUES
                (@standart_job1, @id, @kode_barang, @qty)"

            ' Execute query
            Using insertCmd As New NpgsqlCommand(insertQuery, myConnection)
                insertCmd.Parameters.AddWithValue("@standart_job1", TASK_ID)
                ' The id is the task id directly followed by the material code. For example, task
                ' "T1" and code "M05" give "T1M05", so adding the same material to one task twice
                ' produces the same id.
                insertCmd.Parameters.AddWithValue("@id", (TASK_ID + KODE_BARANG.Text))
                insertCmd.Parameters.AddWithValue("@kode_barang", KODE_BARANG.Text)

                ' Handle QTY parsing - ensure it's a valid number
                Dim qtyValue As Decimal = 1D ' Default value
                ' A blank QTY keeps the default 1. Commas are stripped, so "1,250" becomes 1250.
                ' Unparseable text makes TryParse set qtyValue to 0.
                If Not String.IsNullOrWhiteSpace(QTY.Text) Then
                    Decimal.TryParse(QTY.Text.Replace(",", ""), qtyValue)
                End If
                insertCmd.Parameters.AddWithValue("@qty", qtyValue)

                ' Execute
                insertCmd.ExecuteNonQuery()
            End Using

            ' Confirm success
            XtraMessageBox.Show("Save successful.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Any failure while opening or inserting ends here. The Finally block still closes the
            ' connection, as it also does on the early Return for an empty KODE_BARANG.
            XtraMessageBox.Show($"Unexpected error: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Always close connection
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub


    Private Sub tombol_tambah_Click(sender As Object, e As EventArgs) Handles tombol_tambah.Click

        KODE_BARANG.Text = Convert.ToString(D1View.GetFocusedRowCellValue("kode"))
        NAMA_BARANG.Text = Convert.ToString(D1View.GetFocusedRowCellValue("mb"))
        ' A null part_number becomes an empty string. The two fields above rely on
        ' Convert.ToString, which also yields an empty string for Nothing or DBNull.
        PART_NUMBER.Text = If(D1View.GetFocusedRowCellValue("part_number") IsNot Nothing AndAlso D1View.GetFocusedRowCellValue("part_number") IsNot DBNull.Value, D1View.GetFocusedRowCellValue("part_number").ToString(), "")

    End Sub

End Class
