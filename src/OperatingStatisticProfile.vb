' Maintains the statistic profiles of one EGI. The EGI lookup drives a grid of its egi_statistic
' rows, and buttons insert a row, delete the focused row or mark it as the EGI's primary
' statistic. Load builds the shared connection and the form key frm, then sets mulai so that later
' EGI changes refresh the grid through aturD1. Every read, write and lookup first checks the
' current database user's s_ja row for this form, unless the configured user is postgres. Most
' queries run on one shared connection that BukaKoneksi reopens before each use; only the insert
' opens its own.
Imports DevExpress.XtraEditors
Imports Npgsql
Imports MyApp.Shared.GlobalConfig

Public Class OperatingStatisticProfile

    ''' <summary>
    ''' Shared connection for the permission checks, grid load, lookups, delete and primary update.
    ''' It is created in koneksi during Load, so it is Nothing before then.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Command object reused by each permission check and by the delete and primary updates; each
    ''' use replaces the previous command.
    ''' </summary>
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String

    ''' <summary>
    ''' Form key matched against s_ja.kode2, built in Load as the assembly name, a dot, then the
    ''' form's Name.
    ''' </summary>
    Dim frm As String = ""
    Dim kode_awal As String = ""
    ''' <summary>
    ''' Stays "1" until Load finishes, so EGI_EditValueChanged cannot query through a connection
    ''' that does not exist yet; Load then sets "2".
    ''' </summary>
    Dim mulai As String = "1"

    ''' <summary>
    ''' Closes the shared connection if it is open and opens it again, so each query starts on a
    ''' freshly opened connection. Closing also ends any reader that an earlier permission check
    ''' left open on it, which would otherwise block the next command.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub

    ''' <summary>
    ''' Closes the shared connection when the form closes; the insert's own connection was already
    ''' disposed when its Using block ended.
    ''' </summary>
    Private Sub user1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

    Private Sub user1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name

        koneksi()

        mulai = "2"

    End Sub

    ''' <summary>
    ''' Only stores the connection string and builds the connection; BukaKoneksi opens it later.
    ''' </summary>
    Private Sub koneksi()
        Dim conn As NpgsqlConnection

        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        conn = New NpgsqlConnection(lokasi_data)

        myConnection = conn
    End Sub

    ''' <summary>
    ''' Refills grid D1 with the selected EGI's statistic rows, each joined to its eq_warranty row
    ''' for the description. The grid is left unchanged if the user lacks view1 rights or has no
    ''' s_ja row for this form.
    ''' </summary>
    Private Sub aturD1()
        Dim d_set As DataSet
        Dim da As NpgsqlDataAdapter

        'SUPERUSER
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            ' One s_ja row per database user and form; its boolean columns view1, simpan and hapus
            ' gate viewing, saving and erasing.
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read Then
                If dr("view1") = False Then
                    Exit Sub
                Else

                End If
            Else
                Exit Sub
            End If
        End If


        BukaKoneksi()
        da = New NpgsqlDataAdapter("select egi_statistic.egi,
	        egi_statistic.statistic_type,
	        eq_warranty.keterangan as description,
	        egi_statistic.di,
	        egi_statistic.days_for_average,
	        egi_statistic.max_days,
	        egi_statistic.primary_statistic,
            egi_statistic.id,
            egi_statistic.max_statistic
        from egi_statistic
	        join eq_warranty on egi_statistic.statistic_type = eq_warranty.kode
        where egi_statistic.egi = @egi", myConnection)
        ' Appending "" turns an unset EGI (Nothing) into a string, so the parameter is never
        ' Nothing.
        da.SelectCommand.Parameters.AddWithValue("egi", EGI.EditValue & "")
        d_set = New DataSet
        da.Fill(d_set, "jenis_kertas")
        ' The table name jenis_kertas only serves as the key to fetch the table back out of the
        ' DataSet.
        D1.DataSource = (d_set.Tables("jenis_kertas"))


        D1View.BestFitColumns()


    End Sub

    ''' <summary>
    ''' Clears the entry fields after a save but leaves EGI set, so the following aturD1 still shows
    ''' that EGI's rows; focus then returns to EGI.
    ''' </summary>
    Private Sub Kosong()
        STATISTIC_TYPE.EditValue = Nothing
        DIRECT_INFERRED.Text = ""
        DAYS_FOR_AVERAGE.Text = "0"
        MAX_DAYS.Text = ""
        MAX_STATISTIC.Text = "0"
        EGI.Select()
    End Sub

    Private Sub Simpan()
        ' Set before the permission check, so any error from the check, the validation or the
        ' insert ends at Hell and is shown in a message box.
        On Error GoTo Hell

        'SUPERUSER
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim dr_x As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr_x.Read Then
                If dr_x("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else

                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        If EGI.Text = "" Then
            MsgBox("CHOSEE EGI")
            Exit Sub
        End If

        If STATISTIC_TYPE.Text = "" Then
            MsgBox("CHOSEE STATISTIC TYPE")
            Exit Sub
        End If

        If DIRECT_INFERRED.Text = "" Then
            MsgBox("CHOSEE DIRECT / INFERRED")
            Exit Sub
        End If

        ' Compared as text, not as numbers: "" and "0" sort at or below "0" and are rejected,
        ' while "7" or "12" pass.
        If DAYS_FOR_AVERAGE.Text <= "0" Then
            MsgBox("FILL DAYS FOR AVERAGE")
            Exit Sub
        End If

        If MAX_DAYS.Text <= "0" Then
            MsgBox("FILL MAXIMUM DAYS")
            Exit Sub
        End If

        Dim sqlstr = "INSERT INTO egi_statistic (
                egi, id, statistic_type, di, days_for_average, max_days, max_statistic
            ) VALUES (
                @egi, @id, @statistic_type, @di, @days_for_average, @max_days, @max_statistic);"

        ' The insert uses its own connection built from lokasi_data, opened here and disposed when
        ' the Using block ends, not the shared one.
        Using npgsqlConnection As NpgsqlConnection = New NpgsqlConnection(lokasi_data)
            npgsqlConnection.Open()

            Using insertCommand As NpgsqlCommand =
                         New NpgsqlCommand(sqlstr,
                                           npgsqlConnection)


                insertCommand.Parameters.AddWithValue("egi", EGI.EditValue)
                ' The row id is the EGI code followed by the statistic type code; for example,
                ' "E1" and "T2" give "E1T2". Delete and primary later find the row by this id.
                insertCommand.Parameters.AddWithValue("id", EGI.EditValue & STATISTIC_TYPE.EditValue)
                insertCommand.Parameters.AddWithValue("statistic_type", STATISTIC_TYPE.EditValue)
                ' Only the first character of the Direct/Inferred choice is stored; for example,
                ' "Direct" gives "D".
                insertCommand.Parameters.AddWithValue("di", Microsoft.VisualBasic.Left(DIRECT_INFERRED.Text, 1))
                ' A blank or non-numeric days field makes its conversion throw before the insert
                ' runs; a blank Max Statistic counts as 0.
                insertCommand.Parameters.AddWithValue("days_for_average", Convert.ToInt32(DAYS_FOR_AVERAGE.Text))
                insertCommand.Parameters.AddWithValue("max_days", Convert.ToInt32(MAX_DAYS.Text))
                insertCommand.Parameters.AddWithValue("max_statistic", Convert.ToDecimal(Val(MAX_STATISTIC.Text)))

                insertCommand.ExecuteNonQuery()

                MsgBox("Success")

                Kosong()

                ' Reloads the grid for the EGI that is still selected, so the new row appears.
                aturD1()
            End Using
        End Using

        Exit Sub
Hell:
        XtraMessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Deletes the grid's focused row by its id, after the hapus right check and a Yes/No
    ''' confirmation.
    ''' </summary>
    Private Sub tombol_hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.Click
        'SUPERUSER
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim dr_x As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr_x.Read Then
                If dr_x("hapus") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else

                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        Dim jawab As String

        ' Set only after the permission check, so errors from the check itself are not caught by
        ' Hell.
        On Error GoTo Hell

        jawab = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If jawab = vbYes Then
            BukaKoneksi()
            Dim sqlstr = "delete from egi_statistic where id = @id;"
            CMD = New NpgsqlCommand(sqlstr, myConnection)
            ' With no focused row, GetFocusedDataRow yields Nothing, this lookup throws, and Hell
            ' shows the error.
            CMD.Parameters.AddWithValue("id", D1View.GetFocusedDataRow()("id").ToString)
            CMD.ExecuteNonQuery()

            MsgBox("Erase Data Successfully")
            aturD1()


        End If
        Exit Sub
Hell:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Reloads the grid whenever EGI changes after Load has finished.
    ''' </summary>
    Private Sub EGI_EditValueChanged(sender As Object, e As EventArgs) Handles EGI.EditValueChanged
        If mulai = "1" Then
            Exit Sub
        End If
        aturD1()
    End Sub

    Private Sub STATISTIC_TYPE_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles STATISTIC_TYPE.QueryPopUp
        ' Cleared first, so a user without view1 rights gets an empty list instead of data left
        ' over from an earlier popup.
        STATISTIC_TYPE.Properties.DataSource = Nothing

        'SUPERUSER
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim dr_x As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr_x.Read Then
                If dr_x("view1") = False Then
                    Exit Sub
                Else

                End If
            Else
                Exit Sub
            End If
        End If


        Try
            BukaKoneksi()

            ' Each item shows code and description; for example, kode "T2" with keterangan "Hours"
            ' displays as "T2 - Hours", while the stored value is kode alone.
            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from eq_warranty order by kode asc", myConnection)
            Dim ds As New DataSet()
            adapter.Fill(ds, "sales")

            STATISTIC_TYPE.Properties.DataSource = ds.Tables("sales")
            STATISTIC_TYPE.Properties.DisplayMember = "keterangan"
            STATISTIC_TYPE.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Closes the shared connection after the lookup; later callers reopen it through
            ' BukaKoneksi.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub

    Private Sub EGI_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles EGI.QueryPopUp
        ' Same pattern as STATISTIC_TYPE_QueryPopUp, but the list comes from egi_level.
        EGI.Properties.DataSource = Nothing

        'SUPERUSER
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim dr_x As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr_x.Read Then
                If dr_x("view1") = False Then
                    Exit Sub
                Else

                End If
            Else
                Exit Sub
            End If
        End If


        Try
            BukaKoneksi()

            Dim adapter As New NpgsqlDataAdapter("Select kode, CONCAT(kode, ' - ', keterangan) as keterangan
                    from egi_level order by kode asc", myConnection)
            Dim ds As New DataSet()
            adapter.Fill(ds, "sales")

            EGI.Properties.DataSource = ds.Tables("sales")
            EGI.Properties.DisplayMember = "keterangan"
            EGI.Properties.ValueMember = "kode"

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    Private Sub tombol_simpan_Click(sender As Object, e As EventArgs) Handles tombol_simpan.Click
        Simpan()
    End Sub

    ''' <summary>
    ''' Marks the focused row as the EGI's primary statistic, after the simpan right check and a
    ''' confirmation.
    ''' </summary>
    Private Sub tombol_primary_Click(sender As Object, e As EventArgs) Handles tombol_primary.Click
        'SUPERUSER
        If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then

        Else
            BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", frm)
            Dim dr_x As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr_x.Read Then
                If dr_x("simpan") = False Then
                    XtraMessageBox.Show("Access Locked")
                    Exit Sub
                Else

                End If
            Else
                XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If

        Dim jawab As String

        On Error GoTo Hell

        jawab = MsgBox("Set to Primary Statistic ?", MsgBoxStyle.YesNo, "Pesan")
        If jawab = vbYes Then
            BukaKoneksi()
            ' Both statements run in one command and in this order: first every row of the EGI is
            ' cleared, then the focused row is set. When that row belongs to the selected EGI, it
            ' ends up as the EGI's only primary row. Swapping the statements would clear the flag
            ' just set.
            Dim sqlstr = "update egi_statistic set primary_statistic = false where egi = @egi;"
            sqlstr += vbCrLf & "update egi_statistic set primary_statistic = true where id = @id;"
            CMD = New NpgsqlCommand(sqlstr, myConnection)
            ' Same Nothing-to-string guard as in aturD1.
            CMD.Parameters.AddWithValue("egi", EGI.EditValue & "")
            CMD.Parameters.AddWithValue("id", D1View.GetFocusedDataRow()("id").ToString)
            CMD.ExecuteNonQuery()

            MsgBox("Success")
            aturD1()


        End If
        Exit Sub
Hell:
        MsgBox(Err.Description)
    End Sub
End Class
