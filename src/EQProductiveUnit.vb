' Keeps the productive units of one equipment class in eq_productive_unit and shows them as a
' parent/child tree, with save, update and delete. Choosing a class in EQ_CLASS1 runs aturD3,
' which fills D3 with the units. The second tab runs aturD1, which fills D1 with the units plus
' the registered equipment under them. All database work goes through the one myConnection, which
' BukaKoneksi closes and reopens before each step. Unless the login in GlobalConfig is "postgres",
' each action first reads the s_ja row for current_user and this form and stops when the needed
' flag column is false or the row is missing. RE_Edit_Click or tombol_cari_Click fill the editors,
' KODE_AWAL and the kode_pl/a fields, TOMBOL_SIMPAN_COA_CATEGORY_Click writes them, and Kosong
' resets them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.ViewInfo
Imports Npgsql
Imports MyApp.Shared
Public Class EQProductiveUnit
    ''' <summary>
    ''' Shared connection, created once by koneksi from GlobalConfig.KoneksiString and never opened
    ''' there. Every query in the form runs on it, and the handlers close it again in Finally blocks
    ''' or before an early Exit Sub.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Command field reused by the access checks and by autoID. RE_Hapus_Click declares its own
    ''' local CMD in a Using block, which hides this field inside that block.
    ''' </summary>
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Dim settings As New Settings
    ''' <summary>
    ''' Key of the unit being written. autoID sets it just before an insert, and RE_Edit_Click sets
    ''' it from the focused D3 row for an update. The parent link in eq_productive_unit1 uses it
    ''' too.
    ''' </summary>
    Dim KODE_AWAL As String
    ''' <summary>
    ''' Starts as "1" and is set to 2 at the end of Load. While it still holds 1,
    ''' EQ_CLASS1_EditValueChanged and XTC_SelectedPageChanged return at once. VB converts between
    ''' the String field and the numeric or text literals it is compared with.
    ''' </summary>
    Dim mulai As String = 1
    Dim SC_ As String = ""
    Dim JUMLAH_ As Integer
    Dim GL_ACCOUNT_ As String
    ''' <summary>
    ''' Set in Load to the assembly name, a dot, and the form's Name. For an assembly "App" and a
    ''' form named "EQProductiveUnit" this gives "App.EQProductiveUnit". Every s_ja access lookup
    ''' uses it as kode2.
    ''' </summary>
    Dim frm As String = ""
    ''' <summary>
    ''' Values chosen in the CariPlantCode lookups PLAN_CODE21..26. They are held as Object so
    ''' DBNull.Value can pass straight into AddWithValue, and an unchosen level is then stored as
    ''' NULL.
    ''' </summary>
    Dim kode_pl1 As Object
    Dim kode_pl2 As Object
    Dim kode_pl3 As Object
    Dim kode_pl4 As Object
    Dim kode_pl5 As Object
    Dim kode_pl6 As Object
    ''' <summary>
    ''' Text segments taken from CariPlantCode's PLAN_CODE11..16. Joined in order, they make up
    ''' PLANT_NUMBER. Each holds DBNull.Value when its segment is empty, so the database gets NULL
    ''' for it.
    ''' </summary>
    Dim a1 As Object
    Dim a2 As Object
    Dim a3 As Object
    Dim a4 As Object
    Dim a5 As Object
    Dim a6 As Object

    ''' <summary>
    ''' Leaves the connection Open: an open connection is closed first and then opened again. Any
    ''' other state, such as Broken, matches neither test and is left as it is. Callers call this
    ''' before every query, even when the connection was already open.
    ''' </summary>
    Private Sub BukaKoneksi()
        If Me.myConnection.State = ConnectionState.Open Then
            Me.myConnection.Close()
        End If
        If Me.myConnection.State = ConnectionState.Closed Then
            Me.myConnection.Open()
        End If
    End Sub

    ''' <summary>
    ''' Closes the shared connection when the form closes, in case a path left it open.
    ''' </summary>
    Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.myConnection.State = ConnectionState.Open Then
            Me.myConnection.Close()
        End If
    End Sub
    ''' <summary>
    ''' Load runs koneksi before anything can query, then clears the editors. Setting the tab index
    ''' can raise SelectedPageChanged. Because mulai still holds 1 at that point, the handler skips
    ''' aturD3, which would otherwise run before koneksi has created the connection. Only after
    ''' setup is mulai set to 2.
    ''' </summary>
    Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        XTC.SelectedTabPageIndex = 0
        D1.OptionsView.ShowHorzLines = False
        D1.OptionsView.ShowVertLines = False
        D1.OptionsView.ShowIndicator = False
        koneksi()
        Kosong()
        mulai = 2
    End Sub

    ''' <summary>
    ''' Builds the connection object from the global connection string but does not open it;
    ''' BukaKoneksi opens it later.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        Me.myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Loads every unit of the selected class into D3 as a tree. The left join to
    ''' eq_productive_unit1 supplies parent_id, which is NULL for root units. The inner joins to
    ''' eq_status and eq_district leave out any unit whose status or district code has no match. The
    ''' raw codes (kode_status, kode_district, kode_pl1..6, a1..a6) come along so RE_Edit_Click can
    ''' copy them back into the form.
    ''' </summary>
    Private Sub aturD3()
        D3.DataSource = Nothing
        ' Access check: for any login other than "postgres", a missing s_ja row or a false view1
        ' leaves D3 empty with no message.
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()
            Dim DA As New NpgsqlDataAdapter("select eq_productive_unit.kode as id,
	            eq_productive_unit1.parent as parent_id,
	            eq_productive_unit.plant_number as kode_plant,
	            concat(eq_status.kode, ' - ', eq_status.keterangan) as status,
	            concat(eq_district.kode, ' - ', eq_district.keterangan) as district,
	            eq_productive_unit.description,
                eq_status.kode as kode_status,
                eq_district.kode as kode_district,
                eq_productive_unit.kode_pl1,
                eq_productive_unit.kode_pl2,
                eq_productive_unit.kode_pl3,
                eq_productive_unit.kode_pl4,
                eq_productive_unit.kode_pl5,
                eq_productive_unit.kode_pl6,
                eq_productive_unit.a1, eq_productive_unit.a2, eq_productive_unit.a3, 
                eq_productive_unit.a4, eq_productive_unit.a5, eq_productive_unit.a6
            from eq_productive_unit
	            left join eq_productive_unit1 on eq_productive_unit.kode = eq_productive_unit1.kode
	            join eq_status on eq_productive_unit.kode_status = eq_status.kode
	            join eq_district on eq_productive_unit.kode_district = eq_district.kode
            where eq_productive_unit.kode_eq_class = @kode_eq_class
            order by eq_productive_unit.kode asc", myConnection)
            ' The class key comes from EQ_CLASS1.EditValue as text. A class that has no units
            ' gives an empty table and an empty tree.
            DA.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim DS As New DataTable
            DA.Fill(DS)
            D3.DataSource = DS

            ' KeyFieldName and ParentFieldName make the tree nest each row under the row whose id
            ' equals its parent_id. A row with a NULL parent_id becomes a root.
            D3.KeyFieldName = "id"
            D3.ParentFieldName = "parent_id"
            D3.OptionsView.ShowAutoFilterRow = True

            ' The whole tree is opened, and columns are sized to their content after the data is
            ' bound.
            D3.ExpandAll()
            D3.BestFitColumns()
        Catch ex As Exception
            ' Err.Description carries the message of the exception caught here.
            MessageBox.Show(Err.Description)
        Finally
            If Me.myConnection.State = ConnectionState.Open Then
                Me.myConnection.Close()
            End If
        End Try
    End Sub
    Private Sub aturD1()
        D1.DataSource = Nothing
        ' Same view1 access check as aturD3; when access is denied, D1 stays empty.
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()
            ' The CASE is needed because PostgreSQL concat skips NULL arguments. Without it, a
            ' root unit would get parent_id "PU" instead of NULL and would point to a parent that
            ' does not exist. "order by 1" sorts on the id text, so all EQ rows come before all PU
            ' rows.
            Dim DA As New NpgsqlDataAdapter("select concat('PU', eq_productive_unit.kode) as id,
	            case when eq_productive_unit1.parent is not null then concat('PU', eq_productive_unit1.parent) 
				            else null end as parent_id,
	            eq_productive_unit.plant_number as kode_plant,
	            concat(eq_status.kode, ' - ', eq_status.keterangan) as status,
	            concat(eq_district.kode, ' - ', eq_district.keterangan) as district,
	            eq_productive_unit.description,
                eq_status.icon
            from eq_productive_unit
	            left join eq_productive_unit1 on eq_productive_unit.kode = eq_productive_unit1.kode
	            join eq_status on eq_productive_unit.kode_status = eq_status.kode
	            join eq_district on eq_productive_unit.kode_district = eq_district.kode
            where eq_productive_unit.kode_eq_class = @kode_eq_class

            union

            select concat('EQ', eq_register.equipment_number) as id,
	            concat('PU', eq_productive_unit.kode) as parent_id,
	            eq_register.plant_number as kode_plant,
	            concat(eq_status.kode, ' - ', eq_status.keterangan) as status,
	            concat(eq_district.kode, ' - ', eq_district.keterangan) as district,
	            eq_register.desc1 as description,
                eq_status.icon
            from eq_register
	            join eq_productive_unit on eq_register.eq_productive_unit = eq_productive_unit.kode
					            and eq_productive_unit.kode_eq_class = @kode_eq_class
	            join eq_status on eq_register.eq_status = eq_status.kode
	            join eq_district on eq_productive_unit.kode_district = eq_district.kode

            order by 1 asc", myConnection)
            DA.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim DS As New DataTable
            DA.Fill(DS)
            D1.DataSource = DS

            ' Same key/parent binding as D3, but on the prefixed ids built by the query.
            D1.KeyFieldName = "id"
            D1.ParentFieldName = "parent_id"

            D1.ExpandAll()
            D1.BestFitColumns()
        Catch ex As Exception
            MessageBox.Show(Err.Description)
        Finally
            If Me.myConnection.State = ConnectionState.Open Then
                Me.myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to new-record state. The "Save" caption makes the save handler take its
    ''' insert branch. Every kode_pl and a field goes back to DBNull.Value, so a following insert
    ''' writes NULL unless tombol_cari_Click sets them. KODE_AWAL is not cleared here; autoID
    ''' overwrites it before each insert.
    ''' </summary>
    Private Sub Kosong()
        EQ_CLASS1.Enabled = True
        PLANT_NUMBER.Text = ""
        STATUS.EditValue = ""
        DISTRICT_CODE.EditValue = ""
        DESCRIPTION.Text = ""
        PARENT.EditValue = ""

        TOMBOL_SIMPAN_COA_CATEGORY.Text = "Save"

        kode_pl1 = DBNull.Value
        kode_pl2 = DBNull.Value
        kode_pl3 = DBNull.Value
        kode_pl4 = DBNull.Value
        kode_pl5 = DBNull.Value
        kode_pl6 = DBNull.Value

        a1 = DBNull.Value
        a2 = DBNull.Value
        a3 = DBNull.Value
        a4 = DBNull.Value
        a5 = DBNull.Value
        a6 = DBNull.Value

        tombol_cari.Select()
    End Sub
    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        Kosong()
    End Sub

    ''' <summary>
    ''' Kosong runs first so no values from an earlier record remain. The three lookups are loaded
    ''' before their EditValue is set, so each editor has a data source to match the code against.
    ''' EQ_CLASS1 is disabled and the caption becomes "Update", which sends the next save to the
    ''' update branch with KODE_AWAL as the key.
    ''' </summary>
    Private Sub RE_Edit_Click(sender As Object, e As EventArgs) Handles tombol_edit.ItemClick
        Call Kosong()
        EQ_CLASS1.Enabled = False
        TOMBOL_SIMPAN_COA_CATEGORY.Text = "Update"
        KODE_AWAL = D3.GetFocusedDataRow()("id").ToString
        PLANT_NUMBER.Text = D3.GetFocusedDataRow()("kode_plant").ToString
        panggilDistrict()
        panggilParent()
        panggilStatus()
        STATUS.EditValue = D3.GetFocusedDataRow()("kode_status").ToString
        DISTRICT_CODE.EditValue = D3.GetFocusedDataRow()("kode_district").ToString
        DESCRIPTION.Text = D3.GetFocusedDataRow()("description").ToString
        ' parent_id is NULL for a root unit, and DBNull.ToString gives empty text.
        PARENT.EditValue = D3.GetFocusedDataRow()("parent_id").ToString

        ' The raw row values are copied, including DBNull, so an update that never opens the plant
        ' dialog writes the same values back.
        kode_pl1 = D3.GetFocusedDataRow()("kode_pl1")
        kode_pl2 = D3.GetFocusedDataRow()("kode_pl2")
        kode_pl3 = D3.GetFocusedDataRow()("kode_pl3")
        kode_pl4 = D3.GetFocusedDataRow()("kode_pl4")
        kode_pl5 = D3.GetFocusedDataRow()("kode_pl5")
        kode_pl6 = D3.GetFocusedDataRow()("kode_pl6")

        a1 = D3.GetFocusedDataRow()("a1")
        a2 = D3.GetFocusedDataRow()("a2")
        a3 = D3.GetFocusedDataRow()("a3")
        a4 = D3.GetFocusedDataRow()("a4")
        a5 = D3.GetFocusedDataRow()("a5")
        a6 = D3.GetFocusedDataRow()("a6")
    End Sub

    ''' <summary>
    ''' Deletion needs the hapus flag in s_ja, unless the login is "postgres". It then asks for
    ''' confirmation, deletes the focused D3 row by id, reloads D3 and clears the form. Errors show
    ''' a message, and Finally closes the connection on every path through the Try.
    ''' </summary>
    Private Sub RE_Hapus_Click(sender As Object, e As EventArgs) Handles tombol_hapus.ItemClick
        Try
            If Not GlobalConfig.nama_user = "postgres" Then
                Call BukaKoneksi()
                CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                CMD.Parameters.AddWithValue("@kode2", frm)
                Dim DR As NpgsqlDataReader
                DR = CMD.ExecuteReader(CommandBehavior.Default)
                If DR.Read Then
                    If DR.Item("hapus") = False Then
                        XtraMessageBox.Show("Akses Dikunci")
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Akses Dikunci")
                    Exit Sub
                End If
            End If

            If XtraMessageBox.Show("Hapus Data ?", "Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                BukaKoneksi()

                Dim query As String = "DELETE FROM eq_productive_unit WHERE kode = @kode"

                ' This local CMD hides the field and is disposed when the Using block ends.
                Using CMD As New NpgsqlCommand(query, myConnection)
                    CMD.Parameters.AddWithValue("@kode", D3.GetFocusedDataRow()("id").ToString)

                    CMD.ExecuteNonQuery()
                End Using

                ' aturD3 opens and closes the connection itself, so Finally later finds it already
                ' closed.
                aturD3()
                XtraMessageBox.Show("Success")
                Call Kosong()
            End If

        Catch ex As Exception
            XtraMessageBox.Show("Terjadi kesalahan: " & ex.Message)

        Finally
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    Private Sub tombol_refresh_rev_Click(sender As Object, e As EventArgs) Handles tombol_refresh_rev.Click
        Call aturD3()
    End Sub
    ''' <summary>
    ''' Builds the next unit key. It takes the last six characters of the largest kode, adds one and
    ''' left-pads to six digits. For example, max "000041" becomes "000041" + 1 = 42, Str gives "
    ''' 42", Trim gives "42", and Right("00000042", 6) gives "000042". An empty table makes max
    ''' NULL, so the key starts at "000001". max compares the keys as text. Past 999999 the sum has
    ''' seven digits, and Right keeps only the last six. The connection is closed on exit.
    ''' </summary>
    Private Sub autoID()
        Call BukaKoneksi()
        CMD = New NpgsqlCommand("select right(max(kode), 6) as urut from eq_productive_unit", myConnection)
        Dim DR As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If DR.Read Then
            If IsDBNull(DR.Item("urut")) = True Then
                KODE_AWAL = "000001"
            Else
                ' VB late binding turns the text from the reader into a number before adding one.
                Dim urut As Double = DR.Item("urut") + 1
                Dim auto As String = Microsoft.VisualBasic.Right$("000000" + Trim(Str(urut)), 6)
                KODE_AWAL = auto
            End If
        End If
        DR.Close()
        myConnection.Close()
    End Sub
    ''' <summary>
    ''' Validates the form, then chooses insert or update by the button caption that Kosong or
    ''' RE_Edit_Click set. Checks run in a fixed order: class, then plant number when the class
    ''' demands it, then status, district and description. The first failure shows a message and
    ''' stops. Both branches end by reloading D3 and clearing the form, and Finally closes the
    ''' connection.
    ''' </summary>
    Private Sub TOMBOL_SIMPAN_COA_CATEGORY_Click(sender As Object, e As EventArgs) Handles TOMBOL_SIMPAN_COA_CATEGORY.Click
        Try
            If EQ_CLASS1.Text = "" Then
                XtraMessageBox.Show("Choose Equipment Class")
                Exit Sub
            End If

            ' Reads the plant_number column of the selected eq_class row, which
            ' EQ_CLASS1_QueryPopUp loads. Only the exact text "Mandatory" makes PLANT_NUMBER
            ' required.
            If EQ_CLASS1.GetSelectedDataRow()("plant_number").ToString() = "Mandatory" Then
                If PLANT_NUMBER.Text = "" Then
                    XtraMessageBox.Show("Plant Number Is Mandatory, Plant Number Has Not Been Filled In Yet")
                    Exit Sub
                End If
            End If

            If STATUS.Text = "" Then
                XtraMessageBox.Show("Status Has Not Been Filled In Yet")
                Exit Sub
            End If
            If DISTRICT_CODE.Text = "" Then
                XtraMessageBox.Show("District Code Has Not Been Filled In Yet")
                Exit Sub
            End If
            If DESCRIPTION.Text = "" Then
                XtraMessageBox.Show("Description Has Not Been Filled In Yet")
                Exit Sub
            End If

            Dim sSQL As String
            Dim sqlCmd As NpgsqlCommand

            ' Insert branch: needs the simpan flag unless the login is "postgres".
            If TOMBOL_SIMPAN_COA_CATEGORY.Text = "Save" Then
                If Not GlobalConfig.nama_user = "postgres" Then
                    Call BukaKoneksi()
                    sqlCmd = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                    sqlCmd.Parameters.AddWithValue("@kode2", frm)
                    Dim DR As NpgsqlDataReader
                    DR = sqlCmd.ExecuteReader(CommandBehavior.Default)
                    If DR.Read Then
                        If DR.Item("simpan") = False Then
                            XtraMessageBox.Show("Akses Dikunci")
                            Exit Sub
                        End If
                    Else
                        XtraMessageBox.Show("Akses Dikunci")
                        Exit Sub
                    End If
                End If
                ' autoID closes the connection when it finishes, so it is reopened before the
                ' insert.
                autoID()

                Call BukaKoneksi()

                sSQL = "INSERT INTO eq_productive_unit (kode, kode_eq_class, kode_pl1, kode_pl2, kode_pl3, kode_pl4, kode_pl5, kode_pl6,
                    kode_status, kode_district, description, plant_number,
                    a1, a2, a3, a4, a5, a6)
                    VALUES (@kode, @kode_eq_class, @kode_pl1, @kode_pl2, @kode_pl3, @kode_pl4, @kode_pl5, @kode_pl6,
                    @kode_status, @kode_district, @description, @plant_number,
                    @a1, @a2, @a3, @a4, @a5, @a6)"
                sqlCmd = New NpgsqlCommand(sSQL, myConnection)

                sqlCmd.Parameters.AddWithValue("@kode", KODE_AWAL)
                sqlCmd.Parameters.AddWithValue("@kode_eq_class", EQ_CLASS1.EditValue)

                sqlCmd.Parameters.AddWithValue("@kode_pl1", kode_pl1)
                sqlCmd.Parameters.AddWithValue("@kode_pl2", kode_pl2)
                sqlCmd.Parameters.AddWithValue("@kode_pl3", kode_pl3)
                sqlCmd.Parameters.AddWithValue("@kode_pl4", kode_pl4)
                sqlCmd.Parameters.AddWithValue("@kode_pl5", kode_pl5)
                sqlCmd.Parameters.AddWithValue("@kode_pl6", kode_pl6)

                sqlCmd.Parameters.AddWithValue("@kode_status", STATUS.EditValue)
                sqlCmd.Parameters.AddWithValue("@kode_district", DISTRICT_CODE.EditValue)
                sqlCmd.Parameters.AddWithValue("@description", DESCRIPTION.Text)

                ' An empty plant number is stored as NULL rather than as empty text.
                If String.IsNullOrEmpty(PLANT_NUMBER.Text) Then
                    sqlCmd.Parameters.AddWithValue("@plant_number", DBNull.Value)
                Else
                    sqlCmd.Parameters.AddWithValue("@plant_number", PLANT_NUMBER.Text)
                End If

                sqlCmd.Parameters.AddWithValue("@a1", a1)
                sqlCmd.Parameters.AddWithValue("@a2", a2)
                sqlCmd.Parameters.AddWithValue("@a3", a3)
                sqlCmd.Parameters.AddWithValue("@a4", a4)
                sqlCmd.Parameters.AddWithValue("@a5", a5)
                sqlCmd.Parameters.AddWithValue("@a6", a6)

                sqlCmd.ExecuteNonQuery()

                ' The parent link lives in eq_productive_unit1, keyed by the unit's kode. A link
                ' row is added only when a parent was chosen; without one, the new unit is a root.
                If PARENT.Text <> "" Then
                    sSQL = "INSERT INTO eq_productive_unit1 (kode, parent) 
                        VALUES (@kode, @parent)"
                    sqlCmd = New NpgsqlCommand(sSQL, myConnection)

                    sqlCmd.Parameters.AddWithValue("@kode", KODE_AWAL)
                    sqlCmd.Parameters.AddWithValue("@parent", PARENT.EditValue)
                    sqlCmd.ExecuteNonQuery()
                End If

                XtraMessageBox.Show("Success")
                Call aturD3()
                Call Kosong()
            ElseIf TOMBOL_SIMPAN_COA_CATEGORY.Text = "Update" Then
                If Not GlobalConfig.nama_user = "postgres" Then
                    Call BukaKoneksi()
                    sqlCmd = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
                    sqlCmd.Parameters.AddWithValue("@kode2", frm)
                    Dim DR As NpgsqlDataReader
                    DR = sqlCmd.ExecuteReader(CommandBehavior.Default)
                    If DR.Read Then
                        If DR.Item("edit") = False Then
                            XtraMessageBox.Show("Akses Dikunci")
                            Exit Sub
                        End If
                    Else
                        XtraMessageBox.Show("Akses Dikunci")
                        Exit Sub
                    End If
                End If

                Call BukaKoneksi()

                sSQL = "UPDATE eq_productive_unit SET 
                    kode_eq_class = @kode_eq_class,
                    kode_pl1 = @kode_pl1,
                    kode_pl2 = @kode_pl2,
                    kode_pl3 = @kode_pl3,
                    kode_pl4 = @kode_pl4,
                    kode_pl5 = @kode_pl5,
                    kode_pl6 = @kode_pl6,
                    kode_status = @kode_status,
                    kode_district = @kode_district,
                    description = @description,
                    plant_number = @plant_number,
                    a1 = @a1,
                    a2 = @a2,
                    a3 = @a3,
                    a4 = @a4,
                    a5 = @a5,
                    a6 = @a6
                WHERE kode = @kode"
                sqlCmd = New NpgsqlCommand(sSQL, myConnection)

                sqlCmd.Parameters.AddWithValue("@kode", KODE_AWAL)
                sqlCmd.Parameters.AddWithValue("@kode_eq_class", EQ_CLASS1.EditValue)

                sqlCmd.Parameters.AddWithValue("@kode_pl1", kode_pl1)
                sqlCmd.Parameters.AddWithValue("@kode_pl2", kode_pl2)
                sqlCmd.Parameters.AddWithValue("@kode_pl3", kode_pl3)
                sqlCmd.Parameters.AddWithValue("@kode_pl4", kode_pl4)
                sqlCmd.Parameters.AddWithValue("@kode_pl5", kode_pl5)
                sqlCmd.Parameters.AddWithValue("@kode_pl6", kode_pl6)

                sqlCmd.Parameters.AddWithValue("@kode_status", STATUS.EditValue)
                sqlCmd.Parameters.AddWithValue("@kode_district", DISTRICT_CODE.EditValue)
                sqlCmd.Parameters.AddWithValue("@description", DESCRIPTION.Text)

                If String.IsNullOrEmpty(PLANT_NUMBER.Text) Then
                    sqlCmd.Parameters.AddWithValue("@plant_number", DBNull.Value)
                Else
                    sqlCmd.Parameters.AddWithValue("@plant_number", PLANT_NUMBER.Text)
                End If

                sqlCmd.Parameters.AddWithValue("@a1", a1)
                sqlCmd.Parameters.AddWithValue("@a2", a2)
                sqlCmd.Parameters.AddWithValue("@a3", a3)
                sqlCmd.Parameters.AddWithValue("@a4", a4)
                sqlCmd.Parameters.AddWithValue("@a5", a5)
                sqlCmd.Parameters.AddWithValue("@a6", a6)

                sqlCmd.ExecuteNonQuery()

                ' ON CONFLICT (kode) adds a link row for a unit that had none, or replaces the
                ' parent of an existing one. PostgreSQL needs a unique index or constraint on kode
                ' for this clause. The one @parent value is used in both the VALUES list and the
                ' SET clause.
                If PARENT.Text <> "" Then
                    sSQL = "INSERT INTO eq_productive_unit1 (kode, parent)
                        VALUES (@kode, @parent)
                        ON CONFLICT (kode)
                        DO UPDATE SET
                            parent = @parent;"
                    sqlCmd = New NpgsqlCommand(sSQL, myConnection)

                    sqlCmd.Parameters.AddWithValue("@kode", KODE_AWAL)
                    sqlCmd.Parameters.AddWithValue("@parent", PARENT.EditValue)
                    sqlCmd.ExecuteNonQuery()
                Else
                    ' With no parent chosen, any link row is removed, so the unit becomes a root
                    ' in the tree.
                    sSQL = "delete from eq_productive_unit1 WHERE kode = @kode"
                    sqlCmd = New NpgsqlCommand(sSQL, myConnection)

                    sqlCmd.Parameters.AddWithValue("@kode", KODE_AWAL)
                    sqlCmd.ExecuteNonQuery()
                End If

                XtraMessageBox.Show("Success")
                Call aturD3()
                Call Kosong()
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Terjadi kesalahan: " & ex.Message)
        Finally
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the class list each time the popup opens, after a view1 check. Besides kode and
    ''' keterangan, it loads plant_number, which the save handler reads to decide whether a plant
    ''' number is required.
    ''' </summary>
    Private Sub EQ_CLASS1_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles EQ_CLASS1.QueryPopUp
        EQ_CLASS1.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan, plant_number from eq_class order by kode asc", myConnection)
            Dim ds As New DataSet()
            da.Fill(ds, "sales")

            EQ_CLASS1.Properties.DataSource = ds.Tables("sales")
            EQ_CLASS1.Properties.DisplayMember = "keterangan"
            EQ_CLASS1.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If Me.myConnection.State = ConnectionState.Open Then
                Me.myConnection.Close()
            End If
        End Try
    End Sub
    Private Sub STATUS_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles STATUS.QueryPopUp
        panggilStatus()
    End Sub
    ''' <summary>
    ''' Loads eq_status into STATUS, showing keterangan and storing kode. It is called from the
    ''' popup and from RE_Edit_Click; a denied view1 check leaves the list empty.
    ''' </summary>
    Private Sub panggilStatus()
        STATUS.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan from eq_status order by kode asc", myConnection)
            Dim ds As New DataSet()
            da.Fill(ds, "sales")

            STATUS.Properties.DataSource = ds.Tables("sales")
            STATUS.Properties.DisplayMember = "keterangan"
            STATUS.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If Me.myConnection.State = ConnectionState.Open Then
                Me.myConnection.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Ignored during Load. Otherwise it clears D3 and reloads it for the newly chosen class. When
    ''' the class is cleared, the tree stays empty.
    ''' </summary>
    Private Sub EQ_CLASS1_EditValueChanged(sender As Object, e As EventArgs) Handles EQ_CLASS1.EditValueChanged
        If mulai = 1 Then
            Exit Sub
        End If
        D3.DataSource = Nothing
        If EQ_CLASS1.Text = "" Then
            Exit Sub
        Else
            Call aturD3()
        End If
    End Sub

    ''' <summary>
    ''' A right-click on a cell first focuses that node. The edit and delete handlers read
    ''' D3.GetFocusedDataRow, so this makes them act on the clicked row. The PU_Option menu then
    ''' opens at the cursor's screen position; clicks outside cells do nothing.
    ''' </summary>
    Private Sub D3_MouseUp(sender As Object, e As MouseEventArgs) Handles D3.MouseUp
        If e.Button = MouseButtons.Right Then
            Dim hit As TreeListHitInfo = D3.CalcHitInfo(e.Location)
            If hit.HitInfoType = HitInfoType.Cell Then
                D3.FocusedNode = hit.Node
                PU_Option.ShowPopup(D3.PointToScreen(e.Location))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the plant number through the CariPlantCode dialog. After a view1 check and a class
    ''' check, it fills six lookups, PLAN_CODE21..26, from plant_code1. Each list is reached through
    ''' the plant_number row of this class, using column lv1_table to lv6_table in turn. The current
    ''' kode_pl and a values go into the dialog, and after it closes, those fields and PLANT_NUMBER
    ''' are rebuilt from what the dialog holds.
    ''' </summary>
    Private Sub tombol_cari_Click(sender As Object, e As EventArgs) Handles tombol_cari.Click
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If

        If EQ_CLASS1.Text = "" Then
            XtraMessageBox.Show("Choose Equipment Class")
            Exit Sub
        Else

            Dim frmCari As New CariPlantCode
            frmCari.kode_eq_class = CStr(EQ_CLASS1.EditValue)
            frmCari.cari_plant = "PU"

            Call BukaKoneksi()
            ' The six queries are the same except for the lvN_table column in the first join. Each
            ' result feeds the matching PLAN_CODE2N editor.
            Dim da As New NpgsqlDataAdapter("Select plant_code1.kode as plan_code, 
                plant_code1.keterangan as desc1 
            from plant_number
                join plant_code on plant_number.lv1_table = plant_code.kode
                join plant_code1 on plant_code.kode = plant_code1.plant_code
            where plant_number.kode_eq_class = @kode_eq_class 
            order by plant_code1.kode asc", myConnection)
            da.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds As New DataSet()
            da.Fill(ds, "sales")
            frmCari.PLAN_CODE21.Properties.DataSource = ds.Tables("sales")
            frmCari.PLAN_CODE21.Properties.DisplayMember = "desc1"
            frmCari.PLAN_CODE21.Properties.ValueMember = "plan_code"
            Call BukaKoneksi()
            Dim cmd22 As New NpgsqlDataAdapter("Select plant_code1.kode as plan_code, 
                plant_code1.keterangan as desc1 
            from plant_number
                join plant_code on plant_number.lv2_table = plant_code.kode
                join plant_code1 on plant_code.kode = plant_code1.plant_code
            where plant_number.kode_eq_class = @kode_eq_class 
            order by plant_code1.kode asc", myConnection)
            cmd22.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds22 As New DataSet()
            cmd22.Fill(ds22, "sales")
            frmCari.PLAN_CODE22.Properties.DataSource = ds22.Tables("sales")
            frmCari.PLAN_CODE22.Properties.DisplayMember = "desc1"
            frmCari.PLAN_CODE22.Properties.ValueMember = "plan_code"
            Call BukaKoneksi()
            Dim cmd23 As New NpgsqlDataAdapter("Select plant_code1.kode as plan_code, 
                plant_code1.keterangan as desc1 
            from plant_number
                join plant_code on plant_number.lv3_table = plant_code.kode
                join plant_code1 on plant_code.kode = plant_code1.plant_code
            where plant_number.kode_eq_class = @kode_eq_class 
            order by plant_code1.kode asc", myConnection)
            cmd23.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds23 As New DataSet()
            cmd23.Fill(ds23, "sales")
            frmCari.PLAN_CODE23.Properties.DataSource = ds23.Tables("sales")
            frmCari.PLAN_CODE23.Properties.DisplayMember = "desc1"
            frmCari.PLAN_CODE23.Properties.ValueMember = "plan_code"
            Call BukaKoneksi()
            Dim cmd24 As New NpgsqlDataAdapter("Select plant_code1.kode as plan_code, 
                plant_code1.keterangan as desc1 
            from plant_number
                join plant_code on plant_number.lv4_table = plant_code.kode
                join plant_code1 on plant_code.kode = plant_code1.plant_code
            where plant_number.kode_eq_class = @kode_eq_class 
            order by plant_code1.kode asc", myConnection)
            cmd24.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds24 As New DataSet()
            cmd24.Fill(ds24, "sales")
            frmCari.PLAN_CODE24.Properties.DataSource = ds24.Tables("sales")
            frmCari.PLAN_CODE24.Properties.DisplayMember = "desc1"
            frmCari.PLAN_CODE24.Properties.ValueMember = "plan_code"
            Call BukaKoneksi()
            Dim cmd25 As New NpgsqlDataAdapter("Select plant_code1.kode as plan_code, 
                plant_code1.keterangan as desc1 
            from plant_number
                join plant_code on plant_number.lv5_table = plant_code.kode
                join plant_code1 on plant_code.kode = plant_code1.plant_code
            where plant_number.kode_eq_class = @kode_eq_class 
            order by plant_code1.kode asc", myConnection)
            cmd25.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds25 As New DataSet()
            cmd25.Fill(ds25, "sales")
            frmCari.PLAN_CODE25.Properties.DataSource = ds25.Tables("sales")
            frmCari.PLAN_CODE25.Properties.DisplayMember = "desc1"
            frmCari.PLAN_CODE25.Properties.ValueMember = "plan_code"
            Call BukaKoneksi()
            Dim cmd26 As New NpgsqlDataAdapter("Select plant_code1.kode as plan_code, 
                plant_code1.keterangan as desc1 
            from plant_number
                join plant_code on plant_number.lv6_table = plant_code.kode
                join plant_code1 on plant_code.kode = plant_code1.plant_code
            where plant_number.kode_eq_class = @kode_eq_class 
            order by plant_code1.kode asc", myConnection)
            cmd26.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds26 As New DataSet()
            cmd26.Fill(ds26, "sales")
            frmCari.PLAN_CODE26.Properties.DataSource = ds26.Tables("sales")
            frmCari.PLAN_CODE26.Properties.DisplayMember = "desc1"
            frmCari.PLAN_CODE26.Properties.ValueMember = "plan_code"
            ' The connection is closed before the modal dialog opens.
            Me.myConnection.Close()

            ' Current selections are handed to the dialog so it opens showing the unit's existing
            ' plant codes.
            frmCari.PLAN_CODE21.EditValue = kode_pl1
            frmCari.PLAN_CODE22.EditValue = kode_pl2
            frmCari.PLAN_CODE23.EditValue = kode_pl3
            frmCari.PLAN_CODE24.EditValue = kode_pl4
            frmCari.PLAN_CODE25.EditValue = kode_pl5
            frmCari.PLAN_CODE26.EditValue = kode_pl6

            frmCari.PLAN_CODE11.EditValue = a1
            frmCari.PLAN_CODE12.EditValue = a2
            frmCari.PLAN_CODE13.EditValue = a3
            frmCari.PLAN_CODE14.EditValue = a4
            frmCari.PLAN_CODE15.EditValue = a5
            frmCari.PLAN_CODE16.EditValue = a6

            frmCari.lihatGrid()
            frmCari.ShowDialog()

            ' The dialog result is not checked. Every field is reset to DBNull and then refilled
            ' only from dialog editors that have text, so a box left empty ends up as NULL.
            kode_pl1 = DBNull.Value
            kode_pl2 = DBNull.Value
            kode_pl3 = DBNull.Value
            kode_pl4 = DBNull.Value
            kode_pl5 = DBNull.Value
            kode_pl6 = DBNull.Value

            a1 = DBNull.Value
            a2 = DBNull.Value
            a3 = DBNull.Value
            a4 = DBNull.Value
            a5 = DBNull.Value
            a6 = DBNull.Value

            ' PLANT_NUMBER becomes the non-empty PLAN_CODE11..16 texts joined in order. For
            ' example, "A", empty, "07" gives "A07", with a1 = "A", a2 = DBNull and a3 = "07".
            PLANT_NUMBER.Text = ""
            If frmCari.PLAN_CODE11.Text <> "" Then
                PLANT_NUMBER.Text = PLANT_NUMBER.Text & frmCari.PLAN_CODE11.Text
                a1 = frmCari.PLAN_CODE11.Text
            End If
            If frmCari.PLAN_CODE12.Text <> "" Then
                PLANT_NUMBER.Text = PLANT_NUMBER.Text & frmCari.PLAN_CODE12.Text
                a2 = frmCari.PLAN_CODE12.Text
            End If
            If frmCari.PLAN_CODE13.Text <> "" Then
                PLANT_NUMBER.Text = PLANT_NUMBER.Text & frmCari.PLAN_CODE13.Text
                a3 = frmCari.PLAN_CODE13.Text
            End If
            If frmCari.PLAN_CODE14.Text <> "" Then
                PLANT_NUMBER.Text = PLANT_NUMBER.Text & frmCari.PLAN_CODE14.Text
                a4 = frmCari.PLAN_CODE14.Text
            End If
            If frmCari.PLAN_CODE15.Text <> "" Then
                PLANT_NUMBER.Text = PLANT_NUMBER.Text & frmCari.PLAN_CODE15.Text
                a5 = frmCari.PLAN_CODE15.Text
            End If
            If frmCari.PLAN_CODE16.Text <> "" Then
                PLANT_NUMBER.Text = PLANT_NUMBER.Text & frmCari.PLAN_CODE16.Text
                a6 = frmCari.PLAN_CODE16.Text
            End If

            ' For these six, the lookup's EditValue is kept, which is the plan_code key rather
            ' than the desc1 text shown.
            If frmCari.PLAN_CODE21.Text <> "" Then
                kode_pl1 = frmCari.PLAN_CODE21.EditValue
            End If
            If frmCari.PLAN_CODE22.Text <> "" Then
                kode_pl2 = frmCari.PLAN_CODE22.EditValue
            End If
            If frmCari.PLAN_CODE23.Text <> "" Then
                kode_pl3 = frmCari.PLAN_CODE23.EditValue
            End If
            If frmCari.PLAN_CODE24.Text <> "" Then
                kode_pl4 = frmCari.PLAN_CODE24.EditValue
            End If
            If frmCari.PLAN_CODE25.Text <> "" Then
                kode_pl5 = frmCari.PLAN_CODE25.EditValue
            End If
            If frmCari.PLAN_CODE26.Text <> "" Then
                kode_pl6 = frmCari.PLAN_CODE26.EditValue
            End If
        End If
    End Sub
    Private Sub PARENT_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles PARENT.QueryPopUp
        panggilParent()
    End Sub
    ''' <summary>
    ''' On each tick, EQ_CLASS1 is locked while PLANT_NUMBER has text and unlocked when it is empty.
    ''' This overrides the Enabled value set by Kosong or RE_Edit_Click, so the class cannot be
    ''' changed under a plant number built from that class's lists.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If PLANT_NUMBER.Text <> "" Then
            EQ_CLASS1.Enabled = False
        Else
            EQ_CLASS1.Enabled = True
        End If
    End Sub

    Private Sub DISTRICT_CODE_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles DISTRICT_CODE.QueryPopUp
        panggilDistrict()
    End Sub
    ''' <summary>
    ''' Loads eq_district into DISTRICT_CODE, showing keterangan and storing kode. It is called from
    ''' the popup and from RE_Edit_Click.
    ''' </summary>
    Private Sub panggilDistrict()
        DISTRICT_CODE.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, keterangan from eq_district order by kode asc", myConnection)
            Dim ds As New DataSet()
            da.Fill(ds, "sales")

            DISTRICT_CODE.Properties.DataSource = ds.Tables("sales")
            DISTRICT_CODE.Properties.DisplayMember = "keterangan"
            DISTRICT_CODE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If Me.myConnection.State = ConnectionState.Open Then
                Me.myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the units of the selected class as parent candidates, showing description and storing
    ''' kode. That kode is what both save branches write into eq_productive_unit1.
    ''' </summary>
    Private Sub panggilParent()
        PARENT.Properties.DataSource = Nothing
        If Not GlobalConfig.nama_user = "postgres" Then
            Call BukaKoneksi()
            CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @kode2", myConnection)
            CMD.Parameters.AddWithValue("@kode2", frm)
            Dim DR As NpgsqlDataReader
            DR = CMD.ExecuteReader(CommandBehavior.Default)
            If DR.Read Then
                If DR.Item("view1") = False Then
                    Me.myConnection.Close()
                    Exit Sub
                End If
            Else
                Me.myConnection.Close()
                Exit Sub
            End If
        End If
        Try
            Call BukaKoneksi()

            Dim da As New NpgsqlDataAdapter("Select kode, description from eq_productive_unit 
                where kode_eq_class = @kode_eq_class order by kode asc", myConnection)
            da.SelectCommand.Parameters.AddWithValue("@kode_eq_class", Convert.ToString(EQ_CLASS1.EditValue))
            Dim ds As New DataSet()
            da.Fill(ds, "sales")

            PARENT.Properties.DataSource = ds.Tables("sales")
            PARENT.Properties.DisplayMember = "description"
            PARENT.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If Me.myConnection.State = ConnectionState.Open Then
                Me.myConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the tree of the tab that was opened: tab 0 refreshes D3 and tab 1 refreshes D1. This
    ''' is skipped during Load while mulai is still "1".
    ''' </summary>
    Private Sub XTC_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles XTC.SelectedPageChanged
        If mulai = "1" Then
            Exit Sub
        Else
            If XTC.SelectedTabPageIndex = 0 Then
                Call aturD3()
            End If
            If XTC.SelectedTabPageIndex = 1 Then
                Call aturD1()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the text is cleared. Timer1 then unlocks EQ_CLASS1 on its next tick.
    ''' </summary>
    Private Sub tombol_hapus_pn_Click(sender As Object, e As EventArgs) Handles tombol_hapus_pn.Click
        PLANT_NUMBER.Text = ""
    End Sub

    ''' <summary>
    ''' Removes the header caption of the icon column, so that column shows only images.
    ''' </summary>
    Private Sub D1_CustomDrawColumnHeader(sender As Object, e As CustomDrawColumnHeaderEventArgs) Handles D1.CustomDrawColumnHeader
        If e.Column IsNot Nothing AndAlso e.Column.FieldName = "icon" Then
            e.Info.Caption = ""
        End If
    End Sub

    ''' <summary>
    ''' Runs only when an editor opens in D1's auto-filter row on the icon column. There, the
    ''' PictureEdit's NullText is set to empty so the filter cell shows no placeholder text; all
    ''' other editors return early.
    ''' </summary>
    Private Sub D1_ShownEditor(sender As Object, e As EventArgs) Handles D1.ShownEditor
        Dim tree As TreeList = DirectCast(sender, TreeList)
        If tree.FocusedNode Is Nothing OrElse Not tree.IsAutoFilterNode(tree.FocusedNode) Then
            Return
        End If
        If tree.FocusedColumn.FieldName = "icon" Then
            Dim edit As DevExpress.XtraEditors.PictureEdit = TryCast(tree.ActiveEditor, DevExpress.XtraEditors.PictureEdit)
            If edit IsNot Nothing Then
                edit.Properties.NullText = ""
            End If
        End If
    End Sub
End Class
