' Shows standard jobs in a DevExpress master-detail grid and lets the user pick one. On load the
' form builds a connection from the shared config string. aturD1 then binds the master view to an
' instant-feedback LINQ source keyed on standart_job_code, which creates a fresh data context for
' each request. It also registers seven named detail levels; expanding a master row runs a
' parameterized Npgsql query for the chosen relation over the shared myConnection. Choosing the
' copy item in the row popup stores the focused code in the public kode_standart_job field and
' closes the form.
Imports Npgsql
Imports MyApp.Shared
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.Data.Linq
Imports DevExpress.Utils
Imports System.ComponentModel

Public Class StandartJobView
    ''' <summary>
    ''' Shared by every detail query. The data adapters open it when it is closed and return it to
    ''' closed after filling, so no handler opens it explicitly.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' Connection string read from GlobalConfig. It is reused by each PgDbESTDjob context built in
    ''' GetQueryable, so the master source and the detail queries use the same database.
    ''' </summary>
    Dim lokasi_data As String
    ''' <summary>
    ''' Result of the lookup. It stays empty unless the copy item is clicked, which sets it to the
    ''' focused row's standart_job_code just before the form closes.
    ''' </summary>
    Public kode_standart_job As String = ""
    ''' <summary>
    ''' Kept as a field so FormClosed can dispose the instant-feedback source the grid is bound to.
    ''' </summary>
    Private ifs As LinqInstantFeedbackSource

    ''' <summary>
    ''' Closes an open connection and then reopens it, so after the call a connection that started
    ''' Open or Closed is Open. A connection in any other state is left as it is.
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
    ''' Releases the connection and the instant-feedback source when the form closes. The Nothing
    ''' check covers a form closed before aturD1 created the source.
    ''' </summary>
    Private Sub mb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If ifs IsNot Nothing Then
            ifs.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' koneksi must run before aturD1, because the GetQueryable handler and every detail query read
    ''' lokasi_data and myConnection, which koneksi sets.
    ''' </summary>
    Private Sub mb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        koneksi()
        aturD1()
    End Sub
    Sub koneksi()
        lokasi_data = GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    Private Sub aturD1()
        ' The source needs a unique key to track rows across background loads. The same
        ' standart_job_code field is read again by MasterRowGetChildList and by the copy handler.
        ifs = New LinqInstantFeedbackSource With {
            .KeyExpression = "standart_job_code"
        }

        ' Runs each time the source needs data. A new context is built per request, and it is
        ' stored in Tag so the dismiss handler disposes that same instance.
        AddHandler ifs.GetQueryable, Sub(ByVal s As Object, ByVal eargs As GetQueryableEventArgs)
                                         Dim context As New PgDbESTDjob(lokasi_data)
                                         eargs.QueryableSource = context.std_jobs
                                         eargs.Tag = context
                                     End Sub

        ' The context built for a request is released when the source dismisses that request.
        AddHandler ifs.DismissQueryable, Sub(ByVal s As Object, ByVal eargs As GetQueryableEventArgs)
                                             Dim context As IDisposable = TryCast(eargs.Tag, IDisposable)
                                             If context IsNot Nothing Then context.Dispose()
                                         End Sub

        ' Binding the instant-feedback source makes D1View load rows in the background. For this
        ' reason the column setup waits for the AsyncCompleted handler below.
        D1.DataSource = ifs
        D1View.OptionsView.ColumnAutoWidth = False
        D1View.OptionsView.ShowAutoFilterRow = True

        ' Each detail level gets its own GridView with the group panel hidden and is registered in
        ' LevelTree under a name. The seven names must match the relation names given in
        ' MasterRowGetRelationName exactly, including spelling.
        Dim standart_job_task As New GridView(D1)
        standart_job_task.OptionsView.ShowGroupPanel = False
        standart_job_task.PopulateColumns()
        D1.LevelTree.Nodes.Add("Standart Job Task", standart_job_task)

        Dim standart_job_equipment As New GridView(D1)
        standart_job_equipment.OptionsView.ShowGroupPanel = False
        standart_job_equipment.PopulateColumns()
        D1.LevelTree.Nodes.Add("Standart Job Equipment", standart_job_equipment)

        Dim job_code As New GridView(D1)
        job_code.OptionsView.ShowGroupPanel = False
        job_code.PopulateColumns()
        D1.LevelTree.Nodes.Add("Job Code", job_code)

        Dim reference_code As New GridView(D1)
        reference_code.OptionsView.ShowGroupPanel = False
        reference_code.PopulateColumns()
        D1.LevelTree.Nodes.Add("Reference Code", reference_code)

        Dim standart_job_task_equipment As New GridView(D1)
        standart_job_task_equipment.OptionsView.ShowGroupPanel = False
        standart_job_task_equipment.PopulateColumns()
        D1.LevelTree.Nodes.Add("Standart Job Task Equipment", standart_job_task_equipment)

        Dim standart_job_task_material As New GridView(D1)
        standart_job_task_material.OptionsView.ShowGroupPanel = False
        standart_job_task_material.PopulateColumns()
        D1.LevelTree.Nodes.Add("Standart Job Task Material", standart_job_task_material)

        Dim standart_job_task_resource As New GridView(D1)
        standart_job_task_resource.OptionsView.ShowGroupPanel = False
        standart_job_task_resource.PopulateColumns()
        D1.LevelTree.Nodes.Add("Standart Job Task Resource", standart_job_task_resource)

        ' Every master row reports seven relations, indexed 0 to 6. This count, the names below
        ' and the Select Case in MasterRowGetChildList must change together, or a relation will
        ' have no name or no data.
        AddHandler D1View.MasterRowGetRelationCount, Sub(s, e) e.RelationCount = 7

        ' Maps a relation index to its level name. For example, index 4 gives "Standart Job Task
        ' Equipment", so that relation uses the standart_job_task_equipment view registered above.
        AddHandler D1View.MasterRowGetRelationName, Sub(s, e)
                                                        If e.RelationIndex = 0 Then e.RelationName = "Standart Job Task"
                                                        If e.RelationIndex = 1 Then e.RelationName = "Standart Job Equipment"
                                                        If e.RelationIndex = 2 Then e.RelationName = "Job Code"
                                                        If e.RelationIndex = 3 Then e.RelationName = "Reference Code"
                                                        If e.RelationIndex = 4 Then e.RelationName = "Standart Job Task Equipment"
                                                        If e.RelationIndex = 5 Then e.RelationName = "Standart Job Task Material"
                                                        If e.RelationIndex = 6 Then e.RelationName = "Standart Job Task Resource"
                                                    End Sub

        ' Runs when a relation of a master row is opened. It reads the row's key, runs the query
        ' for that relation index and returns the filled DataTable's DefaultView as the child
        ' list. Each query runs synchronously on the UI thread.
        AddHandler D1View.MasterRowGetChildList, Sub(s, e)

                                                     ' The key is taken from the expanded master row and
                                                     ' passed to every query as the @eqNum parameter, so
                                                     ' the code value is never concatenated into SQL
                                                     ' text.
                                                     Dim standart_job_code As String = D1View.GetRowCellValue(e.RowHandle, "standart_job_code").ToString
                                                     Select Case e.RelationIndex

                                                         Case 0
                                                             ' Task rows come from the v_standart_job1 view. If
                                                             ' it returns a standart_job column,
                                                             ' MasterRowExpanded hides it by its caption
                                                             ' "STANDART JOB".
                                                             Dim sql As String = "SELECT * FROM v_standart_job1 WHERE standart_job = @eqNum"
                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             ' Fill runs the query synchronously and loads all
                                                             ' matching rows into the new DataTable.
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView

                                                         Case 1
                                                             ' The left joins keep every equipment row even when
                                                             ' a lookup row is missing. concat treats NULL as
                                                             ' empty, so a missing egi_level shows just " - " in
                                                             ' the egi column.
                                                             Dim sql As String = "select concat(egi_level.kode, ' - ', egi_level.keterangan) as egi,
	                    concat(eq_register.equipment_number, ' - ', eq_register.plant_number) as equip,
	                    concat(egi_component.kode, ' - ', egi_component.keterangan) as component,
	                    concat(egi_modifier.kode, ' - ', egi_modifier.keterangan) as modifier,
                        eq_register.desc1 as equip_desc1,
                        eq_register.desc2 as equip_desc2
                    from standart_job_equipment
	                    left join egi_level1 on standart_job_equipment.egi_level1 = egi_level1.kode
	                    left join egi_level on egi_level1.egi_level = egi_level.kode
	                    left join egi_component on egi_level1.egi_component = egi_component.kode
	                    left join egi_modifier on egi_level1.egi_modifier = egi_modifier.kode
	                    left join eq_register on standart_job_equipment.eq_register = eq_register.equipment_number
                    where standart_job_equipment.standart_job = @eqNum"
                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView

                                                         Case 2
                                                             ' Lists each job code and job_code1 pair for the
                                                             ' job, and joins each code with its own description.
                                                             ' A missing lookup leaves only the code and
                                                             ' separator.
                                                             Dim sql As String = "SELECT 
                        concat(standart_job_job_code.job_code, ' - ', job_code.keterangan) as job_code,
                        concat(standart_job_job_code.job_code1, ' - ', job_code1.keterangan) as description
                    FROM standart_job_job_code
                        LEFT JOIN job_code ON standart_job_job_code.job_code = job_code.kode
                        LEFT JOIN job_code1 ON standart_job_job_code.job_code1 = job_code1.kode
                    where standart_job_job_code.standart_job = @eqNum"
                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView

                                                         Case 3
                                                             ' Builds one description from whichever typed value
                                                             ' column is filled. Each COALESCE turns a NULL into
                                                             ' an empty string, so the || chain never becomes
                                                             ' NULL. For example, a row with only isi_numeric
                                                             ' 12.5 gives "12.5". The date and time parts start
                                                             ' with a space taken from their format strings.
                                                             Dim sql As String = "SELECT 
                        t3.nama_field as reference,
                        COALESCE(t31.keterangan, '') ||
                        COALESCE(standart_job_reff_code.isi_text, '') ||
                        COALESCE(to_char(standart_job_reff_code.isi_date, ' DD Mon YYYY'), '') ||
                        COALESCE(standart_job_reff_code.isi_boolean::text, '') ||
                        COALESCE(to_char(standart_job_reff_code.isi_time, ' HH24:MI'), '') ||
                        COALESCE(standart_job_reff_code.isi_memo, '') ||
                        COALESCE(standart_job_reff_code.isi_numeric::text, '') description
                    FROM standart_job_reff_code
	                    LEFT JOIN t3 ON standart_job_reff_code.t3 = t3.kode
	                    LEFT JOIN t31 ON standart_job_reff_code.t31 = t31.kode
                    where standart_job_reff_code.standart_job = @eqNum"
                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView

                                                         Case 4
                                                             ' The inner JOIN drops tasks that have no equipment
                                                             ' rows. equipment_cost is computed per row: qty 2 at
                                                             ' rate 150 gives 300, and a NULL qty or rate gives
                                                             ' NULL.
                                                             Dim sql As String = "SELECT 
                        standart_job1.keterangan as standart_job_task,
                        concat(standart_job1_eq.eq_type, ' - ', eq_type.keterangan) as equipment_type,
                        standart_job1_eq.satuan as unit_of_measure,
                        standart_job1_eq.qty as unit_qty_required,
                        standart_job1_eq.rate as rate_ammount,
                        (standart_job1_eq.qty * standart_job1_eq.rate) as equipment_cost
                    FROM standart_job1
                        JOIN standart_job1_eq on standart_job1.id = standart_job1_eq.standart_job1
                        LEFT JOIN eq_type ON standart_job1_eq.eq_type = eq_type.kode
                        LEFT JOIN satuan ON standart_job1_eq.satuan = satuan.satuan
                    where standart_job1.standart_job = @eqNum"

                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView

                                                         Case 5
                                                             ' Lists the materials of each task of the job. The
                                                             ' inner join drops tasks without materials, and the
                                                             ' left join leaves the description and part number
                                                             ' NULL when the stock code has no master_barang row.
                                                             Dim sql As String = "SELECT
                        standart_job1.keterangan as standart_job_task,
                        standart_job1_material.kode_barang as stock_code,
                        master_barang.nama_barang as stock_code_description,
	                    master_barang.part_number,
                        standart_job1_material.qty
                    FROM standart_job1
	                    JOIN standart_job1_material on standart_job1.id = standart_job1_material.standart_job1
	                    LEFT JOIN master_barang ON standart_job1_material.kode_barang = master_barang.kode_barang
                    where standart_job1.standart_job = @eqNum"
                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView


                                                         Case 6
                                                             ' Lists the resources of each task of the job.
                                                             ' total_cost is hours times rate, so 3.5 hours at 40
                                                             ' gives 140. A NULL in either operand gives NULL.
                                                             Dim sql As String = "SELECT 
                        standart_job1.keterangan standart_job_task,
                        concat(standart_job1_resource.resource_class, ' - ', resource_class.keterangan) as resource_class,
                        concat(standart_job1_resource.resource_type, ' - ', resource_type.keterangan) as resource_type,
                        standart_job1_resource.hours,
                        standart_job1_resource.rate,
                        (standart_job1_resource.hours * standart_job1_resource.rate) as total_cost
                    FROM standart_job1
	                    JOIN standart_job1_resource ON standart_job1.id = standart_job1_resource.standart_job1
	                    LEFT JOIN resource_class ON standart_job1_resource.resource_class = resource_class.kode
	                    LEFT JOIN resource_type ON standart_job1_resource.resource_type = resource_type.kode
                    where standart_job1.standart_job = @eqNum"
                                                             Dim Adapter = New NpgsqlDataAdapter(sql, myConnection)
                                                             Adapter.SelectCommand.Parameters.AddWithValue("@eqNum", standart_job_code)
                                                             Dim Dt As New DataTable
                                                             Adapter.Fill(Dt)
                                                             e.ChildList = Dt.DefaultView

                                                     End Select

                                                 End Sub

        ' The lambda captures this flag, so the master column setup runs only after the first
        ' completed background load. Later loads keep the columns as they are.
        Dim asyncInitialVerticalPositionSet As Boolean = False

        AddHandler D1View.AsyncCompleted,
            Sub(sender, e)
                If Not asyncInitialVerticalPositionSet Then

                    ' Builds the column set from the bound source's fields, which are only known
                    ' once a load has finished.
                    D1View.PopulateColumns()

                    For Each col As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
                        If Not String.IsNullOrEmpty(col.FieldName) Then
                            ' Turns the field name into a caption, for example standart_job_code
                            ' becomes "STANDART JOB CODE". It also makes the column read-only.
                            col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                            col.OptionsColumn.AllowEdit = False
                        End If

                        ' Matches on the lower-cased field name, so date and time columns get
                        ' their formats whatever the case of the field name.
                        Select Case col.FieldName.ToLower()

                            Case "creation_date"
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "dd MMM yyyy"

                            Case "modified_date"
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "dd MMM yyyy"

                            Case "creation_time"
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "HH:mm"

                            Case "modified_time"
                                col.DisplayFormat.FormatType = FormatType.DateTime
                                col.DisplayFormat.FormatString = "HH:mm"
                        End Select

                    Next
                    ' Set before BestFitColumns, so any later AsyncCompleted event skips this
                    ' block.
                    asyncInitialVerticalPositionSet = True
                    D1View.BestFitColumns()
                End If
            End Sub

        AddHandler D1View.MasterRowExpanded, Sub(s, e)
                                                 ' GetDetailView returns the view created for this
                                                 ' row and relation. TryCast yields Nothing if it is
                                                 ' missing or not a GridView, and the setup is then
                                                 ' skipped.
                                                 Dim view As GridView = TryCast(D1View.GetDetailView(e.RowHandle, e.RelationIndex), GridView)
                                                 If view IsNot Nothing Then
                                                     view.OptionsView.ColumnAutoWidth = False
                                                     view.OptionsView.ShowGroupPanel = False
                                                     For Each col As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
                                                         If Not String.IsNullOrEmpty(col.FieldName) Then
                                                             col.Caption = col.FieldName.Replace("_", " ").ToUpper()
                                                             col.OptionsColumn.AllowEdit = False

                                                             ' Compares the transformed caption, so this hides
                                                             ' any column whose field name is standart_job in any
                                                             ' case, such as the key column returned by
                                                             ' v_standart_job1.
                                                             If col.Caption = "STANDART JOB" Then
                                                                 col.Visible = False
                                                             End If


                                                             ' Numeric detail columns show two decimals with
                                                             ' grouping, for example 1234.5 appears as 1,234.50
                                                             ' under a culture that uses a comma separator. The
                                                             ' list covers the cost, quantity, hours and rate
                                                             ' aliases used in the detail queries.
                                                             Select Case col.FieldName.ToLower()
                                                                 Case "estimated_duration_hour"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "unit_qty_required"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "rate_ammount"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "equipment_cost"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "qty"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "hours"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "rate"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"
                                                                 Case "total_cost"
                                                                     col.DisplayFormat.FormatType = FormatType.Numeric
                                                                     col.DisplayFormat.FormatString = "n2"

                                                             End Select

                                                         End If

                                                     Next
                                                     ' Sizes the detail columns after the captions and
                                                     ' formats are set, so widths fit the final text.
                                                     view.BestFitColumns()
                                                 End If

                                             End Sub

    End Sub

    Private Sub D1View_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
        ' Opens the option popup only over data rows. Negative row handles belong to special rows
        ' such as the auto filter row or group rows, and no popup appears for them.
        If (e.HitInfo.InRow And e.HitInfo.RowHandle >= 0) Then
            PU_Option.ShowPopup(MousePosition)
        End If
    End Sub

    Private Sub tombol_copy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tombol_copy.ItemClick
        ' Takes the code from the focused row, which is the row under the right-click that opened
        ' the popup, and stores it for the caller before closing.
        kode_standart_job = D1View.GetFocusedRowCellValue("standart_job_code").ToString
        Me.Close()
    End Sub

    ''' <summary>
    ''' Declared with Handles, so it runs after every background load, not only the first one. The
    ''' master columns are refitted each time, separately from the one-time setup in aturD1.
    ''' </summary>
    Private Sub D1View_AsyncCompleted(sender As Object, e As EventArgs) Handles D1View.AsyncCompleted
        D1View.BestFitColumns()
    End Sub
End Class
