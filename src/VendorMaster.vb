' Maintains the supplier table from one form. A DevExpress grid lists the rows through an
' instant-feedback LINQ source, and the editors below it insert, update or delete one supplier at
' a time with parameterized Npgsql commands. Load must build the connection before anything else
' runs. Each grid load, save, edit and delete first reads a permission row from s_ja keyed by
' current_user and this form's name; the check is skipped when the configured user is postgres.
' The save button's caption also acts as the mode: Kosong sets insert mode, the edit action sets
' update mode, and Simpan branches on that caption.
Imports Npgsql
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Data.Linq
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Public Class VendorMaster
    ''' <summary>
    ''' One connection shared by every query on the form; koneksi creates it and BukaKoneksi reopens
    ''' it before each command.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' Connection string copied from the global config by koneksi and reused by the grid's
    ''' queryable source.
    ''' </summary>
    Dim lokasi_data As String


    ''' <summary>
    ''' Permission key sent as kode2 to s_ja, built on load as assembly name plus "." plus form
    ''' name, e.g. "App.VendorMaster".
    ''' </summary>
    Dim frm As String = ""

    ''' <summary>
    ''' Closes the connection if it is open and then opens it, so every command starts on a fresh
    ''' connection; closing also ends any reader a permission check left open.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This must be set before aturD1, because the permission query uses it.
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        ' koneksi must come before aturD1, which opens myConnection and passes lokasi_data to the
        ' grid source.
        Call koneksi()
        Call aturD1()
        Call Kosong()
        chkPPN.Checked = True
        TGL_KONTRAK.Properties.Mask.UseMaskAsDisplayFormat = True
        TGL_KONTRAK.Properties.Mask.EditMask = "dd-MMM-yyyy"
        ' Both date editors start at today, and Kosong does not reset them, so after a save they
        ' keep their last values.
        TGL_KONTRAK.EditValue = DateTime.Now
        MASA_BERLAKU_SKB.Properties.Mask.UseMaskAsDisplayFormat = True
        MASA_BERLAKU_SKB.Properties.Mask.EditMask = "dd-MMM-yyyy"
        MASA_BERLAKU_SKB.EditValue = DateTime.Now

        ' Lets the form get F1/F3/F5 in custRev_KeyDown before the focused editor does.
        KeyPreview = True

        ' If no saved layout exists yet, the restore fails; this keeps that error from stopping
        ' the load.
        On Error Resume Next
        D1View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        LC.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")

    End Sub

    Private Sub tombol_save_layout_rev_Click(sender As Object, e As EventArgs) Handles tombol_save_layout_rev.Click
        D1View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        LC.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
        MsgBox("Layout has been saved successfully!", MsgBoxStyle.Information, "Success")
    End Sub

    Private Sub tombol_reset_layout_rev_Click(sender As Object, e As EventArgs) Handles tombol_reset_layout_rev.Click
        On Error Resume Next
        ' Removes the saved grid and layout-control keys. On Error Resume Next ignores keys that
        ' were never saved. The form closes because the default layout only takes effect when the
        ' form is opened again.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
        MsgBox("Layout has been reset. Please close and reopen the form.", MsgBoxStyle.Information, "Information")
        Me.Close()
    End Sub
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' The menu appears only over data rows; group and other special rows have negative
        ' handles.
        If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
            PU_Option.ShowPopup(Control.MousePosition)
        End If
    End Sub
    ''' <summary>
    ''' Binds the grid to the supplier query after checking the view1 permission. If access is
    ''' denied or there is no s_ja row, it exits without rebinding, so the grid keeps whatever it
    ''' showed before.
    ''' </summary>
    Private Sub aturD1()
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ' A new source is created on each call, so calling aturD1 again after a save or delete
        ' reloads the grid from the database.
        ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "kodesup"
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         ' A new context is built per query request, using the
                                         ' stored connection string.
                                         Dim db = New PgDbSupplier(lokasi_data)
                                         eargs.QueryableSource = db.Suppliers
                                     End Sub
        D1.DataSource = ifs
    End Sub
    Private ifs As LinqInstantFeedbackSource
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        ' Columns are sized only after the asynchronous load finishes, when their contents are
        ' known.
        D1View.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Clears the editors and returns the form to insert mode: KODE becomes editable again and the
    ''' button caption is reset to the value Simpan treats as insert.
    ''' </summary>
    Private Sub Kosong()
        KODE.Enabled = True
        KODE.Text = ""
        NAMA_SUPPLIER.Text = ""
        ALAMAT_SUPPLIER.Text = ""
        CONTACT_PERSON.Text = ""
        NO_TELP.Text = ""
        NO_FAX.Text = ""
        EMAIL.Text = ""
        KETERANGAN.Text = ""
        NO_NPWP.Text = ""
        TOP.Text = ""
        chkPPN.Checked = True
        IS_ACTIVE.Checked = False
        tombol_simpan_rev.Text = "Save ( F1 )"
        chkSKB.Checked = False
        KODE.Select()
    End Sub
    ''' <summary>
    ''' Saves the editors to supplier, as an INSERT or an UPDATE depending on the button caption.
    ''' Any error after On Error GoTo L0, including a database exception, is shown as a message box.
    ''' </summary>
    Private Sub Simpan()

        On Error GoTo L0
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                ' The simpan column of the permission row decides whether this user may save.
                If DR("simpan") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' The six required fields are checked in order, and only the first empty one is reported.
        If KODE.Text = "" Then
            MsgBox("Vendor code cannot be empty!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If
        If NAMA_SUPPLIER.Text = "" Then
            MsgBox("Vendor name cannot be empty!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If
        If ALAMAT_SUPPLIER.Text = "" Then
            MsgBox("Address cannot be empty!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If
        If CONTACT_PERSON.Text = "" Then
            MsgBox("Contact person cannot be empty!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If
        If NO_TELP.Text = "" Then
            MsgBox("Phone number cannot be empty!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If
        If TOP.Text = "" Then
            MsgBox("Payment term (TOP) cannot be empty!", MsgBoxStyle.Exclamation, "Validation")
            Exit Sub
        End If

        ' Insert mode. The INSERT sets no aktif column.
        If tombol_simpan_rev.Text = "Save ( F1 )" Then
            Call BukaKoneksi()

            Dim insertQuery As String = "INSERT INTO supplier 
                (kodesup, skb, masa_berlaku_skb, nama, alamat, cp, telp1, fax, email, top, ppn, 
                keterangan, t_kontrak, npwp) 
            VALUES (@kodesup, @skb, @masa_berlaku_skb, @nama, @alamat, @cp, @telp1, @fax, @email, @top, @ppn, 
                @keterangan, @t_kontrak, @npwp)"

            Using cmd As New NpgsqlCommand(insertQuery, myConnection)
                cmd.Parameters.AddWithValue("@kodesup", KODE.Text)
                cmd.Parameters.AddWithValue("@skb", chkSKB.EditValue)
                ' An empty date editor is stored as NULL rather than sent as an empty value.
                cmd.Parameters.AddWithValue("@masa_berlaku_skb", If(String.IsNullOrEmpty(MASA_BERLAKU_SKB.Text), DBNull.Value, MASA_BERLAKU_SKB.EditValue))
                cmd.Parameters.AddWithValue("@nama", NAMA_SUPPLIER.Text)
                cmd.Parameters.AddWithValue("@alamat", ALAMAT_SUPPLIER.Text)
                cmd.Parameters.AddWithValue("@cp", CONTACT_PERSON.Text)
                cmd.Parameters.AddWithValue("@telp1", NO_TELP.Text)
                cmd.Parameters.AddWithValue("@fax", NO_FAX.Text)
                cmd.Parameters.AddWithValue("@email", EMAIL.Text)
                ' Val after removing commas turns "1,500" into 1500 and "30 days" into 30; text
                ' with no leading digits gives 0.
                cmd.Parameters.AddWithValue("@top", Val(TOP.Text.Replace(",", "")))
                cmd.Parameters.AddWithValue("@ppn", chkPPN.EditValue)
                cmd.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
                cmd.Parameters.AddWithValue("@t_kontrak", If(String.IsNullOrEmpty(TGL_KONTRAK.Text), DBNull.Value, TGL_KONTRAK.EditValue))
                cmd.Parameters.AddWithValue("@npwp", NO_NPWP.Text)

                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Success")
            ' Kosong puts the caption back to "Save ( F1 )", so the update branch below does not
            ' run after an insert.
            Call Kosong()
            Call aturD1()
        End If

        ' Update mode, set by RE_Edit_Click. The key cannot change here because KODE is disabled
        ' in this mode, and aktif is written only in this branch.
        If tombol_simpan_rev.Text = "Update ( F1 )" Then
            Call BukaKoneksi()

            Dim updateQuery As String = "UPDATE supplier SET 
                nama = @nama,
                alamat = @alamat,
                cp = @cp,
                telp1 = @telp1,
                fax = @fax,
                email = @email,
                keterangan = @keterangan,
                npwp = @npwp,
                t_kontrak = @t_kontrak,
                masa_berlaku_skb = @masa_berlaku_skb,
                top = @top,
                ppn = @ppn,
                skb = @skb,
                aktif = @aktif
            WHERE kodesup = @kodesup"

            Using cmd As New NpgsqlCommand(updateQuery, myConnection)
                cmd.Parameters.AddWithValue("@kodesup", KODE.Text)
                cmd.Parameters.AddWithValue("@skb", chkSKB.EditValue)
                cmd.Parameters.AddWithValue("@masa_berlaku_skb", If(String.IsNullOrEmpty(MASA_BERLAKU_SKB.Text), DBNull.Value, MASA_BERLAKU_SKB.EditValue))
                cmd.Parameters.AddWithValue("@nama", NAMA_SUPPLIER.Text)
                cmd.Parameters.AddWithValue("@alamat", ALAMAT_SUPPLIER.Text)
                cmd.Parameters.AddWithValue("@cp", CONTACT_PERSON.Text)
                cmd.Parameters.AddWithValue("@telp1", NO_TELP.Text)
                cmd.Parameters.AddWithValue("@fax", NO_FAX.Text)
                cmd.Parameters.AddWithValue("@email", EMAIL.Text)
                cmd.Parameters.AddWithValue("@top", Val(TOP.Text.Replace(",", "")))
                cmd.Parameters.AddWithValue("@ppn", chkPPN.EditValue)
                cmd.Parameters.AddWithValue("@keterangan", KETERANGAN.Text)
                cmd.Parameters.AddWithValue("@t_kontrak", If(String.IsNullOrEmpty(TGL_KONTRAK.Text), DBNull.Value, TGL_KONTRAK.EditValue))
                cmd.Parameters.AddWithValue("@npwp", NO_NPWP.Text)
                cmd.Parameters.AddWithValue("@aktif", IS_ACTIVE.EditValue)
                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Success")
            Call Kosong()
            Call aturD1()
        End If

        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Call Kosong()
    End Sub
    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan_rev.Click
        Call Simpan()
    End Sub
    ''' <summary>
    ''' Loads the focused grid row into the editors and switches to update mode, after checking the
    ''' edit permission.
    ''' </summary>
    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR("edit") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        ' Kosong runs first to clear old values, and the caption and KODE state set after it
        ' override its insert-mode settings.
        Call Kosong()
        tombol_simpan_rev.Text = "Update ( F1 )"
        KODE.Enabled = False

        ' Populate fields from selected row
        KODE.Text = D1View.GetFocusedRowCellValue("kodesup").ToString
        NAMA_SUPPLIER.Text = D1View.GetFocusedRowCellValue("nama").ToString
        ALAMAT_SUPPLIER.Text = D1View.GetFocusedRowCellValue("alamat").ToString
        CONTACT_PERSON.Text = D1View.GetFocusedRowCellValue("cp").ToString
        NO_TELP.Text = D1View.GetFocusedRowCellValue("telp1").ToString
        NO_FAX.Text = D1View.GetFocusedRowCellValue("fax").ToString
        EMAIL.Text = D1View.GetFocusedRowCellValue("email").ToString
        KETERANGAN.Text = D1View.GetFocusedRowCellValue("keterangan").ToString
        NO_NPWP.Text = D1View.GetFocusedRowCellValue("npwp").ToString
        ' Passing the value through Val drops separators, so a stored "1,500" is shown as 1500.
        TOP.Text = Val(D1View.GetFocusedRowCellValue("top").ToString.Replace(",", ""))
        chkPPN.EditValue = D1View.GetFocusedRowCellValue("ppn")
        chkSKB.EditValue = D1View.GetFocusedRowCellValue("skb")


        ' Handle date fields
        If Not IsNothing(D1View.GetFocusedRowCellValue("t_kontrak")) Then
            TGL_KONTRAK.EditValue = CDate(D1View.GetFocusedRowCellValue("t_kontrak"))
        Else
            TGL_KONTRAK.EditValue = Nothing
        End If
        ' The validity date is loaded only when the skb flag is set and the row has a value;
        ' otherwise the editor is cleared.
        If chkSKB.EditValue = True AndAlso Not IsNothing(D1View.GetFocusedRowCellValue("masa_berlaku_skb")) Then
            MASA_BERLAKU_SKB.EditValue = CDate(D1View.GetFocusedRowCellValue("masa_berlaku_skb"))
        Else
            MASA_BERLAKU_SKB.EditValue = Nothing
        End If


        IS_ACTIVE.Checked = CBool(D1View.GetFocusedRowCellValue("aktif"))
    End Sub
    ''' <summary>
    ''' Deletes the focused grid row by its kodesup after checking the hapus permission and asking
    ''' for confirmation. The editors are not used, so a different record may be loaded in them.
    ''' </summary>
    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR("hapus") = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        On Error GoTo L0
        Dim IX As String
        IX = MsgBox("Erase Data ?", vbYesNo, "Pesan")
        ' Only a Yes answer deletes; any other answer leaves without changes.
        If IX = vbYes Then
            Call BukaKoneksi()
            Dim deleteQuery As String = "delete from supplier where kodesup = @kodesup;"
            CMD = New NpgsqlCommand(deleteQuery, myConnection)
            CMD.Parameters.AddWithValue("@kodesup", D1View.GetFocusedRowCellValue("kodesup").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Success")
            Call Kosong()
            ' Reloads the grid so the deleted row disappears.
            Call aturD1()
            Exit Sub
        End If
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub tombol_refresh_rev_Click(sender As Object, e As EventArgs) Handles tombol_refresh_rev.Click
        Call aturD1()
    End Sub


    ''' <summary>
    ''' Keyboard shortcuts work across the whole form because KeyPreview is set on load: F1 saves in
    ''' the current mode, F3 clears the editors, and F5 reloads the grid.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Call Simpan()
        End If
        If e.KeyCode = Keys.F3 Then
            Call Kosong()
        End If
        If e.KeyCode = Keys.F5 Then
            Call aturD1()
        End If
    End Sub

End Class
