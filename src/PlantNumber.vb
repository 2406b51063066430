' Maintains the per-equipment-class definition of up to six plant number levels, each with a name,
' size, mandatory flag, validation flag and an optional plant code. The first grid lists the
' classes, and viewing one stores its code and loads that class's levels into the second grid and
' the plant code lookup. The third grid shows the plant_code1 rows for the plant code on the
' focused level row. Saving validates the level rows and replaces the class's single plant_number
' row by deleting it and inserting a new one. Loading and saving first check a per-user, per-form
' permission row in s_ja, except for the postgres login.
Imports Npgsql
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Repository
Imports MyApp.Shared

Public Class PlantNumber
    ''' <summary>
    ''' One connection is shared by every query on the form. It is created in koneksi and reopened
    ''' by BukaKoneksi before each use, so koneksi must run before any loader.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand

    Dim lokasi_data As String

    ''' <summary>
    ''' Holds the assembly name joined to the form name, for example the assembly name plus
    ''' ".PlantNumber". It is the kode2 key used to find this form's permission row in s_ja.
    ''' </summary>
    Dim frm As String = ""
    Dim kode_awal As String = ""

    ''' <summary>
    ''' Code of the class chosen with tombol_view. It stays empty until a class is viewed. aturD2
    ''' filters by it, and Simpan refuses to save while it is empty.
    ''' </summary>
    Dim kode_eq_class As String = ""
    ''' <summary>
    ''' Closes the connection if it is open and then opens it again, so every caller starts on a
    ''' freshly opened connection. A permission reader left open by the previous query ends when the
    ''' connection closes.
    ''' </summary>
    Private Sub BukaKoneksi()
        If (myConnection.State = ConnectionState.Open) Then
            myConnection.Close()
        End If
        If (myConnection.State = ConnectionState.Closed) Then
            myConnection.Open()
        End If
    End Sub
    Private Sub user1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If (myConnection.State = ConnectionState.Open) Then
            myConnection.Close()
        End If
    End Sub
    ''' <summary>
    ''' The order matters: frm must be set before aturD1 runs its permission lookup, and koneksi
    ''' must create the connection before aturD1 opens it.
    ''' </summary>
    Private Sub user1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        frm = Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name

        koneksi()

        aturD1()

        Me.KeyPreview = True
        ' Stays in effect for the rest of Load, so a layout that was never saved to the registry
        ' does not stop the form from opening.
        On Error Resume Next
        D1View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        D2View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD2")
        D3View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD3")
        LC.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
    End Sub
    ''' <summary>
    ''' Writes the three grid view layouts and the layout control under the same four registry keys
    ''' that Load restores from.
    ''' </summary>
    Private Sub tombol_save_layout_rev_Click(sender As Object, e As EventArgs) Handles tombol_save_layout_rev.Click
        D1View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        D2View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD2")
        D3View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD3")
        LC.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")

        MsgBox("Layout has been saved successfully!", MsgBoxStyle.Information, "Success")
    End Sub
    ''' <summary>
    ''' Errors are ignored so that a key that was never saved, and so cannot be deleted, does not
    ''' stop the others from being removed.
    ''' </summary>
    Private Sub tombol_reset_layout_rev_Click(sender As Object, e As EventArgs) Handles tombol_reset_layout_rev.Click
        On Error Resume Next
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD2")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD3")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")

        MsgBox("Layout has been reset. Please close and reopen the form.", MsgBoxStyle.Information, "Information")
        ' The layouts are only restored in Load, so the form closes here and the defaults take
        ' effect when it is opened again.
        Me.Close()
    End Sub
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Fills the plant code lookup S1. Each entry shows "kode - keterangan", and the kode is stored
    ''' as the value.
    ''' </summary>
    Private Sub S1x()
        ' Clearing the lookup first means a user without view rights sees an empty list rather
        ' than the previous class's list.
        S1.DataSource = Nothing

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim reader As NpgsqlDataReader
            reader = CMD.ExecuteReader(CommandBehavior.Default)
            ' Access is denied if there is no s_ja row for the current database user and this
            ' form, or if the row's view1 is false.
            If reader.Read Then
                If reader.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Try
            BukaKoneksi()
            Dim sdax As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan " & "
                from plant_code order by kode asc", myConnection)
            Dim objReader As New DataSet
            sdax.Fill(objReader, "sales")
            S1.DataSource = objReader.Tables("sales")
            S1.DisplayMember = "keterangan"
            S1.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Unlike the grid loaders, this method closes the connection once the lookup is
            ' filled, whether or not the query failed.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads every equipment class into D1 after the same view1 permission check used by S1x. If
    ''' the check fails, D1 is left unfilled.
    ''' </summary>
    Private Sub aturD1()
        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim reader As NpgsqlDataReader
            reader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("view1") = False Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        BukaKoneksi()
        Dim sda As New NpgsqlDataAdapter("select kode, keterangan from eq_class order by kode asc", myConnection)
        Dim objDs As New DataSet
        sda.Fill(objDs, "jenis_kertas")
        D1.DataSource = objDs.Tables("jenis_kertas")

        D1View.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Loads the saved levels for kode_eq_class, ordered by level1 so that grid rows 0 to 5 line up
    ''' with levels 1 to 6 when Simpan reads them by position.
    ''' </summary>
    Private Sub aturD2()
        BukaKoneksi()
        Dim sda As New NpgsqlDataAdapter("select * from v_plant_number " & "
            where kode_eq_class = @kode_eq_class order by level1 asc", myConnection)
        sda.SelectCommand.Parameters.AddWithValue("kode_eq_class", kode_eq_class)
        Dim objDs As New DataSet
        sda.Fill(objDs, "jenis_kertas")
        D2.DataSource = objDs.Tables("jenis_kertas")

        D2View.BestFitColumns()

        ' When the class has no saved definition, or no class has been chosen yet, the grid gets
        ' six editable placeholder rows instead.
        If D2View.DataRowCount = "0" Then
            BukaKoneksi()
            ' generate_series(1, 6) gives one row for each level, numbered 1 to 6, with an empty
            ' name, size 0, both flags false and an empty plant code. These column names match
            ' what Simpan reads.
            Dim sdQ As New NpgsqlDataAdapter("select  " & "
                gs:: integer as level1,
                '':: text as plan_name,
                '0':: integer as size1,
                false:: boolean as mand,
                false:: boolean as valid1,
                '':: text as plant_code
            from generate_series(1, 6) as gs;", myConnection)
            Dim obmQ As New DataSet
            sdQ.Fill(obmQ, "jenis_kertas")
            D2.DataSource = obmQ.Tables("jenis_kertas")
            D2View.BestFitColumns()
        End If
    End Sub

    ''' <summary>
    ''' Shows the plant_code1 rows whose plant_code matches the focused level row in D2.
    ''' </summary>
    Private Sub aturD3()
        Dim focusedPlan As DataRow = D2View.GetFocusedDataRow()
        ' With no focused row in D2, the query runs with an empty plant code.
        Dim plantCode As String = If(focusedPlan Is Nothing, "", focusedPlan("plant_code").ToString)
        Dim sst As String = "select * from plant_code1 " & "
            where plant_code = @plant_code;"

        BukaKoneksi()
        Dim sda As New NpgsqlDataAdapter(sst, myConnection)
        sda.SelectCommand.Parameters.AddWithValue("plant_code", plantCode)
        Dim objDs As New DataSet
        sda.Fill(objDs, "jenis_kertas")
        D3.DataSource = objDs.Tables("jenis_kertas")

        D3View.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Validates the level rows in D2, then replaces the plant_number row for kode_eq_class and
    ''' reloads D2. The save permission comes from the simpan column of s_ja.
    ''' </summary>
    Private Sub Simpan()
        ' Any runtime error, including a failed query, jumps to hell, which shows the error text
        ' and saves nothing further.
        On Error GoTo hell

        If GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim reader As NpgsqlDataReader
            reader = CMD.ExecuteReader(CommandBehavior.Default)
            If reader.Read Then
                If reader.Item("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If kode_eq_class = "" Then
            XtraMessageBox.Show("Unable To Process, No Class Selected")
            Exit Sub
        End If

        If D2View.DataRowCount = "0" Then
            XtraMessageBox.Show("Unable To Process, Empty Plant Number List")
            Exit Sub
        Else
            ' Rows with a blank plan_name are skipped here. Their values are replaced with
            ' defaults further down.
            For i As Integer = 0 To D2View.DataRowCount - 1
                If D2View.GetRowCellValue(i, "plan_name").ToString <> "" Then
                    ' Commas are stripped before Val, so "1,0" becomes 10 and passes, while "12"
                    ' or "0" are rejected. The check is on the size value itself, which must be
                    ' between 1 and 10.
                    If Val(D2View.GetRowCellValue(i, "size1").ToString.Replace(",", "")) <= 0 Then
                        XtraMessageBox.Show("Size Must Be Filled In")
                        Exit Sub
                    End If

                    If Val(D2View.GetRowCellValue(i, "size1").ToString.Replace(",", "")) > 10 Then
                        XtraMessageBox.Show("Maximum Size 10 Characters")
                        Exit Sub
                    End If

                    If D2View.GetRowCellValue(i, "mand").ToString = "" Then
                        XtraMessageBox.Show("Mandatory Must Be Filled In")
                        Exit Sub
                    End If

                    If D2View.GetRowCellValue(i, "valid1").ToString = "" Then
                        XtraMessageBox.Show("Validation Must Be Filled In")
                        Exit Sub
                    End If

                    ' A level that has validation switched on must name a plant code. A level
                    ' without validation must leave the plant code empty.
                    If D2View.GetRowCellValue(i, "valid1") = True Then
                        If D2View.GetRowCellValue(i, "plant_code").ToString = "" Then
                            XtraMessageBox.Show("Plant Code Must Be Filled In")
                            Exit Sub
                        End If
                    Else
                        If D2View.GetRowCellValue(i, "plant_code").ToString <> "" Then
                            XtraMessageBox.Show("Plant Code May Be Left Blank")
                            Exit Sub
                        End If
                    End If
                End If
            Next
        End If

        ' Makes sure the filled levels have no gaps. Levels 2 to 6 that have a name need a row one
        ' level lower that also has a name.
        For i As Integer = 0 To D2View.DataRowCount - 1
            Dim lv1 As String = D2View.GetRowCellValue(i, "level1").ToString()
            Dim plant1 As String = D2View.GetRowCellValue(i, "plan_name").ToString()

            ' Konversi aman supaya VS tidak bingung
            Dim lv1Int As Integer = 0
            ' Rows whose level1 is not an integer are left out of this check.
            If Integer.TryParse(lv1, lv1Int) Then
                Dim lv1Val As Integer = Convert.ToInt32(lv1)

                If lv1Val >= 2 AndAlso lv1Val <= 6 AndAlso Not String.IsNullOrWhiteSpace(plant1) Then

                    Dim hasPrev As Boolean = False

                    ' Searches every row for level N-1 rather than the row just before it. For
                    ' example, if level 3 has a name but level 2 does not, the loop finds no match
                    ' and the save stops with a message naming levels 2 and 3.
                    For prev As Integer = 0 To D2View.DataRowCount - 1
                        Dim lv1Prev As String = D2View.GetRowCellValue(prev, "level1").ToString()
                        Dim plantPrev As String = D2View.GetRowCellValue(prev, "plan_name").ToString()

                        If lv1Prev = (lv1Val - 1).ToString() AndAlso Not String.IsNullOrWhiteSpace(plantPrev) Then
                            hasPrev = True
                            Exit For
                        End If
                    Next

                    If Not hasPrev Then
                        MessageBox.Show(String.Format("Please fill in the Plan Name for Level {0} " & "
                            before entering it for Level {1}.", lv1Val - 1, lv1Val),
                                    "Validation",
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Exit Sub
                    End If
                End If
            End If
        Next

        Dim lv1_size, lv2_size, lv3_size, lv4_size, lv5_size, lv6_size As Integer
        Dim lv1_mand, lv2_mand, lv3_mand, lv4_mand, lv5_mand, lv6_mand As Boolean
        Dim lv1_valid, lv2_valid, lv3_valid, lv4_valid, lv5_valid, lv6_valid As Boolean
        ' The table values are Object so that a level without validation can send DBNull, which
        ' stores NULL, instead of a string.
        Dim lv1_table, lv2_table, lv3_table, lv4_table, lv5_table, lv6_table As Object

        '---
        lv1_size = "0"
        lv2_size = "0"
        lv3_size = "0"
        lv4_size = "0"
        lv5_size = "0"
        lv6_size = "0"

        lv1_mand = False
        lv2_mand = False
        lv3_mand = False
        lv4_mand = False
        lv5_mand = False
        lv6_mand = False

        lv1_valid = False
        lv2_valid = False
        lv3_valid = False
        lv4_valid = False
        lv5_valid = False
        lv6_valid = False

        ' Defaults for levels whose row has no name: size 0, both flags false and a NULL table.
        lv1_table = DBNull.Value
        lv2_table = DBNull.Value
        lv3_table = DBNull.Value
        lv4_table = DBNull.Value
        lv5_table = DBNull.Value
        lv6_table = DBNull.Value


        ' Rows are mapped to levels by their position in the grid (row 0 is level 1, row 5 is
        ' level 6), not by the level1 value. Only named rows overwrite the defaults.
        For j As Integer = 0 To 5
            If j = 0 And D2View.GetRowCellValue(j, "plan_name").ToString() <> "" Then
                ' The size text is turned back into an Integer by Visual Basic's implicit
                ' conversion when it is assigned to the Integer variable.
                lv1_size = D2View.GetRowCellValue(j, "size1").ToString()
                lv1_mand = D2View.GetRowCellValue(j, "mand")
                lv1_valid = D2View.GetRowCellValue(j, "valid1")
                If D2View.GetRowCellValue(j, "valid1") = True Then
                    lv1_table = D2View.GetRowCellValue(j, "plant_code").ToString()
                End If
            End If
            If j = 1 And D2View.GetRowCellValue(j, "plan_name").ToString() <> "" Then
                lv2_size = D2View.GetRowCellValue(j, "size1").ToString()
                lv2_mand = D2View.GetRowCellValue(j, "mand")
                lv2_valid = D2View.GetRowCellValue(j, "valid1")
                If D2View.GetRowCellValue(j, "valid1") = True Then
                    lv2_table = D2View.GetRowCellValue(j, "plant_code").ToString()
                End If
            End If
            If j = 2 And D2View.GetRowCellValue(j, "plan_name").ToString() <> "" Then
                lv3_size = D2View.GetRowCellValue(j, "size1").ToString()
                lv3_mand = D2View.GetRowCellValue(j, "mand")
                lv3_valid = D2View.GetRowCellValue(j, "valid1")
                If D2View.GetRowCellValue(j, "valid1") = True Then
                    lv3_table = D2View.GetRowCellValue(j, "plant_code").ToString()
                End If
            End If
            If j = 3 And D2View.GetRowCellValue(j, "plan_name").ToString() <> "" Then
                lv4_size = D2View.GetRowCellValue(j, "size1").ToString()
                lv4_mand = D2View.GetRowCellValue(j, "mand")
                lv4_valid = D2View.GetRowCellValue(j, "valid1")
                If D2View.GetRowCellValue(j, "valid1") = True Then
                    lv4_table = D2View.GetRowCellValue(j, "plant_code").ToString()
                End If
            End If
            If j = 4 And D2View.GetRowCellValue(j, "plan_name").ToString() <> "" Then
                lv5_size = D2View.GetRowCellValue(j, "size1").ToString()
                lv5_mand = D2View.GetRowCellValue(j, "mand")
                lv5_valid = D2View.GetRowCellValue(j, "valid1")
                If D2View.GetRowCellValue(j, "valid1") = True Then
                    lv5_table = D2View.GetRowCellValue(j, "plant_code").ToString()
                End If
            End If
            If j = 5 And D2View.GetRowCellValue(j, "plan_name").ToString() <> "" Then
                lv6_size = D2View.GetRowCellValue(j, "size1").ToString()
                lv6_mand = D2View.GetRowCellValue(j, "mand")
                lv6_valid = D2View.GetRowCellValue(j, "valid1")
                If D2View.GetRowCellValue(j, "valid1") = True Then
                    lv6_table = D2View.GetRowCellValue(j, "plant_code").ToString()
                End If
            End If
        Next

        ' The delete and the insert are sent as one command text in one ExecuteNonQuery call, so
        ' the class always ends up with a single plant_number row built from the current grid.
        BukaKoneksi()
        Dim sq As String = "delete from plant_number where kode_eq_class = @kode_eq_class;"
        sq = sq & (ControlChars.NewLine & "INSERT INTO plant_number (kode_eq_class,
                lv1_name, lv2_name, lv3_name, lv4_name, lv5_name, lv6_name,
                lv1_size, lv2_size, lv3_size, lv4_size, lv5_size, lv6_size,
                lv1_mand, lv2_mand, lv3_mand, lv4_mand, lv5_mand, lv6_mand,
                lv1_valid, lv2_valid, lv3_valid, lv4_valid, lv5_valid, lv6_valid,
                lv1_table, lv2_table, lv3_table, lv4_table, lv5_table, lv6_table)
        VALUES (@kode_eq_class,
                @lv1_name, @lv2_name, @lv3_name, @lv4_name, @lv5_name, @lv6_name,
                @lv1_size, @lv2_size, @lv3_size, @lv4_size, @lv5_size, @lv6_size,
                @lv1_mand, @lv2_mand, @lv3_mand, @lv4_mand, @lv5_mand, @lv6_mand,
                @lv1_valid, @lv2_valid, @lv3_valid, @lv4_valid, @lv5_valid, @lv6_valid,
                @lv1_table, @lv2_table, @lv3_table, @lv4_table, @lv5_table, @lv6_table);")

        CMD = New NpgsqlCommand(sq, myConnection)
        CMD.Parameters.AddWithValue("kode_eq_class", kode_eq_class)
        ' The level names are read straight from grid rows 0 to 5. Unlike the other columns, they
        ' are not swapped for defaults, so a blank name is stored as an empty string.
        CMD.Parameters.AddWithValue("lv1_name", D2View.GetRowCellValue(0, "plan_name").ToString())
        CMD.Parameters.AddWithValue("lv2_name", D2View.GetRowCellValue(1, "plan_name").ToString())
        CMD.Parameters.AddWithValue("lv3_name", D2View.GetRowCellValue(2, "plan_name").ToString())
        CMD.Parameters.AddWithValue("lv4_name", D2View.GetRowCellValue(3, "plan_name").ToString())
        CMD.Parameters.AddWithValue("lv5_name", D2View.GetRowCellValue(4, "plan_name").ToString())
        CMD.Parameters.AddWithValue("lv6_name", D2View.GetRowCellValue(5, "plan_name").ToString())
        CMD.Parameters.AddWithValue("lv1_size", lv1_size)
        CMD.Parameters.AddWithValue("lv2_size", lv2_size)
        CMD.Parameters.AddWithValue("lv3_size", lv3_size)
        CMD.Parameters.AddWithValue("lv4_size", lv4_size)
        CMD.Parameters.AddWithValue("lv5_size", lv5_size)
        CMD.Parameters.AddWithValue("lv6_size", lv6_size)
        CMD.Parameters.AddWithValue("lv1_mand", lv1_mand)
        CMD.Parameters.AddWithValue("lv2_mand", lv2_mand)
        CMD.Parameters.AddWithValue("lv3_mand", lv3_mand)
        CMD.Parameters.AddWithValue("lv4_mand", lv4_mand)
        CMD.Parameters.AddWithValue("lv5_mand", lv5_mand)
        CMD.Parameters.AddWithValue("lv6_mand", lv6_mand)
        CMD.Parameters.AddWithValue("lv1_valid", lv1_valid)
        CMD.Parameters.AddWithValue("lv2_valid", lv2_valid)
        CMD.Parameters.AddWithValue("lv3_valid", lv3_valid)
        CMD.Parameters.AddWithValue("lv4_valid", lv4_valid)
        CMD.Parameters.AddWithValue("lv5_valid", lv5_valid)
        CMD.Parameters.AddWithValue("lv6_valid", lv6_valid)
        CMD.Parameters.AddWithValue("lv1_table", lv1_table)
        CMD.Parameters.AddWithValue("lv2_table", lv2_table)
        CMD.Parameters.AddWithValue("lv3_table", lv3_table)
        CMD.Parameters.AddWithValue("lv4_table", lv4_table)
        CMD.Parameters.AddWithValue("lv5_table", lv5_table)
        CMD.Parameters.AddWithValue("lv6_table", lv6_table)
        CMD.ExecuteNonQuery()

        MsgBox("Success", MsgBoxStyle.OkOnly)

        ' Reloads D2 from v_plant_number so the grid shows what was just saved.
        aturD2()

        Exit Sub
hell:
        XtraMessageBox.Show(Err.Description)
    End Sub

    Private Sub tombol_simpan_rev_Click(sender As Object, e As EventArgs) Handles tombol_simpan.Click
        Simpan()
    End Sub

    ''' <summary>
    ''' Reloads all three grids. D2 uses the class that was last viewed, and D3 uses whichever D2
    ''' row has focus after the reload.
    ''' </summary>
    Private Sub tombol_refresh_rev_Click(sender As Object, e As EventArgs) Handles tombol_refresh_rev.Click
        aturD1()

        aturD2()

        aturD3()

    End Sub

    ''' <summary>
    ''' Load sets KeyPreview, so the form sees these keys before the focused control does. F1 saves
    ''' and F5 refreshes, the same as the buttons.
    ''' </summary>
    Private Sub custRev_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Simpan()
        End If

        If e.KeyCode = Keys.F5 Then
            aturD1()

            aturD2()

            aturD3()

        End If
    End Sub

    ''' <summary>
    ''' Remembers the focused class's code, which aturD2 and Simpan read later. Nothing happens if
    ''' no class row has focus.
    ''' </summary>
    Private Sub tombol_view_Click(sender As Object, e As EventArgs) Handles tombol_view.Click
        Dim focusedClass As DataRow = D1View.GetFocusedDataRow()
        If focusedClass Is Nothing Then Exit Sub
        kode_eq_class = focusedClass("kode").ToString

        aturD2()

        ' The plant code lookup is refilled every time a class is viewed.
        S1x()
    End Sub

    ''' <summary>
    ''' Loads D3 for the D2 row that currently has focus.
    ''' </summary>
    Private Sub tombol_view_plan_Click(sender As Object, e As EventArgs) Handles tombol_view_plan.Click
        aturD3()
    End Sub

End Class
