' Loads the attachments of the work order numbered in WORK_ORDER_NO and fills the form's code
' lookups from the database. tampil11 turns the wo_file rows with jenis 'File' into a gallery of
' type icons; clicking an item copies its id and caption into selectedFileId and selectedFileName
' for other code in the class. tampil12 binds the 'Gambar' rows to the DGambarBefore tile view,
' with one picture tile per row under a text group header. Each QueryPopUp handler re-reads one
' kode/keterangan table whenever its editor is about to drop down, using the shared myConnection
' and closing it afterwards.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Tile
Imports Npgsql

Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebuilds the file gallery from scratch, so calling it again after an upload or delete shows
    ''' the current rows rather than adding to the old ones.
    ''' </summary>
    Private Sub tampil11()
        ' jam is cast to text and cut to 8 characters so that a time such as 14:05:33.123456
        ' arrives as 14:05:33, with fractional seconds dropped.
        Dim Str As String = "select id, desc1, nama_user, tanggal, left(jam:: text,8) as jam
                from wo_file where wo = @wo and jenis = 'File'"
        Call BukaKoneksi()

        Dim da As New NpgsqlDataAdapter(Str, myConnection)
        ' The work order number is passed as a parameter, so the typed text is never spliced into
        ' the SQL; an empty box simply matches rows whose wo is empty.
        da.SelectCommand.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
        Dim ds As New DataSet
        da.Fill(ds, "photo1")

        ' Initialize the gallery
        GC.Gallery.Groups.Clear()
        ' Every item gets a 128x128 slot, and Squeeze fits the icon into it, so icons of different
        ' source sizes line up.
        GC.Gallery.ImageSize = New Size(128, 128)
        GC.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        GC.Gallery.ShowItemText = True

        ' Create a new gallery group
        Dim groupGalleryLoad As New GalleryItemGroup()
        ' All items go into this one group, which is added before it is filled; clearing the
        ' groups above means no earlier group survives.
        GC.Gallery.Groups.Add(groupGalleryLoad)

        ' Populate the gallery with data from the database
        For Each row As DataRow In ds.Tables("photo1").Rows
            Dim nameFile As String = row("desc1").ToString()

            ' GetExtension keeps the leading dot and ToLower makes the match case-insensitive, so
            ' "Report.DOCX" gives ".docx"; a name without a dot gives an empty extension and keeps
            ' the default icon.
            Dim fileExtension As String = Path.GetExtension(nameFile).ToLower()
            ' The generic icon is the fallback for any extension not listed in the Select Case
            ' below.
            Dim docImg As Image = ImageCollection1.Images("file.png")

            Select Case fileExtension
                Case ".pdf"
                    docImg = ImageCollection1.Images("pdf.png")
                Case ".doc", ".docx"
                    ' Both the old and new Word extensions share one icon; the same holds for the
                    ' Excel and PowerPoint pairs below.
                    docImg = ImageCollection1.Images("world.png")
                Case ".xls", ".xlsx"
                    docImg = ImageCollection1.Images("excel.png")
                Case ".ppt", ".pptx"
                    docImg = ImageCollection1.Images("ppt.png")
                Case ".txt"
                    docImg = ImageCollection1.Images("txt.png")
            End Select


            Dim titleContent As String = nameFile
            ' Builds a three-line description (date, time, user) that the gallery shows with the
            ' item, because ShowItemText is on. The date is formatted as two-digit day,
            ' abbreviated month and four-digit year.
            Dim descContent As String = "Created Date : " & Format(row("tanggal"), "dd MMM yyyy") & vbCrLf & "Created Time : " & Strings.Left(CStr(row("jam")), 8) & vbCrLf & "Created By : " & row("nama_user").ToString()
            ' Create an item for each record
            Dim item As New GalleryItem(docImg, titleContent, descContent)
            ' The database id is kept in Tag, so the click handler can identify the record without
            ' relying on the file name, which need not be unique.
            item.Tag = row("id")
            groupGalleryLoad.Items.Add(item)
        Next

        ' Removing first keeps exactly one subscription however often tampil11 runs; RemoveHandler
        ' does nothing when no handler is attached, so the first call is also fine.
        RemoveHandler GC.Gallery.ItemClick, AddressOf Gallery_ItemClick
        AddHandler GC.Gallery.ItemClick, AddressOf Gallery_ItemClick
    End Sub

    ''' <summary>
    ''' Binds the picture rows to the tile view and rebuilds its picture editor, grouping and tile
    ''' template each time it is called.
    ''' </summary>
    Private Sub tampil12()
        Call BukaKoneksi()

        ' tampil builds a single label from the description, the date as dd Mon yyyy and the time
        ' cut to hh:mm:ss; rows are grouped by this label below.
        Dim Str As String = "select *,
                    concat(desc1, ' / ', to_char(tanggal, 'dd Mon yyyy'), ' - ', left(jam:: text,8)) as tampil
                from wo_file where wo = @wo and jenis = 'Gambar'"
        Dim da As New NpgsqlDataAdapter(Str, myConnection)
        da.SelectCommand.Parameters.AddWithValue("@wo", WORK_ORDER_NO.Text)
        Dim ds As New DataSet
        da.Fill(ds, "photo1")

        ' The column named file must exist in the selected rows, because the view's column lookups
        ' and the image element below refer to it by name.
        DGambarBefore.DataSource = ds.Tables("photo1")

        Dim view As TileView
        view = DGambarBefore.MainView

        ' The current editor is saved first so it can be released after the new one is in place.
        Dim oldPictureEdit As RepositoryItem = view.Columns("file").ColumnEdit
        Dim picEdit As New RepositoryItemPictureEdit()
        picEdit.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        picEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder


        ' The new editor is registered with the grid before it is assigned, and the old one is
        ' removed only if this grid holds it. Repeated calls therefore leave one picture editor in
        ' the collection instead of piling them up.
        DGambarBefore.RepositoryItems.Add(picEdit)
        view.Columns("file").ColumnEdit = picEdit
        If oldPictureEdit IsNot Nothing AndAlso DirectCast(DGambarBefore.RepositoryItems, System.Collections.IList).Contains(oldPictureEdit) Then
            DGambarBefore.RepositoryItems.Remove(oldPictureEdit)
            oldPictureEdit.Dispose()
        End If
        ' Grouping by tampil turns each distinct label into a group header above its picture, so
        ' the text appears in the header rather than on the tile.
        view.Columns("tampil").GroupIndex = 0

        view.OptionsTiles.GroupTextPadding = New Padding(5)
        view.OptionsTiles.ShowGroupText = True
        view.Appearance.GroupText.Font = New Font("Tahoma", 10, FontStyle.Bold)
        view.Appearance.GroupText.Options.UseFont = True

        view.OptionsTiles.Padding = New Padding(10)
        view.OptionsTiles.IndentBetweenItems = 20
        view.OptionsTiles.ItemPadding = New Padding(10)
        view.OptionsTiles.RowCount = 0
        ' Tile size follows the grid's current size; for example, a 1500x800 grid gives 800x700
        ' tiles. It is only read when this method runs, so resizing the grid later does not change
        ' it.
        view.OptionsTiles.ItemSize = New Size(DGambarBefore.Width - 700, DGambarBefore.Height - 100)
        ' Clearing the template first means only the single image element added below is drawn,
        ' even if the view was set up earlier.
        view.TileTemplate.Clear()

        Dim imageElement1 As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        imageElement1.Column = view.Columns("file")
        ' ZoomInside scales the picture to fit inside the tile, keeps its proportions and centres
        ' it.
        imageElement1.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        imageElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        view.TileTemplate.Add(imageElement1)
    End Sub

    ''' <summary>
    ''' Only records which item was clicked; CStr turns the id from Tag into text, and Caption holds
    ''' the file name taken from desc1.
    ''' </summary>
    Private Sub Gallery_ItemClick(sender As Object, e As GalleryItemClickEventArgs)
        selectedFileId = CStr(e.Item.Tag)
        selectedFileName = e.Item.Caption
    End Sub

    ''' <summary>
    ''' Runs each time the popup is about to open, so the list shows the current table contents.
    ''' e.Cancel is never set, so the popup opens even after an error.
    ''' </summary>
    Private Sub STANDART_JOB_QueryPopUp(sender As Object, e As CancelEventArgs) Handles STANDART_JOB.QueryPopUp
        Try

            Call BukaKoneksi()

            ' Passing the connection to the adapter lets Fill use it whether or not it is already
            ' open.
            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from standart_job order by kode asc", myConnection)

            Dim myDS = New DataSet
            ' "sales" is only the DataSet's key for the table; it has no tie to the table queried.
            myCommand.Fill(myDS, "sales")

            ' The list shows keterangan, while the editor's value is kode, so saved data holds the
            ' code.
            STANDART_JOB.Properties.DataSource = myDS.Tables("sales")
            STANDART_JOB.Properties.DisplayMember = "keterangan"
            STANDART_JOB.Properties.ValueMember = "kode"

        Catch ex As Exception
            ' A failed query is reported and swallowed; the editor keeps whatever data source it
            ' had before.
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Closing only when open avoids acting on a connection that is already closed or
            ' failed to open.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as above, reading request_type for the work order type lookup.
    ''' </summary>
    Private Sub WORK_ORDER_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles WORK_ORDER_TYPE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from request_type order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            WORK_ORDER_TYPE.Properties.DataSource = myDS.Tables("sales")
            WORK_ORDER_TYPE.Properties.DisplayMember = "keterangan"
            WORK_ORDER_TYPE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the maintenance type lookup from maintenance_type, with the same kode value and
    ''' keterangan text.
    ''' </summary>
    Private Sub MAINTENANCE_TYPE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles MAINTENANCE_TYPE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from maintenance_type order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            MAINTENANCE_TYPE.Properties.DataSource = myDS.Tables("sales")
            MAINTENANCE_TYPE.Properties.DisplayMember = "keterangan"
            MAINTENANCE_TYPE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads work_group rows; like the other lookups, it queries again on every drop-down.
    ''' </summary>
    Private Sub WORK_GROUP_QueryPopUp(sender As Object, e As CancelEventArgs) Handles WORK_GROUP.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from work_group order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            WORK_GROUP.Properties.DataSource = myDS.Tables("sales")
            WORK_GROUP.Properties.DisplayMember = "keterangan"
            WORK_GROUP.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Component codes come from egi_component and are ordered by kode, so the list follows code
    ''' order rather than description order.
    ''' </summary>
    Private Sub COMPONENT_CODE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles COMPONENT_CODE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from egi_component order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            COMPONENT_CODE.Properties.DataSource = myDS.Tables("sales")
            COMPONENT_CODE.Properties.DisplayMember = "keterangan"
            COMPONENT_CODE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Modifier codes come from egi_modifier, the table that pairs with the component list above.
    ''' </summary>
    Private Sub MODIFIER_CODE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles MODIFIER_CODE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from egi_modifier order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            MODIFIER_CODE.Properties.DataSource = myDS.Tables("sales")
            MODIFIER_CODE.Properties.DisplayMember = "keterangan"
            MODIFIER_CODE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the planner priority lookup from the priority table, ordered by kode.
    ''' </summary>
    Private Sub PLANNER_PRIORITY_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PLANNER_PRIORITY.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from priority order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            PLANNER_PRIORITY.Properties.DataSource = myDS.Tables("sales")
            PLANNER_PRIORITY.Properties.DisplayMember = "keterangan"
            PLANNER_PRIORITY.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads completion_code; COMPLETION_CODE_TASK below reads the same table, so both editors
    ''' offer the same values.
    ''' </summary>
    Private Sub COMPLETION_CODE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles COMPLETION_CODE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from completion_code order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            COMPLETION_CODE.Properties.DataSource = myDS.Tables("sales")
            COMPLETION_CODE.Properties.DisplayMember = "keterangan"
            COMPLETION_CODE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same source table as COMPLETION_CODE, but its own query and DataSet, so the two editors do
    ''' not share a data source object.
    ''' </summary>
    Private Sub COMPLETION_CODE_TASK_QueryPopUp(sender As Object, e As CancelEventArgs) Handles COMPLETION_CODE_TASK.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from completion_code order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            COMPLETION_CODE_TASK.Properties.DataSource = myDS.Tables("sales")
            COMPLETION_CODE_TASK.Properties.DisplayMember = "keterangan"
            COMPLETION_CODE_TASK.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Duration codes come from duration_code and use the same kode value and keterangan text
    ''' binding.
    ''' </summary>
    Private Sub DURATION_CODE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles DURATION_CODE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from duration_code order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            DURATION_CODE.Properties.DataSource = myDS.Tables("sales")
            DURATION_CODE.Properties.DisplayMember = "keterangan"
            DURATION_CODE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads completion_instruction on each drop-down, so new instructions appear without reopening
    ''' the form.
    ''' </summary>
    Private Sub COMPLETION_INSTRUCTION_QueryPopUp(sender As Object, e As CancelEventArgs) Handles COMPLETION_INSTRUCTION.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from completion_instruction order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            COMPLETION_INSTRUCTION.Properties.DataSource = myDS.Tables("sales")
            COMPLETION_INSTRUCTION.Properties.DisplayMember = "keterangan"
            COMPLETION_INSTRUCTION.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Work activity classes come from work_activity_class; any error is shown and the popup still
    ''' opens.
    ''' </summary>
    Private Sub WORK_ACTIVITY_CLASSIFICATION_QueryPopUp(sender As Object, e As CancelEventArgs) Handles WORK_ACTIVITY_CLASSIFICATION.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from work_activity_class order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            WORK_ACTIVITY_CLASSIFICATION.Properties.DataSource = myDS.Tables("sales")
            WORK_ACTIVITY_CLASSIFICATION.Properties.DisplayMember = "keterangan"
            WORK_ACTIVITY_CLASSIFICATION.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Safety instructions come from safety_instruction; the stored value is kode and the visible
    ''' text is keterangan.
    ''' </summary>
    Private Sub SAFETY_INSTRUCTION_QueryPopUp(sender As Object, e As CancelEventArgs) Handles SAFETY_INSTRUCTION.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from safety_instruction order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            SAFETY_INSTRUCTION.Properties.DataSource = myDS.Tables("sales")
            SAFETY_INSTRUCTION.Properties.DisplayMember = "keterangan"
            SAFETY_INSTRUCTION.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Completion text codes come from completion_text_code, queried afresh whenever the list
    ''' opens.
    ''' </summary>
    Private Sub COMPLETION_TEXT_CODE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles COMPLETION_TEXT_CODE.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from completion_text_code order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            COMPLETION_TEXT_CODE.Properties.DataSource = myDS.Tables("sales")
            COMPLETION_TEXT_CODE.Properties.DisplayMember = "keterangan"
            COMPLETION_TEXT_CODE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resource classes come from resource_class; as in every handler here, the Finally block
    ''' closes the shared connection if it was left open.
    ''' </summary>
    Private Sub RESOURCE_CLASS_QueryPopUp(sender As Object, e As CancelEventArgs) Handles RESOURCE_CLASS.QueryPopUp
        Try

            Call BukaKoneksi()

            Dim myCommand As New NpgsqlDataAdapter("Select kode, keterangan 
                from resource_class order by kode asc", myConnection)

            Dim myDS = New DataSet
            myCommand.Fill(myDS, "sales")

            RESOURCE_CLASS.Properties.DataSource = myDS.Tables("sales")
            RESOURCE_CLASS.Properties.DisplayMember = "keterangan"
            RESOURCE_CLASS.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

End Class
