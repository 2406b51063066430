' Handlers on the work request form: one clears a request's close fields after a Yes/No prompt,
' one reads a chosen image file and inserts its bytes into work_request_file before refreshing the
' images, and one fills the district editor from the selected standard job row. The cancel handler
' uses the shared connection opened by BukaKoneksi, while the upload opens its own connection from
' GlobalConfig.KoneksiString.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Globalization 'library untuk setting culture

Imports Npgsql
Imports MyApp.[Shared]
Imports DevExpress.XtraBars.ToolbarForm

Partial Public Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub tombol_cancel_Click(sender As Object, e As EventArgs) Handles tombol_cancel.Click
        ' Any runtime error, including a database failure, jumps to kesalahan and is shown as a
        ' message box, so the form stays open.
        On Error GoTo kesalahan

        Dim yakin As String

        yakin = MsgBox("Cancel Close Work Request ?", MsgBoxStyle.YesNo, "Pesan")
        If yakin = vbNo Then
            Exit Sub
        Else
            BukaKoneksi()
            ' Nulling closed_by, closed_date and closed_time undoes the close, and only the row
            ' matching WORK_REQUEST_ID.Text is changed.
            Dim query As String = "update work_request set closed_by = null, closed_date = null, closed_time = null
            where work_request_id = @work_request_id;"
            CMD = New NpgsqlCommand(query, myConnection)
            CMD.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Cancel Close Data Successfully")
            ' The form closes only after ExecuteNonQuery returns without error.
            Me.Close()
        End If
        Exit Sub
kesalahan:
        MsgBox(Err.Description)
    End Sub

    Private Sub tombol_upload_before_Click(sender As Object, e As EventArgs) Handles tombol_upload_before.Click
        ' The description is required before the file dialog opens because it is stored in desc1.
        If KETERANGAN_IMAGE.Text = "" Then
            XtraMessageBox.Show("Description Has Not Been Filled In Yet")
            Return
        End If

        Dim openFd As New OpenFileDialog()
        With openFd
            .Title = "Choose Image"
            .Filter = "Choose Image|*.jpg;*.jpeg;*.png;*.gif;*.bmp"
            .Multiselect = False
        End With

        Dim query As String = ""

        ' When tombol_simpan_rev is enabled the row is inserted without work_request_id; otherwise
        ' it is linked to the current request through @equipment_number.
        If tombol_simpan_rev.Enabled = True Then
            query = "INSERT INTO work_request_file (desc1, jenis, file) 
                    VALUES (@desc1, @jenis, @file)"

        Else
            query = "INSERT INTO work_request_file (work_request_id, desc1, jenis, file) 
                    VALUES (@equipment_number, @desc1, @jenis, @file)"
        End If

        If openFd.ShowDialog = DialogResult.OK Then
            Dim path As String = openFd.FileName
            ' The whole file is read into memory and stored in the file column.
            Dim bytes() As Byte = IO.File.ReadAllBytes(path)

            Dim kon As String = GlobalConfig.KoneksiString
            Using SqlConnection As New NpgsqlConnection(kon)
                SqlConnection.Open()

                Dim data As String = query
                Using sqlCommand As New NpgsqlCommand(data, SqlConnection)
                    sqlCommand.Parameters.AddWithValue("@equipment_number", WORK_REQUEST_ID.Text)
                    sqlCommand.Parameters.AddWithValue("@desc1", KETERANGAN_IMAGE.Text)
                    ' Every upload from this button is stored with jenis set to "Gambar".
                    sqlCommand.Parameters.AddWithValue("@jenis", "Gambar")
                    sqlCommand.Parameters.AddWithValue("@file", bytes)

                    sqlCommand.ExecuteNonQuery()
                End Using
            End Using

            Dim message As String = "Success"
            XtraMessageBox.Show(message)
            ' Clearing the description means the next upload needs a new one, and loadGambar then
            ' reloads the images.
            KETERANGAN_IMAGE.Text = ""
            loadGambar()
        End If
    End Sub

    Private Sub STANDART_JOB_EditValueChanged(sender As Object, e As EventArgs) Handles STANDART_JOB.EditValueChanged
        ' While mulai is "1", value changes do not touch the district editor.
        If mulai = "1" Then
            Exit Sub
        End If
        ' The district is blanked first, so an empty selection or a null kode_district leaves it
        ' empty instead of keeping the previous job's district.
        STANDART_JOB_DISTRICT.EditValue = ""
        STANDART_JOB_DISTRICT.Properties.NullText = ""
        Dim row As DataRowView = TryCast(STANDART_JOB.GetSelectedDataRow(), DataRowView)
        If row IsNot Nothing Then
            If Not IsDBNull(row("kode_district")) Then
                STANDART_JOB_DISTRICT.EditValue = row("kode_district").ToString()
                STANDART_JOB_DISTRICT.Properties.NullText = row("district").ToString()
            End If
        End If
    End Sub
End Class
