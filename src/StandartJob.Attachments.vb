' Manages the attachments of one standard job, stored in table standart_job_file and split by
' column jenis into documents ('File') and images ('Gambar'), plus a tree of the job and its
' tasks. loadFile and loadGambar read the current STANDART_JOB_CODE's rows into GC's gallery and
' the DGambarBefore tile view. The upload handlers insert a row and then call the matching loader
' to refresh. A gallery click stores the row id in selectedFileId, which the document view and
' delete buttons read; image tiles are deleted through their context button instead. aturD1 fills
' D1 with the job and its tasks, and focusing a task node loads that task's details into the
' editors and switches tabs.
Imports modulMaintenance.ModuleKoneksi
Imports Npgsql
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports DevExpress.XtraGantt
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the document gallery from scratch: it clears all groups and puts every 'File' row
    ''' of the current job into one new group. Each icon is picked from ImageCollection1 by file
    ''' extension. Each item carries the row id in Tag so later clicks can find the database row.
    ''' </summary>
    Private Sub loadFile()
        Dim sSql As String

        sSql = "select id, desc1, nama_user, tanggal, left(jam:: text,8) as jam
                from standart_job_file where standart_job = @standart_job and jenis = 'File'"
        ' BukaKoneksi is called before myConnection is used here; the adapter fills the table
        ' under the name "photo1", which the loop below reads back.
        BukaKoneksi()
        Dim cmd1 = New NpgsqlDataAdapter(sSql, myConnection)
        cmd1.SelectCommand.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
        Dim data = New DataSet()
        cmd1.Fill(data, "photo1")

        ' Clearing the groups first keeps repeated calls, such as after an upload or delete, from
        ' showing each file twice.
        GC.Gallery.Groups.Clear()
        GC.Gallery.ImageSize = New Size(128, 128)
        GC.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        GC.Gallery.ShowItemText = True

        Dim groupItems1 As GalleryItemGroup = New GalleryItemGroup
        GC.Gallery.Groups.Add(groupItems1)


        For Each row As DataRow In data.Tables("photo1").Rows
            Dim fileName As String = row("desc1").ToString()
            ' The extension is lower-cased so "Plan.PDF" matches ".pdf". A name without an
            ' extension gives an empty string and keeps the generic file.png icon, as does any
            ' extension not listed below.
            Dim extension As String = Path.GetExtension(fileName).ToLower()
            Dim img As System.Drawing.Image = ImageCollection1.Images("file.png")

            Select Case extension
                Case ".pdf"
                    img = ImageCollection1.Images("pdf.png")
                Case ".doc", ".docx"
                    img = ImageCollection1.Images("world.png")
                Case ".xls", ".xlsx"
                    img = ImageCollection1.Images("excel.png")
                Case ".ppt", ".pptx"
                    img = ImageCollection1.Images("ppt.png")
                Case ".txt"
                    img = ImageCollection1.Images("txt.png")
            End Select

            Dim cap As String = fileName
            ' The query already cuts jam to its first 8 characters, so a stored time such as
            ' 14:05:33.250 shows as 14:05:33 in the tooltip.
            Dim hoverText As String = "Created Date : " & Format(row("tanggal"), "dd MMM yyyy") & vbNewLine &
                              "Created Time : " & Strings.Left(CStr(row("jam")), 8) & vbNewLine &
                              "Created By : " & row("nama_user").ToString()

            Dim item As New GalleryItem(img, cap, hoverText)
            ' The id kept here becomes selectedFileId in Gallery_ItemClick and is the only link
            ' back to the row for viewing and deleting.
            item.Tag = row("id")
            groupItems1.Items.Add(item)
        Next


        ' Removing before adding keeps exactly one subscription however often the gallery is
        ' reloaded. Removing a handler that is not attached does nothing; without this step each
        ' reload would add another call per click.
        RemoveHandler GC.Gallery.ItemClick, AddressOf Gallery_ItemClick
        AddHandler GC.Gallery.ItemClick, AddressOf Gallery_ItemClick

    End Sub
    ''' <summary>
    ''' Records the clicked document for tombol_view_gc and tombol_hapus_gc; Tag is converted with
    ''' CStr, so the id is kept as text and passed on as a text parameter.
    ''' </summary>
    Private Sub Gallery_ItemClick(sender As Object, e As GalleryItemClickEventArgs)
        selectedFileId = CStr(e.Item.Tag)
        selectedFileName = e.Item.Caption
    End Sub

    Private Sub tombol_upload_dokumen_Click(sender As Object, e As EventArgs) Handles tombol_upload_dokumen.Click

        ' Uploads are refused while STANDART_JOB_CODE can still be edited; only when the box is
        ' disabled is its text used as the job key.
        If STANDART_JOB_CODE.Enabled Then
            XtraMessageBox.Show("Invalid Standart Job Code")
            Exit Sub
        End If

        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.Title = "Choose Document"
        openFileDialog1.Filter = "Choose Document|*.pdf;*.doc;*.docx;*.txt;*.xls;*.xlsx;*.ppt;*.pptx|PDF|*.pdf|Microsoft Word|*.doc;*.docx|Microsoft Excel|*.xls;*.xlsx|Microsoft PowerPoint|*.ppt;*.pptx|Text File|*.txt"
        openFileDialog1.Multiselect = False

        Dim SqlText As String =
                    "INSERT INTO standart_job_file (standart_job, desc1, jenis, file) 
                    VALUES (@standart_job, @desc1, @jenis, @file)"


        ' Cancelling the dialog skips everything, including the reload.
        If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filePath As String = openFileDialog1.FileName
            Dim fileName As String = Path.GetFileName(filePath)
            ' The whole file is read into memory and stored in column file. desc1 gets only the
            ' file name, which loadFile shows as the caption and the view handler later uses as
            ' the temp file name.
            Dim fileBytes As Byte() = File.ReadAllBytes(filePath)

            Dim constr As String = MyApp.[Shared].GlobalConfig.KoneksiString
            ' This insert opens its own connection from KoneksiString and disposes it with the
            ' Using block, separate from the shared myConnection used by the loaders.
            Using conn As New Npgsql.NpgsqlConnection(constr)
                conn.Open()
                Dim query As String = SqlText
                Using testCmd As New Npgsql.NpgsqlCommand(query, conn)
                    testCmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                    testCmd.Parameters.AddWithValue("@desc1", fileName)
                    testCmd.Parameters.AddWithValue("@jenis", "File")
                    testCmd.Parameters.AddWithValue("@file", fileBytes)
                    testCmd.ExecuteNonQuery()
                End Using
            End Using
            XtraMessageBox.Show("Success")
            ' Reloading makes the new row appear in the gallery; the current selection is left as
            ' it was.
            Call loadFile()
        End If
    End Sub

    Private Sub tombol_hapus_gc_Click(sender As Object, e As EventArgs) Handles tombol_hapus_gc.Click
        ' An empty selectedFileId means no document has been clicked since the form started or
        ' since the last delete.
        If selectedFileId = "" Then
            XtraMessageBox.Show("Chosee File")
        Else
            Dim nanya As String


            ' Validasi Access
            If MyApp.[Shared].GlobalConfig.nama_user <> "postgres" Then
                ' validasi menu
                BukaKoneksi()
                ' Unless the current user name is "postgres", deletion needs a row in s_ja for
                ' current_user and the form key frm whose hapus column is true; no row at all is
                ' treated the same as hapus false. CommandBehavior.CloseConnection makes disposing
                ' the reader close the connection, and the delete below calls BukaKoneksi again
                ' before reusing myConnection.
                CMD = New NpgsqlCommand("Select * from s_ja where kode1 = current_user And kode2 = @frm", myConnection)
                CMD.Parameters.AddWithValue("@frm", frm)
                Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read() Then
                    If dr.Item("hapus") = False Then
                        XtraMessageBox.Show("Access Locked")
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
                End Using
            End If

            ' From here on, any runtime error, such as a failed delete, jumps to hell and is shown
            ' as a message. Errors in the access check above are not caught here, because this
            ' handler is set only after it.
            On Error GoTo hell
            nanya = MsgBox("Erase Data ?", vbYesNo, "Pesan")
            If nanya = vbYes Then
                Dim sSqlHapus As String


                BukaKoneksi()
                sSqlHapus = "delete from standart_job_file where id = @id;"
                CMD = New NpgsqlCommand(sSqlHapus, myConnection)
                CMD.Parameters.AddWithValue("@id", selectedFileId)
                CMD.ExecuteNonQuery()
                MsgBox("Erase Data Successfully")
                Call loadFile()
                ' The selection is cleared after the reload, so the next delete or view click asks
                ' for a new choice instead of using the removed id.
                selectedFileId = ""
            End If
            Exit Sub
hell:
            MsgBox(Err.Description)
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected document out of the database into the user's temp folder under its
    ''' stored name, then opens it with the program associated with its extension.
    ''' </summary>
    Private Sub tombol_view_gc_Click(sender As Object, e As EventArgs) Handles tombol_view_gc.Click
        If selectedFileId = "" Then
            XtraMessageBox.Show("Chosee File")
        Else


            Dim idFile As String = selectedFileId
            Dim query As String = "SELECT desc1 as nama_file, file as data_file FROM standart_job_file WHERE id = @id"
            Dim constr As String = MyApp.[Shared].GlobalConfig.KoneksiString

            Using conn As New NpgsqlConnection(constr)
                conn.Open()
                Using cmd As New NpgsqlCommand(query, conn)
                    cmd.Parameters.AddWithValue("@id", idFile)

                    Using reader As NpgsqlDataReader = cmd.ExecuteReader()
                        ' If no row matches the id, nothing happens.
                        If reader.Read() Then
                            Dim fileName As String = reader.GetString(0)
                            Dim fileBytes As Byte() = CType(reader("data_file"), Byte())
                            ' A file of the same name already in the temp folder is overwritten.
                            ' If it cannot be written, for example because an earlier copy is
                            ' still open and locked, the IOException is shown and nothing is
                            ' opened.
                            Dim tempPath As String = Path.Combine(Path.GetTempPath(), fileName)
                            Try
                                File.WriteAllBytes(tempPath, fileBytes)
                            Catch ex As IOException
                                XtraMessageBox.Show(ex.Message)
                                Exit Sub
                            End Try
                            ' UseShellExecute makes Windows open the path with its associated
                            ' application rather than trying to run it as a program.
                            Process.Start(New ProcessStartInfo(tempPath) With {.UseShellExecute = True})
                        End If
                    End Using
                End Using
            End Using


        End If
    End Sub


    ''' <summary>
    ''' Binds every 'Gambar' row of the current job to DGambarBefore and rebuilds its tile view: one
    ''' tile per image, grouped under a caption line built in SQL.
    ''' </summary>
    Private Sub loadGambar()
        Dim sSql As String

        BukaKoneksi()
        ' tampil joins desc1, " / ", the date as dd Mon yyyy, " - " and the first 8 characters of
        ' the time; it is used only as the group caption.
        sSql = "select *,
                    concat(desc1, ' / ', to_char(tanggal, 'dd Mon yyyy'), ' - ', left(jam:: text,8)) as tampil
                from standart_job_file where standart_job = @standart_job and jenis = 'Gambar'"
        Dim cmd1 = New NpgsqlDataAdapter(sSql, myConnection)
        cmd1.SelectCommand.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
        Dim data = New DataSet
        cmd1.Fill(data, "photo1")
        DGambarBefore.DataSource = data.Tables("photo1")

        ' MainView is cast to a TileView directly, so this method needs the grid's main view to be
        ' a tile view.
        Dim tileView As DevExpress.XtraGrid.Views.Tile.TileView = DGambarBefore.MainView

        ' Konfigurasi kolom gambar
        Dim oldPictureEdit As DevExpress.XtraEditors.Repository.RepositoryItem = tileView.Columns("file").ColumnEdit
        ' A new picture editor is created on each call. The previous one is removed and disposed
        ' only after the column points at the new one, so the column never refers to a disposed
        ' editor and repeated loads do not pile up editors in RepositoryItems.
        Dim repoItem As New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        repoItem.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        repoItem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        DGambarBefore.RepositoryItems.Add(repoItem)
        tileView.Columns("file").ColumnEdit = repoItem
        If oldPictureEdit IsNot Nothing AndAlso DirectCast(DGambarBefore.RepositoryItems, System.Collections.IList).Contains(oldPictureEdit) Then
            DGambarBefore.RepositoryItems.Remove(oldPictureEdit)
            oldPictureEdit.Dispose()
        End If
        ' Grouping by tampil puts each image under a header showing its description, date and
        ' time.
        tileView.Columns("tampil").GroupIndex = 0


        ' Konfigurasi tampilan grup
        tileView.OptionsTiles.GroupTextPadding = New Padding(5)
        tileView.OptionsTiles.ShowGroupText = True
        tileView.Appearance.GroupText.Font = New Font("Tahoma", 10, FontStyle.Bold)
        tileView.Appearance.GroupText.Options.UseFont = True

        ' Konfigurasi tampilan tile
        tileView.OptionsTiles.Padding = New Padding(10)
        tileView.OptionsTiles.IndentBetweenItems = 20
        tileView.OptionsTiles.ItemPadding = New Padding(10)
        tileView.OptionsTiles.RowCount = 0
        ' Tile size follows the grid's size at the moment of loading: for example, a 1200 by 600
        ' grid gives 500 by 500 tiles.
        tileView.OptionsTiles.ItemSize = New System.Drawing.Size(DGambarBefore.Width - 700, DGambarBefore.Height - 100)

        ' Hapus konfigurasi template sebelumnya
        tileView.TileTemplate.Clear()

        ' Konfigurasi template tile baru
        Dim item As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement
        ' The template was cleared just above, so repeated loads keep one image element per tile;
        ' the element shows the file column scaled to fit inside the tile and centered.
        item.Column = tileView.Columns("file")
        item.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        item.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        tileView.TileTemplate.Add(item)

    End Sub
    ''' <summary>
    ''' Handles context buttons on image tiles. Only the button named tombol_hapus_before does
    ''' anything: it deletes that tile's row after an access check and a confirmation.
    ''' </summary>
    Private Sub TileView1_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles TileView1.ContextButtonClick
        Dim nanya As String
        Dim item As DevExpress.XtraGrid.Views.Tile.TileView = CType(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        ' The row id is read from the tile's row handle for every context button, before the
        ' button name is checked.
        Dim baris As Object = e.DataItem.RowHandle
        Dim id As String = item.GetRowCellValue(baris, "id").ToString
        If e.Item.Name = "tombol_hapus_before" Then
            ' Validasi Access
            If MyApp.[Shared].GlobalConfig.nama_user <> "postgres" Then
                ' validasi menu
                BukaKoneksi()
                ' Same rule as in tombol_hapus_gc: a missing s_ja row or hapus false blocks the
                ' delete, and the user named postgres skips the check.
                CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
                CMD.Parameters.AddWithValue("@frm", frm)
                Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read() Then
                    If dr.Item("hapus") = False Then
                        XtraMessageBox.Show("Access Locked")
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
                End Using
            End If


            ' Errors after this point, including a failed delete or reload, jump to salah and are
            ' shown as a message.
            On Error GoTo salah
            nanya = MsgBox("Erase Data ?", vbYesNo + vbExclamation, "Pesan")
            If nanya = vbYes Then
                Dim sSqlHapus As String

                BukaKoneksi()
                sSqlHapus = "delete from standart_job_file where id = @id;"
                CMD = New NpgsqlCommand(sSqlHapus, myConnection)
                CMD.Parameters.AddWithValue("@id", id)
                CMD.ExecuteNonQuery()
                MsgBox("Erase Data Successfully")
                ' Reloading rebuilds the tile view, so the deleted image disappears.
                Call loadGambar()
            End If
            Exit Sub
salah:
            MsgBox(Err.Description)

        End If
    End Sub

    ''' <summary>
    ''' Uploads one image for the current job. Unlike documents, desc1 stores the text typed in
    ''' KETERANGAN_IMAGE rather than the file name, and that text is required before the dialog
    ''' opens.
    ''' </summary>
    Private Sub tombol_upload_before_Click(sender As Object, e As EventArgs) Handles tombol_upload_before.Click
        If STANDART_JOB_CODE.Enabled Then
            XtraMessageBox.Show("Invalid Standart Job Code")
            Exit Sub
        End If
        If KETERANGAN_IMAGE.Text = "" Then
            XtraMessageBox.Show("Description Has Not Been Filled In Yet")
            Exit Sub
        End If

        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.Title = "Choose Image"
        openFileDialog1.Filter = "Choose Image|*.jpg;*.jpeg;*.png;*.gif;*.bmp"
        openFileDialog1.Multiselect = False

        Dim SqlText As String =
                    "INSERT INTO standart_job_file (standart_job, desc1, jenis, file) 
                    VALUES (@standart_job, @desc1, @jenis, @file)"


        If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filePath As String = openFileDialog1.FileName
            Dim fileBytes As Byte() = File.ReadAllBytes(filePath)

            Dim constr As String = MyApp.[Shared].GlobalConfig.KoneksiString
            Using conn As New Npgsql.NpgsqlConnection(constr)
                conn.Open()
                Dim query As String = SqlText
                Using testCmd As New Npgsql.NpgsqlCommand(query, conn)
                    testCmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
                    testCmd.Parameters.AddWithValue("@desc1", KETERANGAN_IMAGE.Text)
                    ' jenis 'Gambar' is what makes loadGambar, and not loadFile, pick up this row.
                    testCmd.Parameters.AddWithValue("@jenis", "Gambar")
                    testCmd.Parameters.AddWithValue("@file", fileBytes)
                    testCmd.ExecuteNonQuery()
                End Using
            End Using
            XtraMessageBox.Show("Success")
            ' The description is cleared only after the insert succeeds, so a cancelled dialog
            ' keeps the typed text.
            KETERANGAN_IMAGE.Text = ""
            Call loadGambar()
        End If
    End Sub

    ''' <summary>
    ''' Fills D1 with a two-level tree: the current job as root and its task rows from standart_job1
    ''' beneath it.
    ''' </summary>
    Private Sub aturD1()
        ' Clear existing data
        RemoveHandler D1.FocusedNodeChanged, AddressOf D1_FocusedNodeChanged
        ' The handler is detached first so that clearing the data source does not run
        ' D1_FocusedNodeChanged. It is attached again on both exits: once at the early return and
        ' once at the end.
        D1.DataSource = Nothing
        ' While STANDART_JOB_CODE is editable, the tree is left empty.
        If STANDART_JOB_CODE.Enabled Then
            AddHandler D1.FocusedNodeChanged, AddressOf D1_FocusedNodeChanged
            Exit Sub
        End If

        ' Konfigurasi grid tree list
        Dim dataTable As New DataTable()

        Using conn As New NpgsqlConnection(MyApp.[Shared].GlobalConfig.KoneksiString)
            conn.Open()
            ' The first SELECT gives the root row, with the job code as id and a null parent. The
            ' second gives each task with its own id and the job code as parent_id, which is how
            ' D1 hangs tasks under the root. ORDER BY applies to the combined result.
            Dim sSql As String = "
            SELECT 
                kode AS id, 
                NULL::varchar AS parent_id, 
                concat(kode, ' - ', keterangan) AS keterangan
            FROM standart_job
            WHERE kode = @kode

            UNION ALL

            SELECT 
                id, 
                standart_job AS parent_id, 
                concat(seq, ' - ', keterangan) AS keterangan
            FROM standart_job1
            WHERE standart_job = @kode 
            ORDER BY id ASC;"

            Using cmd As New NpgsqlDataAdapter(sSql, conn)
                cmd.SelectCommand.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                cmd.Fill(dataTable)
            End Using
        End Using

        D1.DataSource = dataTable

        ' The key and parent field names are set after the data source; ExpandAll then opens every
        ' node.
        D1.KeyFieldName = "id"
        D1.ParentFieldName = "parent_id"
        D1.ExpandAll()
        AddHandler D1.FocusedNodeChanged, AddressOf D1_FocusedNodeChanged
    End Sub

    ''' <summary>
    ''' Runs when the focus in D1 moves. The root node brings back the first tab of XTC, while a
    ''' task node loads that task with all its lookup descriptions and shows tab 1.
    ''' </summary>
    Private Sub D1_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles D1.FocusedNodeChanged
        ' Klik pada node TreeList
        Dim focusedNode = D1.FocusedNode


        ' With no focused node there is nothing to load.
        If focusedNode Is Nothing Then
            Return ' Jika klik di luar row data, hentikan proses
        End If


        Dim parent_id = focusedNode.GetValue("parent_id")

        ' Only the root row has no parent, so this branch catches it; the checks cover DBNull from
        ' the data table as well as Nothing and an empty string.
        If parent_id Is DBNull.Value OrElse parent_id Is Nothing OrElse parent_id.ToString = "" Then
            XTC.SelectedTabPageIndex = 0
            Exit Sub
        End If

        ' Ambil nilai ID dari node yang diklik
        ID_TASK = CStr(focusedNode.GetValue("id"))

        ' Every lookup is a LEFT JOIN, so a task with an empty lookup column still returns its
        ' row, with both that code and its description as NULL.
        Using conn As New NpgsqlConnection(MyApp.[Shared].GlobalConfig.KoneksiString)
            conn.Open()

            Dim sQuery As String = "SELECT 
                    sj1.id,
                    sj.kode AS standart_job_kode,
                    sj.keterangan AS standart_job_keterangan,
                    sj1.seq,
                    sj1.keterangan AS task_keterangan,
                    wg.kode AS work_group_kode,
                    wg.keterangan AS work_group_keterangan,
                    ec.kode AS assign_to_individual_kode,
                    ec.keterangan AS assign_to_individual_keterangan,
                    jdc.kode AS job_desc_code_kode,
                    jdc.keterangan AS job_desc_code_keterangan,
                    ci.kode AS completion_instruction_kode,
                    ci.keterangan AS completion_instruction_keterangan,
                    wac.kode AS work_activity_class_kode,
                    wac.keterangan AS work_activity_class_keterangan,
                    si.kode AS safety_instruction_kode,
                    si.keterangan AS safety_instruction_keterangan,
                    ctc.kode AS completion_text_code_kode,
                    ctc.keterangan AS completion_text_code_keterangan,

                    sj1.job_instruction,
                    sj1.estimated_duration_hour
                FROM standart_job1 sj1
	                LEFT JOIN standart_job sj ON sj1.standart_job = sj.kode
	                LEFT JOIN work_group wg ON sj1.work_group = wg.kode
	                LEFT JOIN eq_custodian ec ON sj1.assign_to_individual = ec.kode
	                LEFT JOIN job_desc_code jdc ON sj1.job_desc_code = jdc.kode
	                LEFT JOIN completion_instruction ci ON sj1.completion_instruction = ci.kode
	                LEFT JOIN work_activity_class wac ON sj1.work_activity_class = wac.kode
	                LEFT JOIN safety_instruction si ON sj1.safety_instruction = si.kode
	                LEFT JOIN completion_text_code ctc ON sj1.completion_text_code = ctc.kode
                WHERE sj1.id = @id"

            Using command As New NpgsqlCommand(sQuery, conn)
                command.Parameters.AddWithValue("@id", ID_TASK)
                Using dr As NpgsqlDataReader = command.ExecuteReader
                    If dr.Read Then
                        STANDART_JOB_CODE_SJ.Text = dr.Item("standart_job_kode").ToString
                        KETERANGAN_SJ.Text = dr.Item("standart_job_keterangan").ToString
                        STANDART_JOB_TASK.Text = dr.Item("seq").ToString
                        KETERANGAN_TASK.Text = dr.Item("task_keterangan").ToString

                        ' Each lookup editor gets the code as EditValue and the joined description
                        ' as NullText. DBNull is turned into Nothing in both, so an empty code
                        ' leaves the editor without a value instead of holding DBNull.
                        WORK_GROUP_TASK.EditValue = If(IsDBNull(dr.Item("work_group_kode")), Nothing, dr.Item("work_group_kode"))
                        WORK_GROUP_TASK.Properties.NullText = If(IsDBNull(dr.Item("work_group_keterangan")), Nothing, dr.Item("work_group_keterangan").ToString)

                        ASIGN_TO_INDIVIDUAL.EditValue = If(IsDBNull(dr.Item("assign_to_individual_kode")), Nothing, dr.Item("assign_to_individual_kode"))
                        ASIGN_TO_INDIVIDUAL.Properties.NullText = If(IsDBNull(dr.Item("assign_to_individual_keterangan")), Nothing, dr.Item("assign_to_individual_keterangan").ToString)

                        JOB_DESC_CODE.EditValue = If(IsDBNull(dr.Item("job_desc_code_kode")), Nothing, dr.Item("job_desc_code_kode"))
                        JOB_DESC_CODE.Properties.NullText = If(IsDBNull(dr.Item("job_desc_code_keterangan")), Nothing, dr.Item("job_desc_code_keterangan").ToString)

                        COMPLETION_INSTRUCTION.EditValue = If(IsDBNull(dr.Item("completion_instruction_kode")), Nothing, dr.Item("completion_instruction_kode"))
                        COMPLETION_INSTRUCTION.Properties.NullText = If(IsDBNull(dr.Item("completion_instruction_keterangan")), Nothing, dr.Item("completion_instruction_keterangan").ToString)

                        WORK_ACTIVITY_CLASSIFICATION.EditValue = If(IsDBNull(dr.Item("work_activity_class_kode")), Nothing, dr.Item("work_activity_class_kode"))
                        WORK_ACTIVITY_CLASSIFICATION.Properties.NullText = If(IsDBNull(dr.Item("work_activity_class_keterangan")), Nothing, dr.Item("work_activity_class_keterangan").ToString)

                        SAFETY_INSTRUCTION.EditValue = If(IsDBNull(dr.Item("safety_instruction_kode")), Nothing, dr.Item("safety_instruction_kode"))
                        SAFETY_INSTRUCTION.Properties.NullText = If(IsDBNull(dr.Item("safety_instruction_keterangan")), Nothing, dr.Item("safety_instruction_keterangan").ToString)

                        COMPLETION_TEXT_CODE.EditValue = If(IsDBNull(dr.Item("completion_text_code_kode")), Nothing, dr.Item("completion_text_code_kode"))
                        COMPLETION_TEXT_CODE.Properties.NullText = If(IsDBNull(dr.Item("completion_text_code_keterangan")), Nothing, dr.Item("completion_text_code_keterangan").ToString)

                        JOB_INSTRUCTION.Text = dr.Item("job_instruction").ToString
                        ESTIMATED_DURATION_HOUR.Text = dr.Item("estimated_duration_hour").ToString
                        ' The tab switches only when the task row is found; a missing row leaves
                        ' the editors and XTC as they were.
                        XTC.SelectedTabPageIndex = 1
                    End If
                End Using
            End Using
        End Using
        ' XTC2 goes back to its first tab after every task focus, whether or not a row was found;
        ' the root-node branch returns before reaching this.
        XTC2.SelectedTabPageIndex = 0
    End Sub

End Class
