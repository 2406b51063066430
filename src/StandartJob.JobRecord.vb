' Edits a standard job header looked up by its code, along with its task rows and equipment links.
' Pressing Enter in the code box confirms the code exists in v_standart_job, and panggilSTDJob
' then fills the header and refreshes the related sections. A disabled code box is the "record
' loaded" flag: the status toggle, the equipment grid and insert, and the header delete all check
' STANDART_JOB_CODE.Enabled before touching the database. kosong clears the form and re-enables
' the box, which drops that flag. Most queries open their own connection from the shared
' connection string, but the equipment insert runs on myConnection after BukaKoneksi.
Imports Npgsql
Imports System.Data.OleDb
Imports System.Data
Imports System.Runtime.InteropServices.ComTypes
Imports DevExpress.XtraEditors

Partial Public Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

#Region "standart job"

    ''' <summary>
    ''' Saves the task row whose id is in ID_TASK into standart_job1 as an update only. Both the
    ''' task and description boxes must be non-empty before anything is sent.
    ''' </summary>
    Private Sub simpan2()
        ' Any runtime error after this point, including connection or SQL failures, jumps to err.
        ' The remaining steps are skipped, so the task grid is not refreshed.
        On Error GoTo err

        If STANDART_JOB_TASK.Text = "" Then
            XtraMessageBox.Show("Please Fill Standart Job Task")
            Exit Sub
        ElseIf KETERANGAN_TASK.Text = "" Then
            XtraMessageBox.Show("Please Fill task Description")
            Exit Sub
        End If

        BukaKoneksi()

        Dim idTask As String = ID_TASK
        Dim stdtask As String = STANDART_JOB_TASK.Text
        Dim ketetask As String = KETERANGAN_TASK.Text
        ' Each optional editor becomes its text or Nothing, and only Nothing is later sent as
        ' DBNull. For example, an editor holding "" stores an empty string, not NULL.
        Dim workg As String = If(WORK_GROUP_TASK.EditValue IsNot Nothing, WORK_GROUP_TASK.EditValue.ToString(), Nothing)
        Dim assign As String = If(ASIGN_TO_INDIVIDUAL.EditValue IsNot Nothing, ASIGN_TO_INDIVIDUAL.EditValue.ToString(), Nothing)
        Dim job_desc As String = If(JOB_DESC_CODE.EditValue IsNot Nothing, JOB_DESC_CODE.EditValue.ToString(), Nothing)
        Dim compin As String = If(COMPLETION_INSTRUCTION.EditValue IsNot Nothing, COMPLETION_INSTRUCTION.EditValue.ToString(), Nothing)
        Dim wac As String = If(WORK_ACTIVITY_CLASSIFICATION.EditValue IsNot Nothing, WORK_ACTIVITY_CLASSIFICATION.EditValue.ToString(), Nothing)
        Dim sf As String = If(SAFETY_INSTRUCTION.EditValue IsNot Nothing, SAFETY_INSTRUCTION.EditValue.ToString(), Nothing)
        Dim comptex As String = If(COMPLETION_TEXT_CODE.EditValue IsNot Nothing, COMPLETION_TEXT_CODE.EditValue.ToString(), Nothing)
        ' The update is keyed by id alone. An id that matches no row updates zero rows without
        ' raising an error.
        Dim query As String = "UPDATE standart_job1 SET
            keterangan = @keterangan,
            work_group = @work_group,
            assign_to_individual = @assign_to_individual,
            job_desc_code = @job_desc_code,
            completion_instruction = @completion_instruction,
            work_activity_class = @work_activity_class,
            safety_instruction = @safety_instruction,
            completion_text_code = @completion_text_code,
            job_instruction = @job_instruction,
            estimated_duration_hour = @estimated_duration_hour
        WHERE id = @id"

        Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            Using cmd As New NpgsqlCommand(query, conn)
                ' Npgsql matches these by parameter name, so adding @id before @job_instruction
                ' does not have to follow their order in the SQL.
                cmd.Parameters.AddWithValue("@keterangan", ketetask)
                cmd.Parameters.AddWithValue("@work_group", If(workg Is Nothing, DBNull.Value, workg))
                cmd.Parameters.AddWithValue("@assign_to_individual", If(assign Is Nothing, DBNull.Value, assign))
                cmd.Parameters.AddWithValue("@job_desc_code", If(job_desc Is Nothing, DBNull.Value, job_desc))
                cmd.Parameters.AddWithValue("@completion_instruction", If(compin Is Nothing, DBNull.Value, compin))
                cmd.Parameters.AddWithValue("@work_activity_class", If(wac Is Nothing, DBNull.Value, wac))
                cmd.Parameters.AddWithValue("@safety_instruction", If(sf Is Nothing, DBNull.Value, sf))
                cmd.Parameters.AddWithValue("@completion_text_code", If(comptex Is Nothing, DBNull.Value, comptex))
                cmd.Parameters.AddWithValue("@id", idTask)
                cmd.Parameters.AddWithValue("@job_instruction", JOB_INSTRUCTION.Text)

                ' The duration defaults to 0 when the editor is empty, whitespace or unparseable,
                ' so such input is stored as 0 rather than rejected. NumberStyles.Any allows
                ' thousands separators, so under a culture whose decimal point is "." the text
                ' "1,5" parses as 15, while a comma-decimal culture gives 1.5.
                Dim convertedValue As Decimal
                convertedValue = 0
                If ESTIMATED_DURATION_HOUR.EditValue IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(ESTIMATED_DURATION_HOUR.EditValue.ToString()) Then
                    Dim tempDouble As Decimal
                    ' The decimal point is the current culture's, as the editor's mask shows it.
                    If Decimal.TryParse(ESTIMATED_DURATION_HOUR.EditValue.ToString(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, tempDouble) Then
                        convertedValue = tempDouble
                    End If
                End If
                cmd.Parameters.AddWithValue("@estimated_duration_hour", convertedValue)
                conn.Open()
                cmd.ExecuteNonQuery()

                ' Reloads the task grid so it shows the values just written. This runs only when
                ' the update succeeded.
                aturD1()
            End Using
        End Using

        ' Keeps the success path from falling into the error handler below.
        Exit Sub
err:
        XtraMessageBox.Show(Err.Description)
    End Sub


    ''' <summary>
    ''' Only Enter triggers a lookup. A code with no matching row leaves the box enabled and the
    ''' form unchanged. A match disables the box, which marks the record as loaded for the other
    ''' handlers, then loads the header and the task grid.
    ''' </summary>
    Private Sub STANDART_JOB_CODE_KeyDown(sender As Object, e As KeyEventArgs) Handles STANDART_JOB_CODE.KeyDown
        If e.KeyCode = Keys.Enter Then
            Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                conn.Open()

                Dim query As String = "SELECT * FROM v_standart_job WHERE kode = @kode"
                Using cmd As New NpgsqlCommand(query, conn)
                    cmd.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                    Using reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)
                        If reader.Read Then
                            STANDART_JOB_CODE.Enabled = False
                            panggilSTDJob()
                            aturD1()

                        End If
                    End Using
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Reads the header for the code in STANDART_JOB_CODE from the view and fills the controls.
    ''' Each lookup editor gets its key as EditValue and the view's matching *_ket description as
    ''' NullText. If the code matches no row, nothing on the form changes.
    ''' </summary>
    Private Sub panggilSTDJob()
        Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            conn.Open()

            Dim query As String = "SELECT * FROM v_standart_job WHERE kode = @kode"
            Using cmd As New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                Using reader As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.Default)
                    If reader.Read Then
                        STATUS.Text = reader("status").ToString
                        ' The button caption is set to the opposite of the current status. Any
                        ' status other than ACTIVE or INACTIVE leaves the caption as it was.
                        If STATUS.Text = "INACTIVE" Then tombol_aktif.Text = "ACTIVE"
                        If STATUS.Text = "ACTIVE" Then tombol_aktif.Text = "INACTIVE"
                        KETERANGAN.Text = reader("keterangan").ToString
                        WORK_ORDER_TYPE.EditValue = If(IsDBNull(reader("work_order_type")), Nothing, reader("work_order_type"))
                        WORK_ORDER_TYPE.Properties.NullText = If(IsDBNull(reader("work_order_type_ket")), Nothing, reader("work_order_type_ket").ToString)
                        MAINTENANCE_TYPE.EditValue = If(IsDBNull(reader("maintenance_type")), Nothing, reader("maintenance_type"))
                        MAINTENANCE_TYPE.Properties.NullText = If(IsDBNull(reader("maintenance_type_ket")), Nothing, reader("maintenance_type_ket").ToString)
                        WORK_GROUP.EditValue = If(IsDBNull(reader("work_group")), Nothing, reader("work_group"))
                        WORK_GROUP.Properties.NullText = If(IsDBNull(reader("work_group_ket")), Nothing, reader("work_group_ket").ToString)
                        ASSIGNED_TO.EditValue = If(IsDBNull(reader("assigned_to")), Nothing, reader("assigned_to"))
                        ASSIGNED_TO.Properties.NullText = If(IsDBNull(reader("assigned_to_ket")), Nothing, reader("assigned_to_ket").ToString)
                        ORIGINATOR_ID.EditValue = If(IsDBNull(reader("originator_id")), Nothing, reader("originator_id"))
                        ORIGINATOR_ID.Properties.NullText = If(IsDBNull(reader("originator_id_ket")), Nothing, reader("originator_id_ket").ToString)
                        CREATION_BY.Text = reader("creation_by").ToString
                        ' creation_date is formatted without a DBNull check, while modified_date
                        ' becomes "" when null. Both times keep their first eight characters, so
                        ' "14:05:33.123456" shows as "14:05:33".
                        CREATION_DATE.Text = Format(reader("creation_date"), "dd MMM yyyy")
                        CREATION_TIME.Text = Strings.Left(reader("creation_time").ToString, 8)
                        MODIFIED_BY.Text = reader("modified_by").ToString
                        MODIFIED_DATE.Text = If(IsDBNull(reader("modified_date")), "", Format(CDate(reader("modified_date")), "dd MMM yyyy"))
                        MODIFIED_TIME.Text = Strings.Left(reader("modified_time").ToString, 8)
                        ORIGINATOR_PRIORITY.EditValue = If(IsDBNull(reader("priority")), Nothing, reader("priority"))
                        ORIGINATOR_PRIORITY.Properties.NullText = If(IsDBNull(reader("priority_ket")), Nothing, reader("priority_ket").ToString)
                        COMPONENT_CODE.EditValue = If(IsDBNull(reader("egi_component")), Nothing, reader("egi_component"))
                        COMPONENT_CODE.Properties.NullText = If(IsDBNull(reader("egi_component_ket")), Nothing, reader("egi_component_ket").ToString)
                        MODIFIER_CODE.EditValue = If(IsDBNull(reader("egi_modifier")), Nothing, reader("egi_modifier"))
                        MODIFIER_CODE.Properties.NullText = If(IsDBNull(reader("egi_modifier_ket")), Nothing, reader("egi_modifier_ket").ToString)
                        STANDART_JOB_DISTRICT.EditValue = If(IsDBNull(reader("district")), Nothing, reader("district"))
                        STANDART_JOB_DISTRICT.Properties.NullText = If(IsDBNull(reader("district_ket")), Nothing, reader("district_ket").ToString)
                        ' Reloads the sections tied to this code once the header fields are set.
                        lihatJobCard()
                        EXTENDED_DESC.Text = reader("extend_desc").ToString
                        map_code()
                        IsiControlDariGrid()
                        ' Save-as is disabled by the New button and becomes available again only
                        ' here, once a record is loaded.
                        tombol_save_as.Enabled = True
                        ' Calls the tab handler directly with no event args (the handler does not
                        ' use them). The currently shown XTC1 page is reloaded for the new code
                        ' instead of waiting for a tab switch.
                        XTC1_SelectedPageChanged(XTC1, Nothing)
                    End If
                End Using
            End Using


        End Using
    End Sub

    ''' <summary>
    ''' Puts the form back into new-record state. Re-enabling the code box clears the loaded flag,
    ''' so later toggle, equipment and header-delete actions are refused until a code is looked up
    ''' again.
    ''' </summary>
    Private Sub kosong()
        D1.DataSource = Nothing
        STANDART_JOB_CODE.Enabled = True
        STANDART_JOB_CODE.Text = ""
        STATUS.Text = ""
        aktif()
        KETERANGAN.Text = ""
        ' Lookup editors are reset to "" rather than Nothing.
        WORK_ORDER_TYPE.EditValue = ""
        MAINTENANCE_TYPE.EditValue = ""
        WORK_GROUP.EditValue = ""
        ASSIGNED_TO.EditValue = ""
        ORIGINATOR_ID.EditValue = ""
        CREATION_BY.Text = ""
        MODIFIED_BY.Text = ""
        CREATION_DATE.Text = ""
        CREATION_TIME.Text = ""
        MODIFIED_DATE.Text = ""
        MODIFIED_TIME.Text = ""
        ORIGINATOR_PRIORITY.EditValue = ""
        COMPONENT_CODE.EditValue = ""
        MODIFIER_CODE.EditValue = ""
        STANDART_JOB_DISTRICT.EditValue = ""
        DEquipment.DataSource = Nothing
        ' These two reload calls run after the code box is cleared, so they work with an empty
        ' code.
        lihatJobCard()
        map_code()
        EXTENDED_DESC.Text = ""
        ' Both tab controls return to their first page, so a page-specific loader does not run for
        ' a stale page.
        XTC.SelectedTabPageIndex = 0
        XTC1.SelectedTabPageIndex = 0
    End Sub

    ''' <summary>
    ''' Reloads only the job card, map code and grid-driven controls. The header fields are not
    ''' re-read.
    ''' </summary>
    Private Sub tombol_refresh_Click(sender As Object, e As EventArgs) Handles tombol_refresh.Click
        lihatJobCard()
        map_code()
        IsiControlDariGrid()
    End Sub

    ''' <summary>
    ''' Clears the form for a new entry. Save-as and delete are disabled until a code is loaded
    ''' again.
    ''' </summary>
    Private Sub tombol_new_rev_Click(sender As Object, e As EventArgs) Handles tombol_new_rev.Click
        kosong()
        tombol_submit.Enabled = True
        tombol_refresh.Enabled = True
        tombol_save_as.Enabled = False
        tombol_hapus_rev.Enabled = False
    End Sub

    ''' <summary>
    ''' The flip is done in SQL: 'INACTIVE' becomes 'ACTIVE', and every other value, including NULL,
    ''' becomes 'INACTIVE' through the ELSE branch. The write goes to standart_job, and the form is
    ''' then reloaded from v_standart_job so the status and button caption match the stored value.
    ''' </summary>
    Private Sub tombol_aktif_Click(sender As Object, e As EventArgs) Handles tombol_aktif.Click
        If STANDART_JOB_CODE.Enabled = True Then
            XtraMessageBox.Show("Invalid Standart Job Code")
            Exit Sub
        End If
        Dim query As String = "
            UPDATE standart_job
            SET status = CASE 
                            WHEN status = 'INACTIVE' THEN 'ACTIVE'
                            ELSE 'INACTIVE'
                         END
            WHERE kode = @kode;"

        Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            conn.Open()
            Using cmd As New NpgsqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                cmd.ExecuteNonQuery()
                panggilSTDJob()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Clears the grid first, so it stays empty while no code is loaded. Left joins keep links that
    ''' have only equipment or only an EGI level. PostgreSQL concat skips NULLs, so a missing side
    ''' shows as " - ".
    ''' </summary>
    Private Sub aturDEquipment()
        DEquipment.DataSource = Nothing
        If STANDART_JOB_CODE.Enabled = True Then Exit Sub
        Dim sqll As String = "select standart_job_equipment.id,
	        concat(egi_level.kode, ' - ', egi_level.keterangan) as egi,
	        concat(eq_register.equipment_number, ' - ', eq_register.plant_number) as equip,
	        concat(egi_component.kode, ' - ', egi_component.keterangan) as component,
	        concat(egi_modifier.kode, ' - ', egi_modifier.keterangan) as modifier,
            eq_register.desc1,
            eq_register.desc2
        from standart_job_equipment
	        left join egi_level1 on standart_job_equipment.egi_level1 = egi_level1.kode
	        left join egi_level on egi_level1.egi_level = egi_level.kode
	        left join egi_component on egi_level1.egi_component = egi_component.kode
	        left join egi_modifier on egi_level1.egi_modifier = egi_modifier.kode
	        left join eq_register on standart_job_equipment.eq_register = eq_register.equipment_number
        where standart_job_equipment.standart_job = @kode"
        Using cn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
            cn.Open()
            Using da As New NpgsqlDataAdapter(sqll, cn)
                da.SelectCommand.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                Dim ds As New DataSet
                ' The grid is bound to the DataTable named "photo1" in the new DataSet.
                ' BestFitColumns then sizes the columns to the rows just loaded.
                da.Fill(ds, "photo1")
                DEquipment.DataSource = ds.Tables("photo1")
                DEquipmentView.BestFitColumns()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A link needs a loaded code and exactly one of EGI or EQUIP. Leaving both empty is rejected,
    ''' and so is filling both.
    ''' </summary>
    Private Sub tombol_add_grid_equip_Click(sender As Object, e As EventArgs) Handles tombol_add_grid_equip.Click
        If STANDART_JOB_CODE.Enabled = True Then
            XtraMessageBox.Show("Invalid Standart Job Code")
            Exit Sub
        End If

        If EGI.Text = "" And EQUIP.Text = "" Then
            XtraMessageBox.Show("Please select at least one option.")
            Exit Sub
        End If

        If Not EGI.Text = "" And Not EQUIP.Text = "" Then
            XtraMessageBox.Show("You cannot select both options at the same time.")
            Exit Sub
        End If

        BukaKoneksi()

        Dim query As String = "
            INSERT INTO standart_job_equipment (
                standart_job, eq_register, egi_level1
            ) VALUES (
                @standart_job, @eq_register, @egi_level1);"

        ' Unlike the other queries here, this command uses the shared myConnection that
        ' BukaKoneksi prepares rather than opening its own.
        Using komen As New NpgsqlCommand(query, myConnection)
            komen.Parameters.AddWithValue("@standart_job", STANDART_JOB_CODE.Text)
            ' An unselected picker, whether its value is Nothing or "", is stored as NULL. The
            ' selected one is passed as its raw EditValue.
            komen.Parameters.AddWithValue("@eq_register", If(String.IsNullOrEmpty(EQUIP.EditValue?.ToString()), DBNull.Value, EQUIP.EditValue))
            komen.Parameters.AddWithValue("@egi_level1", If(String.IsNullOrEmpty(EGI.EditValue?.ToString()), DBNull.Value, EGI.EditValue))
            komen.ExecuteNonQuery()

            ' Reloads the equipment grid to show the new link, then empties both pickers so the
            ' next add starts with neither selected.
            aturDEquipment()
            EGI.EditValue = ""
            EQUIP.EditValue = ""


        End Using
    End Sub

#End Region

    ''' <summary>
    ''' Loads a page's data only when that page is shown: index 2 runs hitung1, 3 loads the
    ''' equipment grid, 7 loads files and 8 loads images. Any other index loads nothing here.
    ''' </summary>
    Private Sub XTC1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles XTC1.SelectedPageChanged
        If XTC1.SelectedTabPageIndex = 2 Then
            hitung1()
        End If

        If XTC1.SelectedTabPageIndex = 3 Then
            aturDEquipment()
        End If

        If XTC1.SelectedTabPageIndex = 7 Then
            loadFile()
        End If

        If XTC1.SelectedTabPageIndex = 8 Then
            loadGambar()
        End If

    End Sub

    ''' <summary>
    ''' What gets deleted depends on the outer XTC page. Page 0 deletes the whole standard job by
    ''' code, but only when a record is loaded. Page 1 deletes the current task row by ID_TASK
    ''' without checking the loaded flag. Both ask for confirmation first, and any other page does
    ''' nothing.
    ''' </summary>
    Private Sub tombol_hapus_rev_Click(sender As Object, e As EventArgs) Handles tombol_hapus_rev.Click
        If XTC.SelectedTabPageIndex = 0 Then
            If STANDART_JOB_CODE.Enabled = True Then
                XtraMessageBox.Show("Invalid Standart Job Code")
                Exit Sub
            End If

            Dim result As DialogResult = XtraMessageBox.Show("Are you sure you want to delete this record ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                Dim query As String = "DELETE FROM standart_job WHERE kode = @kode"
                Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                    conn.Open()
                    Using cmd As New NpgsqlCommand(query, conn)
                        cmd.Parameters.AddWithValue("@kode", STANDART_JOB_CODE.Text)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
                ' Clearing the form removes the deleted code from view and drops the loaded flag.
                ' Return then ends the handler before the page-1 branch.
                kosong()
                XtraMessageBox.Show("Record has been deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If


        If XTC.SelectedTabPageIndex = 1 Then
            Dim result As DialogResult = XtraMessageBox.Show("Are you sure you want to delete this record ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                Dim query As String = "DELETE FROM standart_job1 WHERE id = @id"
                Using conn As New NpgsqlConnection(MyApp.Shared.GlobalConfig.KoneksiString)
                    conn.Open()
                    Using cmd As New NpgsqlCommand(query, conn)
                        cmd.Parameters.AddWithValue("@id", ID_TASK)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
                ' Reloads the task grid without the deleted row and switches the outer tabs back
                ' to the first page.
                aturD1()
                XTC.SelectedTabPageIndex = 0
                XtraMessageBox.Show("Record has been deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Return
            End If
        End If
    End Sub

End Class
