' Builds a panel of input editors at runtime from the field definitions in t3 for 'Work Order /
' Standart Job', loads their saved values from standart_job_reff_code, and routes the submit
' button to a save routine chosen by the active tab. map_code must run first, because it creates
' the controls in PC2 and names each one after its t3 kode. IsiControlDariGrid later finds stored
' rows by those names and writes each value through SetControlValue. SetControlValue falls back to
' ClearControlValue when a value is missing or null. PC2.Controls is the only state these methods
' share.
Imports Npgsql
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each t3 row becomes one editor, stacked vertically in PC2. The control's Name is the link
    ''' IsiControlDariGrid uses to find saved values, so changing how Name is assigned breaks
    ''' loading.
    ''' </summary>
    Private Sub map_code()
        ' Clearing first means a repeated call replaces the editors instead of adding a second set
        ' below the first.
        PC2.Controls.Clear() ' Bersihkan semua kontrol lama

        BukaKoneksi()

        ' 1. Ambil data dari tabel t3 berdasarkan table_reff
        Dim dt As New DataTable
        ' No ORDER BY is given, so the on-screen order is whatever order the rows come back in.
        Dim query As String = "SELECT * FROM t3 WHERE table_reff = 'Work Order / Standart Job'"
        Using cmd As New NpgsqlCommand(query, myConnection)
            Dim adapter As New NpgsqlDataAdapter(cmd)
            adapter.Fill(dt)
        End Using

        ' This is the running top offset. Each placed control advances it by its own height plus a
        ' 10 pixel gap, so a 20 pixel control at 10 pushes the next one to 40.
        Dim yPosition As Integer = 10 ' Posisi awal control

        BukaKoneksi()

        ' 2. Loop untuk membuat control berdasarkan tipe_data
        For Each row As DataRow In dt.Rows
            Dim label As String = row("nama_field").ToString()
            ' A tipe_data that matches no Case leaves NewControl as Nothing, and that field is
            ' skipped without an error.
            Dim tipe_data As String = row("tipe_data").ToString()

            Dim NewControl As Control = Nothing

            ' 3. Tentukan jenis control berdasarkan tipe_data
            Select Case tipe_data
                Case "TEXT"
                    Dim NewTextEdit As New TextEdit
                    NewTextEdit.Name = row("kode").ToString()
                    ' The advanced-mode label shows the field name inside the editor, so no
                    ' separate label control is created.
                    NewTextEdit.Properties.UseAdvancedMode = True
                    NewTextEdit.Properties.AdvancedModeOptions.Label = label
                    NewTextEdit.EnterMoveNextControl = True
                    NewControl = NewTextEdit

                Case "DATE"
                    Dim NewDateEdit As New DateEdit
                    NewDateEdit.Name = row("kode").ToString()
                    NewDateEdit.Properties.UseAdvancedMode = True
                    NewDateEdit.Properties.AdvancedModeOptions.Label = label
                    NewDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
                    NewDateEdit.Properties.Mask.EditMask = "dd-MMM-yyyy"
                    ' Starting as DBNull makes the date show blank instead of a default date.
                    NewDateEdit.EditValue = DBNull.Value
                    NewDateEdit.EnterMoveNextControl = True
                    NewControl = NewDateEdit

                Case "TIME"
                    Dim NewTimeEdit As New TimeEdit
                    NewTimeEdit.Name = row("kode").ToString()
                    NewTimeEdit.Properties.UseAdvancedMode = True
                    NewTimeEdit.Properties.AdvancedModeOptions.Label = label
                    NewTimeEdit.Properties.Mask.EditMask = "HH:mm:ss"
                    NewTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
                    NewTimeEdit.EditValue = DBNull.Value
                    NewTimeEdit.EnterMoveNextControl = True
                    NewControl = NewTimeEdit

                Case "MEMO"
                    Dim NewMemoEdit As New MemoEdit
                    NewMemoEdit.Name = row("kode").ToString()
                    NewMemoEdit.Properties.UseAdvancedMode = True
                    NewMemoEdit.Properties.AdvancedModeOptions.Label = label
                    ' The height is set here, before placement, so the yPosition step reserves the
                    ' full 100 pixels for the memo.
                    NewMemoEdit.Height = 100
                    NewMemoEdit.EnterMoveNextControl = True
                    NewControl = NewMemoEdit

                Case "INTEGER"
                    Dim NewSpinEdit As New SpinEdit
                    NewSpinEdit.Name = row("kode").ToString()
                    NewSpinEdit.Properties.UseAdvancedMode = True
                    NewSpinEdit.Properties.AdvancedModeOptions.Label = label
                    NewSpinEdit.Properties.Mask.EditMask = "n0"
                    NewSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
                    ' INTEGER uses the n0 mask with whole-number spinning, while NUMERIC below
                    ' uses n2 with fractional values.
                    NewSpinEdit.Properties.IsFloatValue = False
                    NewSpinEdit.EnterMoveNextControl = True
                    NewControl = NewSpinEdit

                Case "NUMERIC"
                    Dim NewSpinEdit As New SpinEdit
                    NewSpinEdit.Name = row("kode").ToString()
                    NewSpinEdit.Properties.UseAdvancedMode = True
                    NewSpinEdit.Properties.AdvancedModeOptions.Label = label
                    NewSpinEdit.Properties.Mask.EditMask = "n2"
                    NewSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
                    NewSpinEdit.Properties.IsFloatValue = True
                    NewSpinEdit.EnterMoveNextControl = True
                    NewControl = NewSpinEdit

                Case "LOOKUP"
                    ' Each lookup field loads its own option list from the t31 rows whose kode_t3
                    ' equals this field's kode, on a connection opened and closed just for that
                    ' query.
                    Dim NewLookupEdit As New SearchLookUpEdit
                    NewLookupEdit.Name = row("kode").ToString()
                    NewLookupEdit.Properties.UseAdvancedMode = True
                    NewLookupEdit.Properties.AdvancedModeOptions.Label = label

                    ' Ambil kode dari kolom terkait
                    Dim kode_t3 As String = row("kode").ToString()

                    ' Buat koneksi manual ke database
                    Dim dtlookup As New DataTable
                    Dim query_lookup As String
                    Dim adapter As NpgsqlDataAdapter
                    Using connection As New NpgsqlConnection(lokasi_data)
                        connection.Open()
                        ' kode1 holds the last two characters of kode, and tampil joins them with
                        ' the description, as in "05 - text". The full kode stays the stored
                        ' value.
                        query_lookup = "SELECT kode, 
                            right(kode,2) as kode1, 
                            keterangan, 
                            concat(right(kode,2), ' - ', keterangan) as tampil 
                        FROM t31 WHERE kode_t3 = @kode_t3"

                        Using cmd As New NpgsqlCommand(query_lookup, connection)
                            cmd.Parameters.AddWithValue("@kode_t3", kode_t3)
                            adapter = New NpgsqlDataAdapter(cmd)
                            adapter.Fill(dtlookup)
                        End Using
                    End Using

                    ' Set data source dan konfigurasi kolom
                    NewLookupEdit.Properties.DataSource = dtlookup
                    NewLookupEdit.Properties.DisplayMember = "tampil"
                    NewLookupEdit.Properties.ValueMember = "kode"
                    ' This must come after DataSource is set, so the columns exist for the
                    ' Columns("...") lookups that follow.
                    NewLookupEdit.Properties.PopulateViewColumns()

                    ' Rapikan nama header-nya
                    NewLookupEdit.Properties.View.Columns("kode1").Caption = "Code"
                    NewLookupEdit.Properties.View.Columns("kode1").MaxWidth = 70
                    NewLookupEdit.Properties.View.Columns("kode1").MinWidth = 70

                    NewLookupEdit.Properties.View.Columns("keterangan").Caption = "Description"
                    NewLookupEdit.Properties.View.Columns("kode").Visible = False
                    NewLookupEdit.Properties.View.Columns("tampil").Visible = False
                    ' An empty NullText makes an unselected lookup look blank.
                    NewLookupEdit.Properties.NullText = ""

                    NewControl = NewLookupEdit


                Case "BOOLEAN"
                    Dim NewCheckEdit As New CheckEdit
                    NewCheckEdit.Name = row("kode").ToString()
                    NewCheckEdit.Text = label
                    NewCheckEdit.Properties.Caption = label
                    NewCheckEdit.EnterMoveNextControl = True
                    NewControl = NewCheckEdit

            End Select

            ' 4. Sesuaikan dan tambahkan ke PC2
            If NewControl IsNot Nothing Then
                ' Every control gets the same fixed width and left edge, and only Top varies.
                NewControl.Width = 400
                NewControl.Left = 10
                NewControl.Top = yPosition
                yPosition += NewControl.Height + 10 ' Tambahkan jarak antar control

                PC2.Controls.Add(NewControl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the controls built by map_code with values saved for the code in STANDART_JOB_CODE. A
    ''' control with no matching stored row is cleared, so old values from an earlier record do not
    ''' stay on screen.
    ''' </summary>
    Private Sub IsiControlDariGrid()
        ' Ambil data dari database
        Dim dt As New DataTable

        Dim query As String
        Dim adapter As NpgsqlDataAdapter

        Using connection As New NpgsqlConnection(lokasi_data)
            connection.Open()

            ' The LEFT JOIN keeps rows that have no lookup. lookup_value is only non-null when
            ' v.t31 matches a t31.kode.
            query = "
            SELECT 
                v.t3,
                t31.kode AS lookup_value,
                v.isi_text,
                v.isi_memo,
                v.isi_numeric,
                v.isi_date,
                v.isi_time,
                v.isi_boolean
            FROM standart_job_reff_code v
            LEFT JOIN t31 ON v.t31 = t31.kode
            WHERE v.standart_job = @standart_job"

            Using cmd As New NpgsqlCommand(query, connection)
                cmd.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)

                adapter = New NpgsqlDataAdapter(cmd)
                adapter.Fill(dt)
            End Using
        End Using

        ' Loop semua control di PC2
        For Each ctrl As Control In PC2.Controls
            Dim ctrlName As String = ctrl.Name.Trim().ToUpper()
            ' Quotes in the name are doubled so the DataTable filter expression stays valid.
            Dim rows = dt.Select("t3 = '" & ctrlName.Replace("'", "''") & "'")

            If rows.Length = 0 Then
                ' Kosongkan nilai jika tidak ada datanya
                ClearControlValue(ctrl)
                Continue For
            End If

            ' When several rows match, only the first is used.
            Dim row As DataRow = rows(0)

            ' Ambil nilai pertama yang tidak kosong
            Dim val As Object = Nothing

            ' The first non-null column wins, in a fixed order: lookup, text, memo, numeric, date,
            ' time, boolean. The control's type is not checked here, so a row that has both
            ' isi_text and isi_numeric set passes the text value on, and SetControlValue converts
            ' it or clears the control.
            If Not IsDBNull(row("lookup_value")) Then
                val = row("lookup_value")
            ElseIf Not IsDBNull(row("isi_text")) Then
                val = row("isi_text")
            ElseIf Not IsDBNull(row("isi_memo")) Then
                val = row("isi_memo")
            ElseIf Not IsDBNull(row("isi_numeric")) Then
                val = row("isi_numeric")
            ElseIf Not IsDBNull(row("isi_date")) Then
                val = row("isi_date")
            ElseIf Not IsDBNull(row("isi_time")) Then
                val = row("isi_time")
            ElseIf Not IsDBNull(row("isi_boolean")) Then
                val = row("isi_boolean")
            End If

            ' Set nilai ke control
            SetControlValue(ctrl, val)
        Next
    End Sub


    ''' <summary>
    ''' TextEdit is tested last because DateEdit, TimeEdit, MemoEdit, SpinEdit and SearchLookUpEdit
    ''' all derive from it. Testing it first would send those editors into the plain-text branch.
    ''' </summary>
    Private Sub ClearControlValue(ctrl As Control)
        If TypeOf ctrl Is DateEdit Then
            CType(ctrl, DateEdit).EditValue = Nothing
        ElseIf TypeOf ctrl Is TimeEdit Then
            CType(ctrl, TimeEdit).EditValue = Nothing
        ElseIf TypeOf ctrl Is MemoEdit Then
            CType(ctrl, MemoEdit).Text = ""
        ElseIf TypeOf ctrl Is SpinEdit Then
            CType(ctrl, SpinEdit).EditValue = Nothing
        ElseIf TypeOf ctrl Is SearchLookUpEdit Then
            CType(ctrl, SearchLookUpEdit).EditValue = Nothing
        ElseIf TypeOf ctrl Is CheckEdit Then
            CType(ctrl, CheckEdit).Checked = False
        ElseIf TypeOf ctrl Is TextEdit Then
            CType(ctrl, TextEdit).Text = ""
        End If
    End Sub

    Private Sub SetControlValue(ctrl As Control, value As Object)

        ' A null value or DBNull clears the control in the same way as a missing row.
        If IsDBNull(value) OrElse value Is Nothing Then
            ClearControlValue(ctrl)
            Return
        End If

        If TypeOf ctrl Is DateEdit Then
            ' IsDate also accepts strings that can be read as a date, and CDate then converts
            ' them.
            If TypeOf value Is DateTime OrElse IsDate(value) Then
                CType(ctrl, DateEdit).EditValue = CDate(value)
            Else
                CType(ctrl, DateEdit).EditValue = Nothing
            End If
        ElseIf TypeOf ctrl Is TimeEdit Then
            Dim te = CType(ctrl, TimeEdit)

            ' Format waktu
            te.Properties.Mask.EditMask = "HH:mm:ss"
            te.Properties.Mask.UseMaskAsDisplayFormat = True

            If TypeOf value Is TimeSpan Then
                ' TimeEdit holds a DateTime, so a TimeSpan, which a time column can return, is
                ' attached to a fixed day. For example, 08:30:00 becomes 2000-01-01 08:30:00 and
                ' displays as 08:30:00.
                te.EditValue = New DateTime(2000, 1, 1).Add(CType(value, TimeSpan))
            ElseIf TypeOf value Is DateTime Then
                te.EditValue = CDate(value) ' Bisa juga ambil .TimeOfDay jika diperlukan
            ElseIf IsDate(value) Then
                te.EditValue = CDate(value)
            Else
                te.EditValue = Nothing
            End If

        ElseIf TypeOf ctrl Is MemoEdit Then
            CType(ctrl, MemoEdit).Text = value.ToString()
        ElseIf TypeOf ctrl Is SpinEdit Then
            If IsNumeric(value) Then
                ' Numeric strings are converted too, so "12.5" becomes the decimal 12.5.
                ' Non-numeric input clears the spinner.
                CType(ctrl, SpinEdit).EditValue = Convert.ToDecimal(value)
            Else
                CType(ctrl, SpinEdit).EditValue = Nothing
            End If
        ElseIf TypeOf ctrl Is SearchLookUpEdit Then
            CType(ctrl, SearchLookUpEdit).EditValue = value
        ElseIf TypeOf ctrl Is CheckEdit Then
            ' The box is checked when the text is TRUE in any letter case or exactly "1". A
            ' Boolean True prints as "True" and so matches, and every other value leaves it
            ' unchecked.
            CType(ctrl, CheckEdit).Checked = (value.ToString().Trim().ToUpper() = "TRUE" Or value.ToString().Trim() = "1")
        ElseIf TypeOf ctrl Is TextEdit Then
            CType(ctrl, TextEdit).Text = value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' The save is chosen by the selected tab. Index 0 runs simpan1, index 1 runs simpan2, and any
    ''' other index saves nothing. BukaKoneksi runs before either save.
    ''' </summary>
    Private Sub tombol_submit_Click(sender As Object, e As EventArgs) Handles tombol_submit.Click
        BukaKoneksi()
        If XTC.SelectedTabPageIndex = 0 Then simpan1()
        If XTC.SelectedTabPageIndex = 1 Then simpan2()
    End Sub

End Class
