' Loads and edits the task-level details of a work order, keyed by the task id held in ID_TASK.
' The tampil_task methods each fill one group of controls from wo1 or one of its child tables
' (wo1_material, wo1_resource, wo1_eq, wo1_dispatch). Some open short-lived connections of their
' own, and the rest run on the shared myConnection after calling BukaKoneksi. Focusing a child
' node sets ID_TASK and calls tampil_task0. The add, save and delete handlers write to a child
' table and then rerun that table's loader so its grid shows the change, while the lookup editors
' reload their code lists each time their popup opens.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql
Partial Public Class WorkOrder
    Inherits XtraForm

    ''' <summary>
    ''' Reads the task's four coded fields and their descriptions as one row. Each code is
    ''' left-joined to its own table, so the row still comes back when a code is null or has no
    ''' match, and the description is then null.
    ''' </summary>
    Private Sub tampil_task2()
        Using conn = New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)

            conn.Open()
            Dim query As String = "SELECT 
                    completion_instruction.kode AS completion_instruction_kode,
                    completion_instruction.keterangan AS completion_instruction_keterangan,
                    work_activity_class.kode AS work_activity_class_kode,
                    work_activity_class.keterangan AS work_activity_class_keterangan,
                    safety_instruction.kode AS safety_instruction_kode,
                    safety_instruction.keterangan AS safety_instruction_keterangan,
                    completion_text_code.kode AS completion_text_code_kode,
                    completion_text_code.keterangan AS completion_text_code_keterangan
                FROM wo1
	                LEFT JOIN completion_instruction ON wo1.completion_instruction = completion_instruction.kode
	                LEFT JOIN work_activity_class ON wo1.work_activity_class = work_activity_class.kode
	                LEFT JOIN safety_instruction ON wo1.safety_instruction = safety_instruction.kode
	                LEFT JOIN completion_text_code ON wo1.completion_text_code = completion_text_code.kode
                WHERE wo1.id = @id"
            Using cmd = New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID_TASK)

                Using reader = cmd.ExecuteReader()
                    ' When no wo1 row has this id, nothing is read and the four editors keep
                    ' whatever values the previously shown task left in them.
                    If reader.Read() Then

                        ' A DBNull code becomes Nothing, so the editor holds no value, and a
                        ' DBNull description becomes a Nothing NullText. The same pattern repeats
                        ' for the three fields below.
                        COMPLETION_INSTRUCTION.EditValue = If(IsDBNull(reader("completion_instruction_kode")), Nothing, reader("completion_instruction_kode"))
                        COMPLETION_INSTRUCTION.Properties.NullText = If(IsDBNull(reader("completion_instruction_keterangan")), Nothing, reader("completion_instruction_keterangan").ToString)

                        WORK_ACTIVITY_CLASSIFICATION.EditValue = If(IsDBNull(reader("work_activity_class_kode")), Nothing, reader("work_activity_class_kode"))
                        WORK_ACTIVITY_CLASSIFICATION.Properties.NullText = If(IsDBNull(reader("work_activity_class_keterangan")), Nothing, reader("work_activity_class_keterangan").ToString)

                        SAFETY_INSTRUCTION.EditValue = If(IsDBNull(reader("safety_instruction_kode")), Nothing, reader("safety_instruction_kode"))
                        SAFETY_INSTRUCTION.Properties.NullText = If(IsDBNull(reader("safety_instruction_keterangan")), Nothing, reader("safety_instruction_keterangan").ToString)

                        COMPLETION_TEXT_CODE.EditValue = If(IsDBNull(reader("completion_text_code_kode")), Nothing, reader("completion_text_code_kode"))
                        COMPLETION_TEXT_CODE.Properties.NullText = If(IsDBNull(reader("completion_text_code_keterangan")), Nothing, reader("completion_text_code_keterangan").ToString)
                    End If
                End Using
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Fills the cost summary with four independent queries, each on its own connection: labour
    ''' hours and cost, equipment cost, material cost priced by master_barang.hpp, and the estimated
    ''' duration. For example, resource rows of 2 h at 50 and 3 h at 40 give lab_hours 5 and
    ''' lab_cost 2×50 + 3×40 = 220.
    ''' </summary>
    Private Sub tampil_task3()

        Using conn = New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)

            conn.Open()
            Dim query As String = "SELECT sum(wo1_resource.hours) as lab_hours,
	                sum(wo1_resource.hours * wo1_resource.rate) AS lab_cost
                FROM wo1_resource
                where wo1_resource.wo1 = @id"
            Using cmd = New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID_TASK)

                Using reader = cmd.ExecuteReader()
                    ' An aggregate always returns one row, even when the task has no resource
                    ' lines. Its sums are then NULL, so Read succeeds and DBNull.ToString puts an
                    ' empty string in the text boxes rather than 0.
                    If reader.Read() Then

                        LAB_HOURS.Text = reader("lab_hours").ToString
                        LAB_COST.Text = reader("lab_cost").ToString
                    End If
                End Using
            End Using
        End Using

        Using conn = New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)

            conn.Open()
            ' This is the same sum of products as the total_cost column in tampil_task6, so
            ' eq_cost equals the sum of that grid's totals.
            Dim query As String = "SELECT sum(wo1_eq.qty * wo1_eq.rate) AS eq_cost
                FROM wo1_eq
                where wo1_eq.wo1 = @id"
            Using cmd = New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID_TASK)

                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then

                        EQ_COST.Text = reader("eq_cost").ToString
                    End If
                End Using
            End Using
        End Using

        Using conn = New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)

            conn.Open()
            ' This is an inner join, so a material line whose kode_barang has no master_barang row
            ' adds nothing here. The material grid in tampil_task4 uses a left join and still
            ' lists such a line.
            Dim query As String = "SELECT sum(sjm.qty * mb.hpp) as total
            FROM wo1_material sjm
	            JOIN master_barang mb ON sjm.kode_barang = mb.kode_barang
            where sjm.wo1 = @id"
            Using cmd = New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID_TASK)

                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then

                        MATERIAL_COST.Text = reader("total").ToString
                    End If
                End Using
            End Using
        End Using

        Using conn = New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)

            conn.Open()
            Dim query As String = "SELECT estimated_duration_hour FROM wo1 where id = @id"
            Using cmd = New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID_TASK)

                Using reader = cmd.ExecuteReader()
                    ' If the wo1 row is missing, Read is false and the text box keeps its earlier
                    ' content. A NULL duration shows as empty text.
                    If reader.Read() Then

                        ESTIMATED_DURATION_HOUR.Text = reader("estimated_duration_hour").ToString
                    End If
                End Using
            End Using
        End Using


    End Sub

    ''' <summary>
    ''' Loads the task's material lines into DMaterial through an adapter on myConnection. Each row
    ''' has the unit price taken from master_barang.hpp and total = qty × price, so qty 4 at 12.5
    ''' gives 50. The id column is what the delete handler reads from the focused row.
    ''' </summary>
    Private Sub tampil_task4()
        BukaKoneksi()
        Dim MyCommand3 As NpgsqlDataAdapter
        MyCommand3 = New NpgsqlDataAdapter("SELECT 
            sjm.id,
            sjm.kode_barang,
            mb.nama_barang,
            mb.part_number,
            mb.mnemonic,
            mb.keterangan,
            sjm.qty,
            mb.hpp as price,
            sjm.qty * mb.hpp as total
        FROM wo1_material sjm
	        LEFT JOIN wo1 sj ON sjm.wo1 = sj.id
	        LEFT JOIN master_barang mb ON sjm.kode_barang = mb.kode_barang
        where sjm.wo1 = @id", myConnection)
        ' When ID_TASK is Nothing, the parameter is sent as an empty string instead.
        MyCommand3.SelectCommand.Parameters.AddWithValue("@id", If(ID_TASK, ""))
        Dim DtSet3 As DataSet = New DataSet
        ' A new DataSet is built on every call, so the grid is rebound to a fresh table rather
        ' than merged with the rows it showed before.
        MyCommand3.Fill(DtSet3, "photo1")
        DMaterial.DataSource = DtSet3.Tables("photo1")
        ' Columns are re-fitted after each rebind, so their widths follow the newly loaded
        ' content.
        DMaterialView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Loads the resource lines, with class and type shown by description. total_cost is hours ×
    ''' rate per row, so summing it gives the lab_cost from tampil_task3. Each row's id is what
    ''' tombol_hapus_resource deletes by.
    ''' </summary>
    Private Sub tampil_task5()
        BukaKoneksi()
        Dim MyCommand3 As NpgsqlDataAdapter
        MyCommand3 = New NpgsqlDataAdapter("SELECT 
            wo1_resource.id,
            resource_class.keterangan AS resource_class,
            resource_type.keterangan AS resource_type,
            wo1_resource.hours,
            wo1_resource.rate,
            (wo1_resource.hours * wo1_resource.rate) AS total_cost
        FROM wo1_resource
            LEFT JOIN resource_class ON wo1_resource.resource_class = resource_class.kode
            LEFT JOIN resource_type ON wo1_resource.resource_type = resource_type.kode
        where wo1_resource.wo1 = @id", myConnection)
        MyCommand3.SelectCommand.Parameters.AddWithValue("@id", If(ID_TASK, ""))
        Dim DtSet3 As DataSet = New DataSet
        MyCommand3.Fill(DtSet3, "photo1")
        DResource.DataSource = DtSet3.Tables("photo1")
        DResourceView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Loads the equipment lines with the equipment type's description and total_cost = qty × rate.
    ''' For example, 3 units at 20 give 60.
    ''' </summary>
    Private Sub tampil_task6()
        BukaKoneksi()
        Dim MyCommand3 As NpgsqlDataAdapter
        MyCommand3 = New NpgsqlDataAdapter("SELECT 
            wo1_eq.id,
            eq_type.keterangan eq_type,
            wo1_eq.satuan,
            wo1_eq.qty,
            wo1_eq.rate,
            (wo1_eq.qty * wo1_eq.rate) total_cost
        FROM wo1_eq
	        LEFT JOIN eq_type ON wo1_eq.eq_type = eq_type.kode
        where wo1_eq.wo1 = @id", myConnection)
        MyCommand3.SelectCommand.Parameters.AddWithValue("@id", If(ID_TASK, ""))
        Dim DtSet3 As DataSet = New DataSet
        MyCommand3.Fill(DtSet3, "photo1")
        DEQ.DataSource = DtSet3.Tables("photo1")
        DEQView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Shows the task notes on a connection of its own. A NULL value gives empty text, and a
    ''' missing row leaves the previous text in place.
    ''' </summary>
    Private Sub tampil_task7()

        Using conn = New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)

            conn.Open()
            Dim query As String = "SELECT task_notes FROM wo1 where id = @id"
            Using cmd = New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", ID_TASK)

                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then

                        TASK_NOTES.Text = reader("task_notes").ToString
                    End If
                End Using
            End Using
        End Using


    End Sub


    ''' <summary>
    ''' Shows the completion state. The query returns a row only when completion_code is set, so
    ''' whether Read succeeds decides between showing the details with an "Uncomplete" caption and
    ''' clearing them with a "Complete" caption.
    ''' </summary>
    Private Sub tampil_task8()
        BukaKoneksi()
        ' to_char formats the date as a two-digit day, a short month name and a four-digit year.
        ' left(...,8) keeps hh:mm:ss of the time text and drops fractional seconds, so 14:30:05.25
        ' becomes 14:30:05.
        CMD = New NpgsqlCommand("SELECT
            wo1.completion_code,
            completion_code.keterangan as completion_desc,
            to_char(wo1.completed_date,'dd Mon yyyy') as completed_date,
            left(wo1.completed_time:: text,8) as completed_time,
            wo1.completed_by
        FROM wo1
            left join completion_code ON wo1.completion_code = completion_code.kode
        where wo1.id = @id
            AND wo1.completion_code IS NOT NULL", myConnection)
        CMD.Parameters.AddWithValue("@id", If(ID_TASK, ""))
        Dim RD As NpgsqlDataReader
        RD = CMD.ExecuteReader
        If RD.Read Then
            COMPLETION_CODE_TASK.EditValue = If(IsDBNull(RD.Item("completion_code")), Nothing, RD.Item("completion_code").ToString)
            COMPLETION_CODE_TASK.Properties.NullText = If(IsDBNull(RD.Item("completion_desc")), Nothing, RD.Item("completion_desc").ToString)
            COMPLETED_DATE_TASK.Text = RD.Item("completed_date").ToString
            COMPLETED_TIME_TASK.Text = RD.Item("completed_time").ToString
            COMPLETED_BY_TASK.Text = RD.Item("completed_by").ToString
            tombol_complete_task.Text = "Uncomplete"
        Else
            ' Every completion field is cleared here so that values from a previously shown,
            ' completed task do not remain on screen.
            COMPLETION_CODE_TASK.EditValue = Nothing
            COMPLETION_CODE_TASK.Properties.NullText = Nothing
            COMPLETED_DATE_TASK.Text = ""
            COMPLETED_TIME_TASK.Text = ""
            COMPLETED_BY_TASK.Text = ""
            tombol_complete_task.Text = "Complete"
        End If
    End Sub

    ''' <summary>
    ''' Reads only the completion comments. When no row matches, COMPLETION_COMMENTS keeps its
    ''' current text.
    ''' </summary>
    Private Sub tampil_task9()
        BukaKoneksi()
        CMD = New NpgsqlCommand("SELECT
            wo1.completion_comments
        FROM wo1
        where wo1.id = @id", myConnection)
        CMD.Parameters.AddWithValue("@id", If(ID_TASK, ""))
        Dim RD As NpgsqlDataReader
        RD = CMD.ExecuteReader
        If RD.Read Then
            COMPLETION_COMMENTS.Text = RD.Item("completion_comments").ToString
        End If
    End Sub

    ''' <summary>
    ''' Loads the dispatch rows. Each duration adds a date to a time to form timestamps, subtracts
    ''' start from finish, converts the interval to seconds and divides by 3600, rounded to two
    ''' places. For example, 08:00 to 10:45 on the same day gives 9900 / 3600 = 2.75. If any of the
    ''' four parts is NULL, the duration is NULL.
    ''' </summary>
    Private Sub tampil_task10()

        BukaKoneksi()
        Dim MyCommand3 As NpgsqlDataAdapter
        MyCommand3 = New NpgsqlDataAdapter("SELECT 
            wd.id,
            ec.keterangan AS assign_person,
            wd.plan_start_date,
            wd.plan_start_time,
            wd.plan_finish_date,
            wd.plan_finish_time,
            wd.act_start_date,
            wd.act_start_time,
            wd.act_finish_date,
            wd.act_finish_time,
            ROUND(EXTRACT(EPOCH FROM (
                (wd.plan_finish_date + wd.plan_finish_time) - (wd.plan_start_date + wd.plan_start_time)
                )) / 3600, 2) AS plan_duration_hour,
            ROUND(EXTRACT(EPOCH FROM (
                (wd.act_finish_date + wd.act_finish_time) - (wd.act_start_date + wd.act_start_time)
                )) / 3600, 2) AS act_duration_hour
        FROM wo1_dispatch wd
            LEFT JOIN eq_custodian ec ON ec.kode = wd.assign_person
        where wd.wo1 = @id;", myConnection)
        MyCommand3.SelectCommand.Parameters.AddWithValue("@id", If(ID_TASK, ""))
        Dim DtSet3 As DataSet = New DataSet
        MyCommand3.Fill(DtSet3, "photo1")
        DDispatch.DataSource = DtSet3.Tables("photo1")
        DDispatchView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Requeries work_group each time the popup is about to open, so newly added codes appear
    ''' without reopening the form. The list shows keterangan and stores kode as the value.
    ''' </summary>
    Private Sub WORK_GROUP_TASK_QueryPopUp(sender As Object, e As CancelEventArgs) Handles WORK_GROUP_TASK.QueryPopUp
        Try
            BukaKoneksi()
            Dim da1 As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, keterangan 
                from work_group order by kode asc", myConnection)
            Dim ds1 As DataSet = New DataSet
            da1.Fill(ds1, "sales")
            WORK_GROUP_TASK.Properties.DataSource = ds1.Tables("sales")
            WORK_GROUP_TASK.Properties.DisplayMember = "keterangan"
            WORK_GROUP_TASK.Properties.ValueMember = "kode"
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the popup can still open with its
            ' previous list.
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' The shared connection is closed here whether the fill succeeds or fails.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Works like the work group popup, but reads the list from eq_custodian. This is the same
    ''' table whose keterangan the dispatch grid shows as assign_person.
    ''' </summary>
    Private Sub ASIGN_TO_INDIVIDUAL_QueryPopUp(sender As Object, e As CancelEventArgs) Handles ASIGN_TO_INDIVIDUAL.QueryPopUp
        Try
            BukaKoneksi()
            Dim da1 As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, keterangan 
                from eq_custodian order by kode asc", myConnection)
            Dim ds1 As DataSet = New DataSet
            da1.Fill(ds1, "sales")
            ASIGN_TO_INDIVIDUAL.Properties.DataSource = ds1.Tables("sales")
            ASIGN_TO_INDIVIDUAL.Properties.DisplayMember = "keterangan"
            ASIGN_TO_INDIVIDUAL.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Works like the other popups, with codes read from job_desc_code in kode order.
    ''' </summary>
    Private Sub JOB_DESC_CODE_QueryPopUp(sender As Object, e As CancelEventArgs) Handles JOB_DESC_CODE.QueryPopUp
        Try
            BukaKoneksi()
            Dim da1 As NpgsqlDataAdapter = New NpgsqlDataAdapter("Select kode, keterangan 
                from job_desc_code order by kode asc", myConnection)
            Dim ds1 As DataSet = New DataSet
            da1.Fill(ds1, "sales")
            JOB_DESC_CODE.Properties.DataSource = ds1.Tables("sales")
            JOB_DESC_CODE.Properties.DisplayMember = "keterangan"
            JOB_DESC_CODE.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only nodes with a parent_id are treated as tasks. Focusing a root node switches XTC back to
    ''' its first page and leaves ID_TASK unchanged.
    ''' </summary>
    Private Sub D1_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles D1.FocusedNodeChanged
        Dim node = D1.FocusedNode
        If node Is Nothing Then Exit Sub

        Dim parentValue = node.GetValue("parent_id")
        ' Null, DBNull and an empty string all count as having no parent.
        If (parentValue Is DBNull.Value) OrElse (parentValue Is Nothing) OrElse (parentValue.ToString() = "") Then

            XTC.SelectedTabPageIndex = 0
            Exit Sub
        End If

        ' ID_TASK must be set before tampil_task0 runs, because the loaders in this class read it
        ' for their queries.
        ID_TASK = node.GetValue("id")
        tampil_task0()
    End Sub

    ''' <summary>
    ''' The dialog is shown through the same form reference each time, so its inputs are reset first
    ''' to keep earlier entries from carrying over. The quantity starts at "0".
    ''' </summary>
    Private Sub tombol_add_material_Click(sender As Object, e As EventArgs) Handles tombol_add_material.Click
        WOCariMaterial.TASK_ID = ID_TASK
        WOCariMaterial.KODE_BARANG.Text = ""
        WOCariMaterial.NAMA_BARANG.Text = ""
        WOCariMaterial.PART_NUMBER.Text = ""
        WOCariMaterial.QTY.Text = "0"
        ' ShowDialog blocks until the dialog closes, so the material grid is reloaded only after
        ' the user is done.
        WOCariMaterial.ShowDialog()
        tampil_task4()
    End Sub

    ''' <summary>
    ''' Hands the current task id to the dialog, then refreshes the material grid once it closes.
    ''' </summary>
    Private Sub tombol_add_apl_Click(sender As Object, e As EventArgs) Handles tombol_add_apl.Click
        WOCariAPL.TASK_ID = ID_TASK
        WOCariAPL.ShowDialog()
        tampil_task4()
    End Sub

    ''' <summary>
    ''' Deletes the focused material line after a Yes answer. On Error sends any failure, such as
    ''' there being no focused row, to the message at the label below.
    ''' </summary>
    Private Sub TOMBOL_HAPUS_DMATERIAL_Click(sender As Object, e As EventArgs) Handles TOMBOL_HAPUS_DMATERIAL.Click
        On Error GoTo hell

        Dim jawaban As String
        Dim perintah As String

        jawaban = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If jawaban = vbYes Then
            BukaKoneksi()
            perintah = "delete from wo1_material where id = @id;"
            CMD = New NpgsqlCommand(perintah, myConnection)
            ' The row to delete is found by the id column that tampil_task4 selected into the
            ' grid.
            CMD.Parameters.AddWithValue("@id", DMaterialView.GetFocusedDataRow.Item("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            tampil_task4()
        End If
        ' Exit Sub keeps the successful path from running on into the error label.
        Exit Sub
hell:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Validates the two lookups by their display text, inserts one wo1_resource row for ID_TASK,
    ''' then reloads the grid and resets the inputs.
    ''' </summary>
    Private Sub tombol_simpan_resource_Click(sender As Object, e As EventArgs) Handles tombol_simpan_resource.Click
        Try
            BukaKoneksi()

            If RESOURCE_CLASS.Text = "" Then
                XtraMessageBox.Show("Choose Resource Class")
                ' Exit Sub inside Try still runs the Finally block, so the connection opened above
                ' is closed on this path too.
                Exit Sub
            End If

            If RESOURCE_TYPE.Text = "" Then
                XtraMessageBox.Show("Choose Resource Type")
                Exit Sub
            End If


            Dim query As String =
            "
                INSERT INTO wo1_resource
                (wo1, resource_class, resource_type, hours, rate)
                VALUES
                (@wo1, @resource_class, @resource_type, @hours, @rate)"
            Using Command As New NpgsqlCommand(query, myConnection)
                Command.Parameters.AddWithValue("@wo1", ID_TASK)
                Command.Parameters.AddWithValue("@resource_class", RESOURCE_CLASS.EditValue)
                Command.Parameters.AddWithValue("@resource_type", RESOURCE_TYPE.EditValue)

                ' A blank hours field stores 1. The rate below follows the same rule.
                Dim decHours As Decimal = 1D
                If Not String.IsNullOrWhiteSpace(HOURS_REQUIRED.Text) Then
                    ' TryParse sets decHours to 0 when the text does not parse, so the default of
                    ' 1 applies only to blank input, and "abc" stores 0 hours. The text is read in
                    ' the current culture, so "1,250.5" gives 1250.5 where comma groups thousands.
                    Decimal.TryParse(HOURS_REQUIRED.Text, decHours)
                End If
                Command.Parameters.AddWithValue("@hours", decHours)

                Dim decRate As Decimal = 1D
                If Not String.IsNullOrWhiteSpace(RATE_AMMOUNT.Text) Then
                    Decimal.TryParse(RATE_AMMOUNT.Text, decRate)
                End If
                Command.Parameters.AddWithValue("@rate", decRate)

                Command.ExecuteNonQuery()

                ' The grid is reloaded before the inputs are reset, so the new row is visible by
                ' the time the success message appears.
                tampil_task5()
                ' The lookups are reset by giving them an empty-string EditValue.
                RESOURCE_CLASS.EditValue = ""
                RESOURCE_TYPE.EditValue = ""
                HOURS_REQUIRED.Text = "0"
                RATE_AMMOUNT.Text = "0"
            End Using

            XtraMessageBox.Show("Save successful.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            XtraMessageBox.Show("Unexpected error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like the material delete, but on wo1_resource, and then reloads the resource grid.
    ''' </summary>
    Private Sub tombol_hapus_resource_Click(sender As Object, e As EventArgs) Handles tombol_hapus_resource.Click
        On Error GoTo hell

        Dim jawaban As String
        Dim perintah As String


        jawaban = MsgBox("Erase Data ?", MsgBoxStyle.YesNo, "Pesan")
        If jawaban = vbYes Then
            BukaKoneksi()
            perintah = "delete from wo1_resource where id = @id;"
            CMD = New NpgsqlCommand(perintah, myConnection)
            ' The id comes from the focused row of the resource grid that tampil_task5 filled.
            CMD.Parameters.AddWithValue("@id", DResourceView.GetFocusedDataRow.Item("id"))
            CMD.ExecuteNonQuery()
            MsgBox("Erase Data Successfully")
            tampil_task5()
        End If
        Exit Sub
hell:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Works like the resource save: it checks the type and unit lookups, inserts one wo1_eq row
    ''' for ID_TASK and reloads the equipment grid.
    ''' </summary>
    Private Sub tombol_simpan_equipment_Click(sender As Object, e As EventArgs) Handles tombol_simpan_equipment.Click
        Try
            BukaKoneksi()

            If EQUIPMENT_TYPE.Text = "" Then
                XtraMessageBox.Show("Choose Equipment Type")
                Exit Sub
            End If

            If UOM.Text = "" Then
                XtraMessageBox.Show("Choose Unit Of Measure")
                Exit Sub
            End If


            Dim query As String =
            "
                INSERT INTO wo1_eq
                (wo1, eq_type, satuan, qty, rate)
                VALUES
                (@wo1, @eq_type, @satuan, @qty, @rate)"
            Using Command As New NpgsqlCommand(query, myConnection)
                Command.Parameters.AddWithValue("@wo1", ID_TASK)
                Command.Parameters.AddWithValue("@eq_type", EQUIPMENT_TYPE.EditValue)
                Command.Parameters.AddWithValue("@satuan", UOM.EditValue)

                ' Parsing follows the same rules as the hours field: blank gives 1, unparsable
                ' text gives 0 and the current culture applies. decHours holds the quantity here.
                Dim decHours As Decimal = 1D
                If Not String.IsNullOrWhiteSpace(UNIT_QTY.Text) Then
                    Decimal.TryParse(UNIT_QTY.Text, decHours)
                End If
                ' A blank quantity stores 1 and a blank rate stores 1, so an empty form saves a
                ' line costing 1 × 1 = 1.
                Command.Parameters.AddWithValue("@qty", decHours)

                Dim decRate As Decimal = 1D
                If Not String.IsNullOrWhiteSpace(RATE_EQUIPMENT.Text) Then
                    Decimal.TryParse(RATE_EQUIPMENT.Text, decRate)
                End If
                Command.Parameters.AddWithValue("@rate", decRate)

                Command.ExecuteNonQuery()

                ' The grid is refreshed first, then the fields are reset to empty lookups and zero
                ' text for the next entry.
                tampil_task6()
                EQUIPMENT_TYPE.EditValue = ""
                UOM.EditValue = ""
                UNIT_QTY.Text = "0"
                RATE_EQUIPMENT.Text = "0"
            End Using

            XtraMessageBox.Show("Save successful.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            XtraMessageBox.Show("Unexpected error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If myConnection IsNot Nothing AndAlso myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try
    End Sub



End Class
