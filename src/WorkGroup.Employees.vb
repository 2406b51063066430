' Adds and removes employee assignments for work groups in PostgreSQL through Npgsql, and declares
' LinqToDB mappings for reading work groups. Each button handler first checks a permission row in
' s_ja for current_user and frm, unless the login name is "postgres". Saving tests the row's
' "simpan" flag and deleting tests its "hapus" flag. After a successful insert or delete the
' handler calls aturD2.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.Runtime.Remoting.Messaging
Imports DevExpress.XtraEditors.ViewInfo
Imports LinqToDB
Imports LinqToDB.Mapping
Imports MyApp.[Shared].GlobalConfig

Partial Public Class WorkGroup
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Once On Error is set, a failure in any later step, including the permission query and the
    ''' insert, jumps to the label and shows Err.Description instead of propagating.
    ''' </summary>
    Private Sub tombol_simpan_employee_Click(sender As Object, e As EventArgs) Handles tombol_simpan_employee.Click
        On Error GoTo jump

        Dim query As String

        ' A missing s_ja row locks access just as a false flag does. If(frm, "") sends an empty
        ' string when frm is Nothing.
        If Not nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New Npgsql.NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim affRead As Npgsql.NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If affRead.Read Then
                If (affRead.Item("simpan") = False) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If


        ' The checks run in order and stop at the first empty field, so when all three are empty
        ' only the work group message appears.
        If WORK_GROUP_CODE.Text = "" Then
            MsgBox("CHOSEE WORK GROUP")
            Exit Sub
        ElseIf START_DATE1.Text = "" Then
            MsgBox("FILL START DATE")
            Exit Sub
        ElseIf EMPLOYEE.Text = "" Then
            MsgBox("FILL EMPLOYEE")
            Exit Sub
        End If

        query = "INSERT INTO work_group1 (
                work_group, employee, start_date
            ) VALUES (
                @work_group, @employee, @start_date);"

        ' The insert opens its own connection from lokasi_data rather than the shared
        ' myConnection, and the Using block closes it when the insert ends.
        Using connection As New Npgsql.NpgsqlConnection(lokasi_data)
            connection.Open()

            Using command As New Npgsql.NpgsqlCommand(query, connection)
                command.Parameters.AddWithValue("work_group", WORK_GROUP_CODE.Text)
                ' EditValue is passed without conversion, so Npgsql infers the parameter type from
                ' the runtime value of the employee and date editors.
                command.Parameters.AddWithValue("employee", EMPLOYEE.EditValue)
                command.Parameters.AddWithValue("start_date", START_DATE1.EditValue)

                command.ExecuteNonQuery()
                MsgBox("Success")
                ' Only employee and date are cleared and the work group code stays, so several
                ' employees can be added to the same group one after another.
                EMPLOYEE.EditValue = Nothing
                START_DATE1.EditValue = Nothing

                aturD2()
            End Using
        End Using
        Exit Sub
jump:
        DevExpress.XtraEditors.XtraMessageBox.Show(Err.Description)
    End Sub

    Private Sub tombol_hapus_employee_Click(sender As Object, e As EventArgs) Handles tombol_hapus_employee.Click

        ' This is the same gate as saving, but it is tested against the "hapus" column of the s_ja
        ' row.
        If Not nama_user = "postgres" Then
            BukaKoneksi()
            CMD = New Npgsql.NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("kode2", If(frm, ""))
            Dim affRead As Npgsql.NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If affRead.Read Then
                If (affRead.Item("hapus") = False) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Access Locked")
                Exit Sub
            End If
        End If


        On Error GoTo jump
        Dim konfirmasi As String
        Dim query As String
        ' Nothing is deleted unless the user answers Yes. Any other answer skips straight to Exit
        ' Sub.
        konfirmasi = MsgBox("Erase Data ?", MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal, "Pesan")
        If konfirmasi = vbYes Then
            BukaKoneksi()
            ' Casting ID to text lets the parameter be the string form of the focused row's id.
            ' For example, an id of 42 is sent as "42" and matches ID::text.
            query = "delete from work_group1 where ID::text = @id;"
            CMD = New Npgsql.NpgsqlCommand(query, myConnection)
            ' The id is read from the grid row that currently has focus, so the row the user
            ' selected decides which record is erased.
            CMD.Parameters.AddWithValue("id", D2View.GetFocusedDataRow()("id").ToString)
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            aturD2()
        End If
        Exit Sub
jump:
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' LinqToDB maps this class to the view v_work_group. work_group_code is marked as both primary
    ''' key and identity.
    ''' </summary>
    <Table(Name:="v_work_group")>
    Public Class work_group
        <PrimaryKey, Identity>
        <Column> Public Property work_group_code As String
        <Column> Public Property work_group_name As String
        <Column> Public Property work_planner_status As String
        <Column> Public Property work_group_location_id As String
        <Column> Public Property work_group_location As String
        <Column> Public Property printer_id As String
        <Column> Public Property printer As String
        <Column> Public Property breakdown_allowance As Integer
        <Column> Public Property assign_to_other As Integer
        <Column> Public Property avaliability_calculation_type As String
        <Column> Public Property works_on_pub_hols As String
        <Column> Public Property hari1 As String
        <Column> Public Property hari2 As String
        <Column> Public Property hari3 As String
        <Column> Public Property hari4 As String
        <Column> Public Property hari5 As String
        <Column> Public Property hari6 As String
        <Column> Public Property hari7 As String
        <Column> Public Property effective_date As DateTime?
        <Column> Public Property start_date As DateTime?
        <Column> Public Property team_leader_code As String
        <Column> Public Property team_leader_name As String
    End Class

    ''' <summary>
    ''' A LinqToDB connection opened with the PostgreSQL provider on the given connection string.
    ''' work_groups returns a queryable table over the work_group mapping.
    ''' </summary>
    Public Class PgDbwork_group : Inherits LinqToDB.Data.DataConnection
        Public Sub New(ByVal connStr As String)
            MyBase.New(ProviderName.PostgreSQL, connStr)
        End Sub
        Public ReadOnly Property work_groups() As ITable(Of work_group)
            Get
                Return Me.GetTable(Of work_group)()
            End Get
        End Property
    End Class

End Class
