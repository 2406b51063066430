' Edits an existing work request in PostgreSQL and supports the form around it: clearing fields,
' deleting and reloading attached images, closing the request, and filling region fields from the
' chosen equipment row. A save runs field checks first, then a permission lookup in s_ja keyed by
' current_user and frm, then one transaction that rewrites the main row, deletes its
' reference-code rows and inserts one row per control in PC1. The methods share the form-level
' myConnection opened by BukaKoneksi and the CMD field, and both editing and deleting reuse the
' same s_ja query, reading the ubah or hapus column. Whether tombol_simpan_rev is enabled decides
' which image rows loadGambar shows and whether map_code runs on a tab change.
Imports Npgsql
Imports System.Data.Common
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports MyApp.[Shared].GlobalConfig


Partial Public Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Edit"
    ''' <summary>
    ''' Stops at the first empty required field, in the order description, classification,
    ''' equipment, date, time, so one click shows at most one message. Any exception from the checks
    ''' or the transaction is shown as a message. Because the early exits sit inside Try, the
    ''' Finally block still runs for them.
    ''' </summary>
    Private Sub editData()
        Try
            Dim CMD As NpgsqlCommand
            Dim myReader As NpgsqlDataReader

            If DESC1.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Description Has Not Been Filled In Yet")
                Exit Sub
            End If

            If CLASSIFICATION.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Choose Classification")
                Exit Sub
            End If

            If EQUIPMENT_REFERENCE.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Choose Equipment Reference")
                Exit Sub
            End If

            If REQUIRED_BY_DATE.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Required By Date Has Not Been Filled In Yet")
                Exit Sub
            End If

            If REQUIRED_BY_TIME.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Required By Time Has Not Been Filled In Yet")
                Exit Sub
            End If

            ' The login named postgres skips this check. Every other login needs a row in s_ja
            ' matching current_user and frm whose ubah column is true. Having no row at all is
            ' treated the same as a false flag.
            If nama_user <> "postgres" Then
                BukaKoneksi()
                CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                CMD.Parameters.AddWithValue("@kode2", frm)
                myReader = CMD.ExecuteReader(CommandBehavior.Default)
                If myReader.Read Then
                    If myReader("ubah") = False Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Akses Edit Dikunci")
                        Exit Sub
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Akses Edit Dikunci")
                    Exit Sub
                End If
            End If

            ' The UPDATE, DELETE and INSERTs below all run in this one transaction. If any of them
            ' throws, Commit is never reached and disposing the uncommitted transaction rolls back
            ' the whole save.
            BukaKoneksi()

            'Buat transaction
            Using trans As NpgsqlTransaction = myConnection.BeginTransaction()

                'UPDATE work_request
                Dim sqlUpdate As String = "
                UPDATE work_request SET
                    desc1 = @desc1,
                    desc2 = @desc2,
                    desc3 = @desc3,
                    employe = @employe,
                    wr_class = @wr_class,
                    eq_register = @eq_register,
                    region = @region,
                    required_by_date = @required_by_date,
                    required_by_time = @required_by_time,
                    assiged_to = @assiged_to,
                    work_group = @work_group,
                    owner_id = @owner_id,
                    standart_job = @standart_job,
                    standart_job_district = @standart_job_district,
                    request_type = @request_type,
                    priority = @priority,
                    last_modified_by = current_user,
                    last_modified_date = @last_modified_date,
                    last_modified_time = @last_modified_time,
                    a11=@a11, a12=@a12, a13=@a13, a14=@a14, a15=@a15, a16=@a16, a17=@a17, a18=@a18, a19=@a19, a110=@a110
                WHERE work_request_id = @work_request_id"

                ' The row is matched by the id text shown on the form. If no row has that id, the
                ' UPDATE changes nothing and raises no error.
                Using cmdUpdate As New NpgsqlCommand(sqlUpdate, myConnection, trans)
                    cmdUpdate.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
                    cmdUpdate.Parameters.AddWithValue("@desc1", DESC1.Text)
                    cmdUpdate.Parameters.AddWithValue("@desc2", DESC2.Text)
                    cmdUpdate.Parameters.AddWithValue("@desc3", DESC3.Text)
                    ' Optional lookups send DBNull when EditValue is Nothing or its text is empty.
                    ' Since kosong sets these lookups to "", a cleared field is stored as NULL
                    ' instead of an empty string.
                    cmdUpdate.Parameters.AddWithValue("@employe", If(String.IsNullOrEmpty(EMPLOYE.EditValue?.ToString()), DBNull.Value, EMPLOYE.EditValue))
                    ' Classification and equipment are passed as they are, because the checks
                    ' above have already rejected empty text for both.
                    cmdUpdate.Parameters.AddWithValue("@wr_class", CLASSIFICATION.EditValue)
                    cmdUpdate.Parameters.AddWithValue("@eq_register", EQUIPMENT_REFERENCE.EditValue)
                    cmdUpdate.Parameters.AddWithValue("@region", If(String.IsNullOrEmpty(REGION.EditValue?.ToString()), DBNull.Value, REGION.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@required_by_date", REQUIRED_BY_DATE.EditValue)
                    cmdUpdate.Parameters.AddWithValue("@required_by_time", REQUIRED_BY_TIME.EditValue)
                    cmdUpdate.Parameters.AddWithValue("@assiged_to", If(String.IsNullOrEmpty(ASSIGNED_TO.EditValue?.ToString()), DBNull.Value, ASSIGNED_TO.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@work_group", If(String.IsNullOrEmpty(WORK_GROUP.EditValue?.ToString()), DBNull.Value, WORK_GROUP.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@owner_id", If(String.IsNullOrEmpty(OWNER_ID.EditValue?.ToString()), DBNull.Value, OWNER_ID.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@standart_job", If(String.IsNullOrEmpty(STANDART_JOB.EditValue?.ToString()), DBNull.Value, STANDART_JOB.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@standart_job_district", If(String.IsNullOrEmpty(STANDART_JOB_DISTRICT.EditValue?.ToString()), DBNull.Value, STANDART_JOB_DISTRICT.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@priority", If(String.IsNullOrEmpty(PRIORITY1.EditValue?.ToString()), DBNull.Value, PRIORITY1.EditValue))
                    cmdUpdate.Parameters.AddWithValue("@request_type", If(String.IsNullOrEmpty(REQUEST_TYPE.EditValue?.ToString()), DBNull.Value, REQUEST_TYPE.EditValue))
                    ' The date and time columns both receive the same local Now value.
                    cmdUpdate.Parameters.AddWithValue("@last_modified_date", Now)
                    cmdUpdate.Parameters.AddWithValue("@last_modified_time", Now)

                    ' Binds the a1 columns from editors named S followed by the index; for i = 3
                    ' the parameter is @a13 and the control is S3. Controls.Find with True
                    ' searches nested containers, so the editor is found even inside layout
                    ' groups. A missing control or one that is not a BaseEdit gets DBNull, and so
                    ' does a value that is blank after Trim.
                    For i As Integer = 1 To 20
                        Dim paramName As String = "@a1" & i.ToString()
                        Dim controlName As String = "S" & i.ToString()

                        ' Cari control berdasarkan Name
                        Dim ctrl As Control = Me.Controls.Find(controlName, True).FirstOrDefault
                        If ctrl IsNot Nothing AndAlso TypeOf ctrl Is DevExpress.XtraEditors.BaseEdit Then
                            Dim val = CType(ctrl, DevExpress.XtraEditors.BaseEdit).EditValue
                            cmdUpdate.Parameters.AddWithValue(paramName, If(val IsNot Nothing AndAlso val.ToString().Trim() <> "", val, DBNull.Value))
                        Else
                            cmdUpdate.Parameters.AddWithValue(paramName, DBNull.Value) ' fallback kalau tidak ada
                        End If
                    Next
                    cmdUpdate.ExecuteNonQuery()
                End Using

                'DELETE work_request_reff_code lama
                Using deleteCmd As New NpgsqlCommand("DELETE FROM work_request_reff_code WHERE work_request_id=@work_request_id", myConnection, trans)
                    ' Reference codes are replaced as a whole. All existing rows for this request
                    ' are deleted first, then the loop below inserts one row per control currently
                    ' in PC1, so no row from an earlier control set survives.
                    deleteCmd.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
                    deleteCmd.ExecuteNonQuery()
                End Using

                'INSERT work_request_reff_code 
                Dim sqlInsert As String = "INSERT INTO work_request_reff_code
                (work_request_id, t3, t31, isi_text, isi_date, isi_boolean, isi_time, isi_memo, isi_numeric)
                VALUES (@work_request_id, @t3, @t31, @isi_text, @isi_date, @isi_boolean, @isi_time, @isi_memo, @isi_numeric)"

                ' Iterates only the direct children of PC1, not nested ones, and stores each
                ' control's Name in t3 as the row's key. Every value column starts as DBNull, and
                ' the type checks below fill at most one of them.
                For Each ctrl As Control In PC1.Controls
                    Using cmdInsert As New NpgsqlCommand(sqlInsert, myConnection, trans)
                        cmdInsert.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)

                        ' ambil nama dari control
                        cmdInsert.Parameters.AddWithValue("@t3", ctrl.Name)

                        ' Default DBNull untuk navigasi
                        cmdInsert.Parameters.AddWithValue("@t31", DBNull.Value)

                        cmdInsert.Parameters.AddWithValue("@isi_text", DBNull.Value)
                        cmdInsert.Parameters.AddWithValue("@isi_date", DBNull.Value)
                        cmdInsert.Parameters.AddWithValue("@isi_boolean", DBNull.Value)
                        cmdInsert.Parameters.AddWithValue("@isi_time", DBNull.Value)
                        cmdInsert.Parameters.AddWithValue("@isi_memo", DBNull.Value)
                        cmdInsert.Parameters.AddWithValue("@isi_numeric", DBNull.Value)

                        ' The order of these checks matters. SearchLookUpEdit, SpinEdit, DateEdit,
                        ' TimeEdit and MemoEdit all derive from TextEdit, so TextEdit has to be
                        ' tested last or their values would land in isi_text.
                        If TypeOf ctrl Is SearchLookUpEdit Then
                            Dim s = DirectCast(ctrl, SearchLookUpEdit)
                            cmdInsert.Parameters("@t31").Value = If(s.EditValue Is Nothing, DBNull.Value, s.EditValue)
                        ElseIf TypeOf ctrl Is CheckEdit Then
                            Dim c = DirectCast(ctrl, CheckEdit)
                            ' A CheckEdit always stores True or False, never NULL, because Checked
                            ' is a Boolean.
                            cmdInsert.Parameters("@isi_boolean").Value = c.Checked
                        ElseIf TypeOf ctrl Is SpinEdit Then
                            Dim c = DirectCast(ctrl, SpinEdit)
                            ' Only a Nothing value becomes DBNull in the numeric, date and time
                            ' branches; unlike the text branches, no blank-string test is applied.
                            cmdInsert.Parameters("@isi_numeric").Value = If(c.EditValue Is Nothing, DBNull.Value, c.EditValue)
                        ElseIf TypeOf ctrl Is DateEdit Then
                            Dim d = DirectCast(ctrl, DateEdit)
                            cmdInsert.Parameters("@isi_date").Value = If(d.EditValue Is Nothing, DBNull.Value, d.EditValue)
                        ElseIf TypeOf ctrl Is TimeEdit Then
                            Dim c = DirectCast(ctrl, TimeEdit)
                            cmdInsert.Parameters("@isi_time").Value = If(c.EditValue Is Nothing, DBNull.Value, c.EditValue)
                        ElseIf TypeOf ctrl Is DevExpress.XtraEditors.MemoEdit Then
                            Dim m = DirectCast(ctrl, DevExpress.XtraEditors.MemoEdit)
                            ' Memo and text values that are empty or whitespace only are stored as
                            ' NULL. Any other text is stored exactly as typed, without trimming.
                            cmdInsert.Parameters("@isi_memo").Value = If(Not String.IsNullOrWhiteSpace(m.Text), m.Text, DBNull.Value)
                        ElseIf TypeOf ctrl Is TextEdit Then
                            Dim t = DirectCast(ctrl, TextEdit)
                            cmdInsert.Parameters("@isi_text").Value = If(Not String.IsNullOrWhiteSpace(t.Text), t.Text, DBNull.Value)
                        End If

                        cmdInsert.ExecuteNonQuery()
                    End Using
                Next

                'COMMIT transaction
                trans.Commit()

                ' Reached only after Commit succeeds. On success the form closes; on any error it
                ' stays open and keeps the entered values.
                DevExpress.XtraEditors.XtraMessageBox.Show("Success")
                Me.Close()
            End Using

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
        Finally
            ' myConnection is shared across the form, so it is closed here whether the save
            ' succeeded, failed, or exited early after it was opened.
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub
#End Region

#Region "Kosong"
    ''' <summary>
    ''' Resets the form for a new entry. Text boxes and lookups get "" rather than Nothing, S1 to
    ''' S10 are blanked, each direct child of PC1 is cast to BaseEdit and set to Nothing, then edit
    ''' becomes True and focus moves to DESC1. PC1 must hold only BaseEdit controls because of that
    ''' direct cast.
    ''' </summary>
    Private Sub kosong()
        WORK_REQUEST_ID.Text = ""
        DESC1.Text = ""
        DESC2.Text = ""
        DESC3.Text = ""
        EMPLOYE.EditValue = ""
        CLASSIFICATION.EditValue = ""
        REQUEST_TYPE.EditValue = ""
        EQUIPMENT_REFERENCE.EditValue = ""
        XXX.Text = ""
        REGION.EditValue = ""
        RAISED_BY_USER.EditValue = ""
        PRIORITY1.EditValue = ""
        ASSIGNED_TO.EditValue = ""
        WORK_GROUP.EditValue = ""
        OWNER_ID.EditValue = ""
        STANDART_JOB.EditValue = ""
        STANDART_JOB_DISTRICT.EditValue = ""
        S1.EditValue = ""
        S2.EditValue = ""
        S3.EditValue = ""
        S4.EditValue = ""
        S5.EditValue = ""
        S6.EditValue = ""
        S7.EditValue = ""
        S8.EditValue = ""
        S9.EditValue = ""
        S10.EditValue = ""
        For Each ctrl As Control In PC1.Controls
            CType(ctrl, DevExpress.XtraEditors.BaseEdit).EditValue = Nothing
        Next

        edit = True
        DESC1.Select()
    End Sub
#End Region

#Region "Hapus Gambar"
    ''' <summary>
    ''' Only the context button named tombol_hapus_before acts, but the row id is read through
    ''' ToString on every click, before that name is checked. A delete needs the same s_ja lookup as
    ''' editData, this time on the hapus column, followed by a Yes answer. Any runtime error after
    ''' On Error jumps to Pesan, which shows its description.
    ''' </summary>
    Private Sub TileView1_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles TileView1.ContextButtonClick
        Dim v As DevExpress.XtraGrid.Views.Tile.TileView = sender
        Dim nRow = e.DataItem.RowHandle
        Dim numberPhotoID As String = v.GetRowCellValue(nRow, "id").ToString
        If e.Item.Name = "tombol_hapus_before" Then
            On Error GoTo Pesan
            Dim yesno As String
            If nama_user <> "postgres" Then
                BukaKoneksi()
                CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                CMD.Parameters.AddWithValue("@kode2", frm)
                Dim myReader As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
                If myReader.Read Then
                    If myReader("hapus") = False Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                        Exit Sub
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            End If
            yesno = MsgBox("Erase Data ?", vbYesNo, "Pesan")
            If yesno = vbYes Then
                BukaKoneksi()
                ' id is cast to text in SQL so the string taken from the tile row can be compared
                ' with it directly.
                Dim sql As String = "delete from work_request_file where id::text = @id;"
                CMD = New NpgsqlCommand(sql, myConnection)
                CMD.Parameters.AddWithValue("@id", numberPhotoID)
                CMD.ExecuteNonQuery()
                MsgBox("Erase Data Successfully")

                ' Reloads the tiles so the deleted image disappears from the view.
                loadGambar()
            End If
            Exit Sub
Pesan:
            MsgBox(Err.Description)
        End If
    End Sub
#End Region

    '============
#Region "Button Klik Update"
    Private Sub tombol_update_Click(sender As Object, e As EventArgs) Handles tombol_update.Click
        ' The whole save, including validation and permission checks, lives in editData.
        Call editData()
    End Sub
#End Region

#Region "Page Changed"
    ''' <summary>
    ''' Reloads tab content each time a tab is selected: index 3 refreshes the classification labels
    ''' and index 4 reloads the images. Index 5 runs map_code only while tombol_simpan_rev is
    ''' enabled, because the early Return ends the handler before that check when it is disabled.
    ''' Indexes 3 and 4 run in either case.
    ''' </summary>
    Private Sub XTC_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles XTC.SelectedPageChanged

        If XTC.SelectedTabPageIndex = 3 Then
            klasifikasi()
        End If

        If XTC.SelectedTabPageIndex = 4 Then
            'Gambar1
            loadGambar()
        End If

        If tombol_simpan_rev.Enabled = False Then Return

        If XTC.SelectedTabPageIndex = 5 Then
            map_code()

        End If
    End Sub
#End Region

#Region "Klasifikasi"
    ''' <summary>
    ''' Hides S1 to S10, then reads the a1 row whose id is '1'. For each column a11 to a110 that is
    ''' neither null nor empty, the matching S control is shown, and if it is a SearchLookUpEdit its
    ''' label is set to that column's text. For example, text in a13 shows S3 with that label, while
    ''' a null a14 leaves S4 hidden. If the row is missing, all ten stay hidden.
    ''' </summary>
    Private Sub klasifikasi()
        Dim myReader As NpgsqlDataReader
        For i As Integer = 1 To 10
            Dim c As Control = Me.Controls.Find("S" & i.ToString, True).FirstOrDefault
            If c IsNot Nothing Then
                c.Visible = False
            End If
        Next

        BukaKoneksi()
        CMD = New NpgsqlCommand("select * from a1 where id = '1'", myConnection)
        myReader = CMD.ExecuteReader(CommandBehavior.Default)
        If myReader.Read = True Then

            For i As Integer = 1 To 10
                ' For i = 10 the name becomes a110, which matches the last a1 column used in the
                ' update.
                Dim fieldName As String = "a1" & i.ToString

                If Not IsDBNull(myReader(fieldName)) AndAlso myReader(fieldName).ToString <> "" Then
                    Dim combo As Control = Me.Controls.Find("S" & i.ToString, True).FirstOrDefault
                    If combo IsNot Nothing Then
                        combo.Visible = True
                        If TypeOf combo Is DevExpress.XtraEditors.SearchLookUpEdit Then
                            Dim combo1 As DevExpress.XtraEditors.SearchLookUpEdit = TryCast(combo, DevExpress.XtraEditors.SearchLookUpEdit)
                            combo1.Properties.AdvancedModeOptions.Label = myReader(fieldName).ToString
                        End If
                    End If
                End If
            Next
        End If
    End Sub
#End Region

#Region "Load Gambar"
    Private Sub loadGambar()
        BukaKoneksi()
        Dim sSQL As String = ""
        ' With tombol_simpan_rev enabled, the query lists the current user's images that are not
        ' yet tied to any request. Otherwise it lists the images of the request shown in
        ' WORK_REQUEST_ID. Both queries keep only jenis = 'Gambar' rows.
        If tombol_simpan_rev.Enabled = True Then

            ' tampil joins desc1, the formatted date and the first 8 characters of the time text,
            ' which is hh:mm:ss. It becomes the caption grouped below.
            sSQL = "select *,
                    concat(desc1, ' / ', to_char(tanggal, 'dd Mon yyyy'), ' - ', left(jam:: text,8)) as tampil
                from work_request_file where nama_user = current_user and work_request_id is null and jenis = 'Gambar'"
        Else
            sSQL = "select *,
                    concat(desc1, ' / ', to_char(tanggal, 'dd Mon yyyy'), ' - ', left(jam:: text,8)) as tampil
                from work_request_file where work_request_id = @work_request_id and jenis = 'Gambar'"
        End If
        Dim da As New NpgsqlDataAdapter(sSQL, myConnection)
        da.SelectCommand.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
        Dim ds As New DataSet

        da.Fill(ds, "photo1")
        DGambarBefore.DataSource = ds.Tables("photo1")
        Dim v As DevExpress.XtraGrid.Views.Tile.TileView = DGambarBefore.MainView
        ' A new picture editor is attached on every load. The previous one is removed and disposed
        ' if it is still registered with the grid, so repeated tab switches do not pile up
        ' repository items.
        Dim oldPictureEdit As RepositoryItem = v.Columns("file").ColumnEdit
        Dim repositoryItemPictureEdit1 As New RepositoryItemPictureEdit With {.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom, .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder}
        DGambarBefore.RepositoryItems.Add(repositoryItemPictureEdit1)
        v.Columns("file").ColumnEdit = repositoryItemPictureEdit1
        If oldPictureEdit IsNot Nothing AndAlso DirectCast(DGambarBefore.RepositoryItems, System.Collections.IList).Contains(oldPictureEdit) Then
            DGambarBefore.RepositoryItems.Remove(oldPictureEdit)
            oldPictureEdit.Dispose()
        End If
        ' Grouping on tampil places each image's caption as a group header above its tile.
        v.Columns("tampil").GroupIndex = 0
        v.OptionsTiles.GroupTextPadding = New Padding(5)
        v.OptionsTiles.ShowGroupText = True
        v.Appearance.GroupText.Font = New Font("Tahoma", 10, FontStyle.Bold)
        v.Appearance.GroupText.Options.UseFont = True
        v.OptionsTiles.Padding = New Padding(10)
        v.OptionsTiles.IndentBetweenItems = 20
        v.OptionsTiles.ItemPadding = New Padding(10)
        v.OptionsTiles.RowCount = 0
        ' Tile size follows the grid's size at load time. For example, a grid 1500 by 900 gives
        ' tiles 800 by 800.
        v.OptionsTiles.ItemSize = New System.Drawing.Size(DGambarBefore.Width - 700, DGambarBefore.Height - 100)
        ' Clearing the template before adding the image element keeps exactly one element per
        ' tile, however many times the view is reloaded.
        v.TileTemplate.Clear()
        Dim tileViewItemElement1 As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement With {.Column = v.Columns("file"), .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside, .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter}
        v.TileTemplate.Add(tileViewItemElement1)

    End Sub
#End Region

    '============

#Region "SEARCH REQUEST"
    Private Sub TOMBOL_BARU_Click(sender As Object, e As EventArgs) Handles TOMBOL_BARU.Click
        ' Only clears the form through kosong; nothing is written to the database here.
        kosong()
    End Sub
#End Region

#Region "Equipment Reference"
    ''' <summary>
    ''' Copies details of the chosen equipment row from the lookup's view into the form: desc2 into
    ''' XXX, region_code into REGION's value, and region_name into REGION's NullText. Nothing
    ''' happens while mulai is "1", or when the equipment value is Nothing or DBNull.
    ''' </summary>
    Private Sub EQUIPMENT_REFERENCE_EditValueChanged(sender As Object, e As EventArgs) Handles EQUIPMENT_REFERENCE.EditValueChanged

        If mulai = "1" Then Exit Sub

        If IsDBNull(EQUIPMENT_REFERENCE.EditValue) OrElse EQUIPMENT_REFERENCE.EditValue Is Nothing Then
            Exit Sub
        End If

        ' Ambil nilai dari field lain (misal desc2) berdasarkan value EQUIPMENT_REFERENCE
        Dim view = EQUIPMENT_REFERENCE.Properties.View
        If view Is Nothing Then Exit Sub

        ' Only a Nothing desc2 stops the handler here. A DBNull desc2 passes this check, and XXX
        ' is then cleared below.
        Dim focusedDesc2 = view.GetFocusedRowCellValue("desc2")
        If focusedDesc2 Is Nothing Then Exit Sub


        ' Ambil nilai kolom 'desc2'
        Dim val1 = view.GetFocusedRowCellValue("desc2")
        If val1 IsNot Nothing AndAlso Not IsDBNull(val1) Then
            XXX.Text = val1.ToString()
        Else
            XXX.Text = ""
        End If

        Dim val2 = view.GetFocusedRowCellValue("region_code")
        If val2 IsNot Nothing AndAlso Not IsDBNull(val2) Then
            REGION.EditValue = val2.ToString()
        Else
            ' When region data is missing, REGION's value is cleared so a region from the previous
            ' equipment does not remain.
            REGION.EditValue = Nothing
        End If

        Dim val3 = view.GetFocusedRowCellValue("region_name")
        If val3 IsNot Nothing AndAlso Not IsDBNull(val3) Then
            REGION.Properties.NullText = val3.ToString()
        Else
            REGION.Properties.NullText = ""
        End If

    End Sub
#End Region

#Region "Tombol Close"
    ''' <summary>
    ''' After a Yes answer, stamps closed_by, closed_date and closed_time on the request shown in
    ''' WORK_REQUEST_ID, taking the user and time from the server's current_user and now(), then
    ''' closes the form. Any runtime error jumps to Pesan and is shown, and the form stays open.
    ''' </summary>
    Private Sub tombol_close_Click(sender As Object, e As EventArgs) Handles tombol_close.Click
        On Error GoTo Pesan
        Dim yesno As String
        yesno = MsgBox("Close Work Request ?", vbYesNo, "Pesan")
        If yesno = vbYes Then
            BukaKoneksi()
            Dim sSQL As String = "update work_request set closed_by = current_user,
                closed_date = now(),
                closed_time = now()
            where work_request_id = @work_request_id;"
            CMD = New NpgsqlCommand(sSQL, myConnection)
            CMD.Parameters.AddWithValue("@work_request_id", WORK_REQUEST_ID.Text)
            CMD.ExecuteNonQuery()
            MsgBox("Closed Data Successfully")
            Me.Close()
        End If
        Exit Sub
Pesan:
        MsgBox(Err.Description)
    End Sub
#End Region

End Class
