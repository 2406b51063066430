' Manages the resource and equipment cost lines for one standard-job task on the StandartJob form.
' It also fills the lookup lists and runs a search that reloads the form. Lookup popups and
' deletes first read the s_ja row for the current database user and the form key frm, and skip
' that check only when GlobalConfig.nama_user is postgres. The view1 flag gates the lookups and
' the hapus flag gates the deletes. Saves insert a row keyed by ID_TASK and then reload the
' matching grid through aturDResource or aturDEquipment1. Handlers open the shared connection with
' BukaKoneksi and close it themselves, so the two loaders expect it open and leave it open.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports Npgsql
Imports MyApp.Shared

Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the resource-type list each time the dropdown is about to open. The data source is
    ''' cleared first, so a user with view1 false, or with no s_ja row at all, gets an empty list
    ''' and no message instead of stale entries.
    ''' </summary>
    Private Sub RESOURCE_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles RESOURCE_TYPE.QueryPopUp
        RESOURCE_TYPE.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()
            ' current_user is resolved by PostgreSQL, so the grant follows the login the
            ' connection uses, not the GlobalConfig.nama_user text compared above.
            Dim query As String = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(query, myConnection)
            ' A Nothing frm is sent as an empty string, so the parameter always carries a value.
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim BACA As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If BACA.Read = True Then
                If BACA.Item("view1") = False Then
                    BACA.Close()
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                BACA.Close()
                myConnection.Close()
                Exit Sub
            End If
            ' On the allowed path only the reader is closed and the connection stays open.
            ' BukaKoneksi runs again inside the Try before the fill.
            BACA.Close()
        End If

        Try
            BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, keterangan 
                from resource_type order by kode asc", myConnection)
            Dim data As New DataSet()
            adapter.Fill(data, "sales")

            RESOURCE_TYPE.Properties.DataSource = data.Tables("sales")
            RESOURCE_TYPE.Properties.DisplayMember = "keterangan"
            ' With kode as the value member, EditValue holds the code rather than the shown
            ' keterangan, and the save handler writes that code into
            ' standart_job1_resource.resource_type.
            RESOURCE_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Loads the resource lines of the current task into the DResource grid. It relies on the
    ''' caller to close the connection afterwards, because a DataAdapter leaves an already-open
    ''' connection open.
    ''' </summary>
    Private Sub aturDResource()
        BukaKoneksi()

        ' The LEFT JOINs keep lines whose class or type code has no lookup match; those show a
        ' blank name. total_cost is computed by the database, so hours 2.5 at rate 40 shows 100.
        Dim adapter As New NpgsqlDataAdapter("SELECT 
            standart_job1_resource.id,
            resource_class.keterangan AS resource_class,
            resource_type.keterangan AS resource_type,
            standart_job1_resource.hours,
            standart_job1_resource.rate,
            (standart_job1_resource.hours * standart_job1_resource.rate) AS total_cost
        FROM standart_job1_resource
            LEFT JOIN resource_class ON standart_job1_resource.resource_class = resource_class.kode
            LEFT JOIN resource_type ON standart_job1_resource.resource_type = resource_type.kode
        where standart_job1_resource.standart_job1 = @id_task", myConnection)
        ' When ID_TASK is Nothing an empty string is matched, and the grid is filled from whatever
        ' rows carry that key.
        adapter.SelectCommand.Parameters.AddWithValue("@id_task", If(ID_TASK, ""))

        Dim data As New DataSet()

        adapter.Fill(data, "photo1")


        DResource.DataSource = data.Tables("photo1")
        ' Column widths are refitted after every reload so new values are not cut off.
        DResourceView.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Inserts one resource line for the current task, refreshes the grid, clears the inputs and
    ''' confirms. Any exception is shown as a message, and the connection is closed in Finally.
    ''' </summary>
    Private Sub tombol_simpan_resource_Click(sender As Object, e As EventArgs) Handles tombol_simpan_resource.Click
        Try
            ' The connection is opened before validation, so the early Return statements below
            ' still pass through Finally, which closes it.
            BukaKoneksi()

            ' === VALIDASI awal sebelum eksekusi query ===
            If RESOURCE_CLASS.Text = "" Then
                XtraMessageBox.Show("Choose Resource Class")
                Return
            End If

            If RESOURCE_TYPE.Text = "" Then
                XtraMessageBox.Show("Choose Resource Type")
                Return
            End If

            Dim qInsert As String = "
                INSERT INTO standart_job1_resource
                (standart_job1, resource_class, resource_type, hours, rate)
                VALUES
                (@standart_job1, @resource_class, @resource_type, @hours, @rate)"

            Using cmdDetail As New Npgsql.NpgsqlCommand(qInsert, myConnection)
                cmdDetail.Parameters.AddWithValue("@standart_job1", ID_TASK)
                ' These are the kode values picked in the lookups. The checks above only test the
                ' displayed text for emptiness.
                cmdDetail.Parameters.AddWithValue("@resource_class", RESOURCE_CLASS.EditValue)
                cmdDetail.Parameters.AddWithValue("@resource_type", RESOURCE_TYPE.EditValue)


                ' An empty or blank field defaults to 1. Text that TryParse rejects sets the value
                ' to 0 instead, so "abc" hours with rate 50 stores a line costing 0.
                Dim hours_required As Decimal = 1
                If Not String.IsNullOrWhiteSpace(Me.HOURS_REQUIRED.Text) Then
                    ' The text is read in the current culture, so "1,250.50" becomes 1250.50
                    ' where comma groups thousands.
                    Decimal.TryParse(Me.HOURS_REQUIRED.Text, hours_required)
                End If
                cmdDetail.Parameters.AddWithValue("@hours", hours_required)

                Dim RATE_AMMOUNTs As Decimal = 1
                If Not String.IsNullOrWhiteSpace(RATE_AMMOUNT.Text) Then
                    Decimal.TryParse(RATE_AMMOUNT.Text, RATE_AMMOUNTs)
                End If
                cmdDetail.Parameters.AddWithValue("@rate", RATE_AMMOUNTs)


                cmdDetail.ExecuteNonQuery()
                ' The grid reload reuses the connection still open from this handler, before
                ' Finally closes it.
                aturDResource()


                RESOURCE_CLASS.EditValue = ""
                RESOURCE_TYPE.EditValue = ""

                ' The fields are reset to "0", not left blank. A second save that leaves them
                ' untouched therefore parses 0 rather than falling back to the default 1.
                Me.HOURS_REQUIRED.Text = "0"
                RATE_AMMOUNT.Text = "0"

            End Using

            XtraMessageBox.Show("Save successful.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            XtraMessageBox.Show("Unexpected error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused resource line after a hapus permission check and a Yes/No prompt, then
    ''' reloads the grid.
    ''' </summary>
    Private Sub tombol_hapus_resource_Click(sender As Object, e As EventArgs) Handles tombol_hapus_resource.Click

        If GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()

            CMD = New NpgsqlCommand("Select * from s_ja where kode1 = current_user And kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim BACA As NpgsqlDataReader
            BACA = CMD.ExecuteReader(CommandBehavior.Default)

            ' Unlike the lookup popups, a missing s_ja row or a false hapus flag is reported to
            ' the user as "Access Locked".
            If BACA.Read = True Then
                If BACA.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    BACA.Close()
                    myConnection.Close()
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                BACA.Close()
                myConnection.Close()
                Exit Sub
            End If
            BACA.Close()
        End If

        ' From here on, any runtime error jumps to kesalahan, which closes the connection and
        ' shows the error text. The permission check above is outside this handler.
        On Error GoTo kesalahan

        Dim hapus As String
        hapus = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If hapus = vbYes Then

            ' BukaKoneksi runs again here after the permission block already called it; the
            ' connection is still open on the permitted path.
            Call BukaKoneksi()
            Dim qhapus As String = "delete from standart_job1_resource where id = @id;"
            CMD = New NpgsqlCommand(qhapus, myConnection)
            ' The id comes from the hidden id column of the row focused in DResourceView. If no
            ' row is focused, the lookup raises an error and control goes to kesalahan.
            CMD.Parameters.AddWithValue("@id", DResourceView.GetFocusedDataRow().Item("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturDResource()
        End If
        ' Answering No also ends here, closing the connection the permission check opened.
        If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then myConnection.Close()
        Exit Sub

kesalahan:

        If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then myConnection.Close()
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Same permission gate and rebuild as the resource-type popup, but the list comes from
    ''' eq_type, and its kode becomes the EditValue saved as standart_job1_eq.eq_type.
    ''' </summary>
    Private Sub EQUIPMENT_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles EQUIPMENT_TYPE.QueryPopUp
        EQUIPMENT_TYPE.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()
            Dim query As String = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(query, myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim BACA As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If BACA.Read = True Then
                If BACA.Item("view1") = False Then
                    BACA.Close()
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                BACA.Close()
                myConnection.Close()
                Exit Sub
            End If
            BACA.Close()
        End If

        Try
            BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_type order by kode asc", myConnection)
            Dim data As New DataSet()
            adapter.Fill(data, "sales")

            EQUIPMENT_TYPE.Properties.DataSource = data.Tables("sales")
            EQUIPMENT_TYPE.Properties.DisplayMember = "keterangan"
            EQUIPMENT_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Unit list for equipment lines, gated the same way by view1.
    ''' </summary>
    Private Sub UOM_QueryPopUp(sender As Object, e As CancelEventArgs) Handles UOM.QueryPopUp
        UOM.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()
            Dim query As String = "select * from s_ja where kode1 = current_user and kode2 = @kode2"
            CMD = New NpgsqlCommand(query, myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim BACA As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)

            If BACA.Read = True Then
                If BACA.Item("view1") = False Then
                    BACA.Close()
                    myConnection.Close()
                    Exit Sub
                End If
            Else
                BACA.Close()
                myConnection.Close()
                Exit Sub
            End If
            BACA.Close()
        End If

        Try
            BukaKoneksi()
            Dim adapter As New NpgsqlDataAdapter("Select satuan from satuan", myConnection)
            Dim data As New DataSet()
            adapter.Fill(data, "sales")

            UOM.Properties.DataSource = data.Tables("sales")
            UOM.Properties.DisplayMember = "satuan"
            ' Display and value are both satuan, so the unit text itself is what gets stored in
            ' standart_job1_eq.satuan.
            UOM.Properties.ValueMember = "satuan"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Loads the equipment lines of the current task into the DEQ grid, expecting the caller to
    ''' have opened the connection and to close it.
    ''' </summary>
    Private Sub aturDEquipment1()
        BukaKoneksi()
        ' total_cost is qty times rate, so 3 units at 25 shows 75. Lines whose eq_type has no
        ' match keep a blank type name.
        Dim adapter As New NpgsqlDataAdapter("SELECT 
            standart_job1_eq.id,
            eq_type.keterangan eq_type,
            standart_job1_eq.satuan,
            standart_job1_eq.qty,
            standart_job1_eq.rate,
            (standart_job1_eq.qty * standart_job1_eq.rate) total_cost
        FROM standart_job1_eq
	        LEFT JOIN eq_type ON standart_job1_eq.eq_type = eq_type.kode
        where standart_job1_eq.standart_job1 = @id_task", myConnection)
        adapter.SelectCommand.Parameters.AddWithValue("@id_task", If(ID_TASK, ""))

        Dim data As New DataSet()
        adapter.Fill(data, "photo1")


        DEQ.DataSource = data.Tables("photo1")
        DEQView.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Inserts one equipment line for the current task, following the same steps and connection
    ''' handling as the resource save.
    ''' </summary>
    Private Sub tombol_simpan_equipment_Click(sender As Object, e As EventArgs) Handles tombol_simpan_equipment.Click
        Try
            BukaKoneksi()

            ' === Validasi awal sebelum eksekusi query ===
            If EQUIPMENT_TYPE.Text = "" Then
                XtraMessageBox.Show("Choose Equipment Type")
                Return
            End If

            If UOM.Text = "" Then
                XtraMessageBox.Show("Choose Unit Of Measure")
                Return
            End If

            Dim qInsert As String = "
                INSERT INTO standart_job1_eq
                (standart_job1, eq_type, satuan, qty, rate)
                VALUES
                (@standart_job1, @eq_type, @satuan, @qty, @rate)"

            Using cmdDetail As New Npgsql.NpgsqlCommand(qInsert, myConnection)
                cmdDetail.Parameters.AddWithValue("@standart_job1", ID_TASK)
                cmdDetail.Parameters.AddWithValue("@eq_type", EQUIPMENT_TYPE.EditValue)
                cmdDetail.Parameters.AddWithValue("@satuan", UOM.EditValue)

                ' Blank input defaults to 1, and unparseable input becomes 0. For example, qty "4"
                ' with a blank rate stores 4 at rate 1.
                Dim unit_qty As Decimal = 1
                If Not String.IsNullOrWhiteSpace(Me.UNIT_QTY.Text) Then
                    Decimal.TryParse(Me.UNIT_QTY.Text, unit_qty)
                End If
                cmdDetail.Parameters.AddWithValue("@qty", unit_qty)

                Dim rate_equipment As Decimal = 1
                If Not String.IsNullOrWhiteSpace(Me.RATE_EQUIPMENT.Text) Then
                    Decimal.TryParse(Me.RATE_EQUIPMENT.Text, rate_equipment)
                End If
                cmdDetail.Parameters.AddWithValue("@rate", rate_equipment)

                cmdDetail.ExecuteNonQuery()
                aturDEquipment1()

                ' Clearing both lookups and zeroing the numbers means the next entry must pick a
                ' type and unit again.
                EQUIPMENT_TYPE.EditValue = ""
                UOM.EditValue = ""

                Me.UNIT_QTY.Text = "0"
                Me.RATE_EQUIPMENT.Text = "0"

            End Using

            XtraMessageBox.Show("Save successful.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            XtraMessageBox.Show("Unexpected error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Deletes from standart_job_equipment by the id focused in DEquipmentView and refreshes with
    ''' aturDEquipment. The DEQ grid filled by aturDEquipment1 is not touched here.
    ''' </summary>
    Private Sub tombol_hapus_eq_sj1_Click(sender As Object, e As EventArgs) Handles tombol_hapus_eq_sj1.Click
        If GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()

            CMD = New NpgsqlCommand("Select * from s_ja where kode1 = current_user And kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim BACA As NpgsqlDataReader
            BACA = CMD.ExecuteReader(CommandBehavior.Default)

            If BACA.Read = True Then
                If BACA.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    BACA.Close()
                    myConnection.Close()
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                BACA.Close()
                myConnection.Close()
                Exit Sub
            End If
            BACA.Close()
        End If

        On Error GoTo kesalahan

        Dim hapus As String
        hapus = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If hapus = vbYes Then

            Call BukaKoneksi()
            ' This targets a different table from standart_job1_eq, which the equipment save
            ' writes to.
            Dim qhapus As String = "delete from standart_job_equipment where id = @id;"
            CMD = New NpgsqlCommand(qhapus, myConnection)
            CMD.Parameters.AddWithValue("@id", DEquipmentView.GetFocusedDataRow().Item("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturDEquipment()
        End If
        If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then myConnection.Close()
        Exit Sub

kesalahan:

        If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then myConnection.Close()
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Deletes the focused equipment line from standart_job1_eq, using the DEQ grid's id column,
    ''' then reloads that same grid through aturDEquipment1.
    ''' </summary>
    Private Sub tombol_hapus_eq_sj2_Click(sender As Object, e As EventArgs) Handles tombol_hapus_eq_sj2.Click

        If GlobalConfig.nama_user <> "postgres" Then

            BukaKoneksi()

            CMD = New NpgsqlCommand("Select * from s_ja where kode1 = current_user And kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", If(frm, ""))

            Dim BACA As NpgsqlDataReader
            BACA = CMD.ExecuteReader(CommandBehavior.Default)

            If BACA.Read = True Then
                ' A false hapus flag stops the delete before any prompt is shown.
                If BACA.Item("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    BACA.Close()
                    myConnection.Close()
                    Exit Sub
                Else
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                BACA.Close()
                myConnection.Close()
                Exit Sub
            End If
            BACA.Close()
        End If

        On Error GoTo kesalahan

        Dim hapus As String
        hapus = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If hapus = vbYes Then

            Call BukaKoneksi()
            Dim qhapus As String = "delete from standart_job1_eq where id = @id;"
            CMD = New NpgsqlCommand(qhapus, myConnection)
            ' The id column is selected by aturDEquipment1 even when it is not meant for display,
            ' and this lookup depends on it.
            CMD.Parameters.AddWithValue("@id", DEQView.GetFocusedDataRow().Item("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturDEquipment1()
        End If
        If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then myConnection.Close()
        Exit Sub

kesalahan:

        If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then myConnection.Close()
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Clears the selected code, lets the user pick a standard job in StandartJobView, then loads
    ''' it into this form only if that code exists in v_standart_job.
    ''' </summary>
    Private Sub tombol_new_search_Click(sender As Object, e As EventArgs) Handles tombol_new_search.Click
        StandartJobView.kode_standart_job = ""
        StandartJobView.ShowDialog()
        ' Koneksi ke database pertama
        Using myConnection As New NpgsqlConnection(GlobalConfig.KoneksiString)
            myConnection.Open()

            ' Query untuk memeriksa apakah kode sudah ada di database pertama
            Dim queryCheck As String = "SELECT * FROM v_standart_job WHERE kode = @kode"
            Using cmdCheck As New NpgsqlCommand(queryCheck, myConnection)
                cmdCheck.Parameters.AddWithValue("@kode", StandartJobView.kode_standart_job)

                Using readerCheck As NpgsqlDataReader = cmdCheck.ExecuteReader(CommandBehavior.Default)
                    ' When no row matches, the form keeps its current code, data and tab. On a
                    ' match, the code field is locked so the loaded job's key cannot be edited,
                    ' the job is reloaded, and the first tab is selected.
                    If readerCheck.Read() Then
                        STANDART_JOB_CODE.Text = StandartJobView.kode_standart_job
                        STANDART_JOB_CODE.Enabled = False
                        panggilSTDJob()
                        aturD1()
                        XTC.SelectedTabPageIndex = 0
                    End If
                End Using
            End Using
        End Using
    End Sub
End Class
