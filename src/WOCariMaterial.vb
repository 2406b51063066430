' Lets the user pick a material from a grid and save it against a task. On load it builds a
' connection from the shared configuration string. It also binds grid D1 to an instant-feedback
' source that creates a new PgDb context for each query and disposes it when the query is
' dismissed. The add button copies the focused row's kode, mb and part_number into the edit
' fields. Submit then inserts those fields, with the public TASK_ID, into wo1_material.
Imports Npgsql
Imports DevExpress.Data.Linq
Imports DevExpress.Utils
Public Class WOCariMaterial
    Dim myConnection As Npgsql.NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Public TASK_ID As String
    Dim ifs As LinqInstantFeedbackSource
    Private Sub BukaKoneksi()
        ' Closing and reopening makes each call start from a freshly opened connection. It needs
        ' myConnection to have been created by koneksi first.
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If ifs IsNot Nothing Then ifs.Dispose()
    End Sub

    Private Sub mb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        koneksi()
        aturD1()
    End Sub

    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New Npgsql.NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub aturD1()
        ifs = New LinqInstantFeedbackSource() With {
            .KeyExpression = "kode"
        }
        ' Storing each query's PgDb in Tag lets DismissQueryable dispose that same instance.
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         Dim dc = New PgDb(lokasi_data)
                                         eargs.QueryableSource = dc.Customers
                                         eargs.Tag = dc
                                     End Sub
        AddHandler ifs.DismissQueryable, Sub(s, eargs)
                                             Dim d = TryCast(eargs.Tag, IDisposable)
                                             If d IsNot Nothing Then d.Dispose()
                                         End Sub
        D1.DataSource = ifs
    End Sub

    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        ' Columns are sized only after asynchronous loading finishes, when there are rows to
        ' measure.
        D1View.BestFitColumns()
    End Sub

    Private Sub tombol_submit_Click(sender As Object, e As EventArgs) Handles tombol_submit.Click
        Try
            ' ===== VALIDASI =====
            BukaKoneksi()
            ' The connection is already open here, so this early Return relies on Finally to close
            ' it.
            If String.IsNullOrWhiteSpace(KODE_BARANG.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Choose Material")
                Return
            End If

            ' ===== QUERY =====
            Dim sqlString As String = "
                INSERT INTO wo1_material
                (wo1, id, kode_barang, qty)
                VALUES
                (@wo1, @id, @kode_barang, @qty)"

            Using insertCommand As New NpgsqlCommand(sqlString, myConnection)

                ' ===== PARAMETER =====
                insertCommand.Parameters.AddWithValue("@wo1", TASK_ID)
                ' The id joins TASK_ID and the material code, so "T1" and "M5" give "T1M5". Adding
                ' the same material twice to one task yields the same id again.
                insertCommand.Parameters.AddWithValue("@id", TASK_ID + KODE_BARANG.Text)
                insertCommand.Parameters.AddWithValue("@kode_barang", KODE_BARANG.Text)
                ' A blank box saves 1. Commas are stripped, so "1,250" becomes 1250. Text that
                ' fails to parse makes TryParse set qtyValue to 0, so 0 is saved.
                Dim qtyValue As Decimal = 1
                If Not String.IsNullOrWhiteSpace(QTY.Text) Then
                    Decimal.TryParse(QTY.Text.Replace(",", ""), qtyValue)
                End If
                insertCommand.Parameters.AddWithValue("@qty", qtyValue)

                ' ===== EKSEKUSI =====
                insertCommand.ExecuteNonQuery()
            End Using

            ' ===== SUCCESS =====
            DevExpress.XtraEditors.XtraMessageBox.Show(
            "Save successful.",
            "Info",
            MessageBoxButtons.OK,
            MessageBoxIcon.Information
        )

        Catch ex As Exception
            ' ===== ERROR =====
            DevExpress.XtraEditors.XtraMessageBox.Show(
            "Unexpected error: " & ex.Message,
            "Error",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error
        )

        Finally
            ' Runs after success, after an error and after the validation Return alike.
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    Private Sub tombol_tambah_Click(sender As Object, e As EventArgs) Handles tombol_tambah.Click
        ' Convert.ToString turns Nothing or DBNull into an empty string instead of throwing.
        KODE_BARANG.Text = Convert.ToString(D1View.GetFocusedRowCellValue("kode"))
        NAMA_BARANG.Text = Convert.ToString(D1View.GetFocusedRowCellValue("mb"))
        ' A null or DBNull part_number becomes empty text rather than failing in ToString.
        PART_NUMBER.Text = If(D1View.GetFocusedRowCellValue("part_number") IsNot Nothing AndAlso D1View.GetFocusedRowCellValue("part_number") IsNot DBNull.Value,
    D1View.GetFocusedRowCellValue("part_number").ToString(), "")
    End Sub

End Class
