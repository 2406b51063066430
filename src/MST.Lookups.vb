' Fills the four lookup editors of the MST form, each from its own code table, after checking the
' user's right to view. On load, the form builds its key in frm and creates the shared connection,
' then calls the four loaders in a fixed order; every loader reuses the same myConnection and CMD
' fields. For any user other than "postgres", a loader first looks for the s_ja row matching the
' database's current_user and frm. It returns with its editor left unbound when that row is absent
' or its view1 is False. Otherwise it fills a new DataSet and binds the editor to show "kode -
' keterangan" while storing kode as the value.
Imports Npgsql
Imports DevExpress.Utils
Imports MyApp.Shared

Partial Public Class MST
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes an open connection and reopens it, so each caller starts on a freshly opened
    ''' connection. Closing also ends any reader still open on it from an earlier permission check.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub

    ''' <summary>
    ''' Only builds the connection object from the shared connection string. Nothing opens it until
    ''' BukaKoneksi runs, so this must run before any loader.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub MST_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This is the key matched against s_ja.kode2. For an assembly named App and a form named
        ' MST it gives "App.MST".
        frm = Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        Call koneksi()
        Me.XTC.SelectedTabPageIndex = 0
        Me.EXPIRED_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EXPIRED_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.EXPIRED_DATE.EditValue = Date.Now
        ' The date editor starts empty and shows the dd-MMM-yyyy mask once a date is entered.
        Me.EXPIRED_DATE.EditValue = Nothing

        Call panggilWorkGroup()
        Call panggilStandartJob()
        Call panggilJobDesc()
        Call panggilStatistic()
    End Sub

    Private Sub panggilWorkGroup()
        ' The editor is cleared first, so a denied or failed load leaves no stale rows in it.
        Me.WORK_GROUP.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            ' A missing row counts as no right to view, the same as a view1 of False.
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()
            Dim da As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, concat(kode, ' - ', keterangan) as keterangan
                from work_group order by kode asc", myConnection)
            Dim ds As DataSet = New DataSet
            ' Each call uses a new DataSet, so reusing the table name "sales" in every loader does
            ' not collide.
            da.Fill(ds, "sales")
            Me.WORK_GROUP.Properties.DataSource = ds.Tables("sales")
            ' Shown text such as "WG1 - Mechanic" comes from the concat, while the selected value
            ' stays the bare kode.
            Me.WORK_GROUP.Properties.DisplayMember = "keterangan"
            Me.WORK_GROUP.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally

            ' This runs after both success and error, so the next loader's BukaKoneksi finds the
            ' connection closed.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()

        End Try
    End Sub

    Private Sub panggilStandartJob()
        Me.STANDART_JOB_NO.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()
            Dim da As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, concat(kode, ' - ', keterangan) as keterangan
                from standart_job order by kode asc", myConnection)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "sales")
            Me.STANDART_JOB_NO.Properties.DataSource = ds.Tables("sales")
            Me.STANDART_JOB_NO.Properties.DisplayMember = "keterangan"
            Me.STANDART_JOB_NO.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally

            If myConnection.State = ConnectionState.Open Then myConnection.Close()

        End Try
    End Sub

    Private Sub panggilJobDesc()
        Me.JOB_DESC_CODE.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()
            Dim da As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, concat(kode, ' - ', keterangan) as keterangan
                from job_desc_code order by kode asc", myConnection)
            Dim ds As DataSet = New DataSet
            ' The four loaders differ only in the editor they bind and the table they read.
            da.Fill(ds, "sales")
            Me.JOB_DESC_CODE.Properties.DataSource = ds.Tables("sales")
            Me.JOB_DESC_CODE.Properties.DisplayMember = "keterangan"
            Me.JOB_DESC_CODE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally

            If myConnection.State = ConnectionState.Open Then myConnection.Close()

        End Try
    End Sub

    Private Sub panggilStatistic()
        Me.STATISTIC_TYPE.Properties.DataSource = Nothing
        If GlobalConfig.nama_user <> "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    ' Unlike the other three loaders, this one closes the connection before
                    ' leaving on a denied check.
                    myConnection.Close()
                    Exit Sub
                Else
                End If
            Else
                myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()
            ' The statistic type list is filled from eq_warranty.
            Dim da As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, concat(kode, ' - ', keterangan) as keterangan
                from eq_warranty order by kode asc", myConnection)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "sales")
            Me.STATISTIC_TYPE.Properties.DataSource = ds.Tables("sales")
            Me.STATISTIC_TYPE.Properties.DisplayMember = "keterangan"
            Me.STATISTIC_TYPE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally

            If myConnection.State = ConnectionState.Open Then myConnection.Close()

        End Try
    End Sub

End Class
