Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

' Work orders: WorkOrderCari (from the main menu), WorkOrder as its callers open it, WOCariMaterial and WOCariAPL from a task.
Public Class WorkOrderTests
    Private Const Seed As String = "
        INSERT INTO eq_register (equipment_number, plant_number, desc1) VALUES ('EQ1', 'P-01', 'Pump');
        INSERT INTO work_group (kode, keterangan) VALUES ('WG1', 'Mechanics');
        INSERT INTO priority VALUES ('P1', 'Urgent'); INSERT INTO completion_code VALUES ('CC1', 'Done');
        INSERT INTO duration_code VALUES ('DC1', 'Repair'); INSERT INTO eq_custodian VALUES ('EC1', 'Budi');
        INSERT INTO resource_class VALUES ('RC1', 'Fitter'); INSERT INTO resource_type VALUES ('RT1', 'Senior');
        INSERT INTO eq_type VALUES ('ET1', 'Crane'); INSERT INTO satuan VALUES ('HR'); INSERT INTO job_desc_code VALUES ('JD1', 'Inspect');
        INSERT INTO completion_instruction VALUES ('CI1', 'Clean up'); INSERT INTO request_type VALUES ('RQ1', 'Repair');
        INSERT INTO standart_job (kode, keterangan, work_group, priority) VALUES ('SJ1', 'Pump service', 'WG1', 'P1');
        INSERT INTO master_barang (kode_barang, nama_barang, hpp) VALUES ('M1', 'Seal', 5), ('M2', 'Bolt', 2);
        INSERT INTO job_code VALUES ('JC1', 'Cause'); INSERT INTO job_code1 (job_code, keterangan, kode) VALUES ('JC1', 'Wear', 'JC101');
        INSERT INTO t3 (kode, table_reff, nama_field, tipe_data) VALUES ('R1', 'Work Order / Standart Job', 'Color', 'LOOKUP'),
            ('R2', 'Work Order / Standart Job', 'Note', 'TEXT');
        INSERT INTO t31 VALUES ('R101', 'R1', 'Red');
        INSERT INTO wo (kode, keterangan, equipment_number, standart_job, work_group, work_request_id, planner_priority, extend_desc)
            VALUES ('WO1', 'Fix pump', 'EQ1', 'SJ1', 'WG1', 'WR1', 'P1', 'Long text');
        INSERT INTO wo1 (id, wo, seq, keterangan) VALUES ('WO1001', 'WO1', '001', 'Check seal');"

    Private Shared failure As Exception

    Private Shared Function Find(Of T As Control)(c As Control) As T
        For Each x As Control In c.Controls
            Dim y = If(TypeOf x Is T, CType(x, T), Find(Of T)(x))
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    ' Raises a control's own event as the mouse would (its protected On... method).
    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ' Clicks, on a row of a grid, the button cell of the column that uses the given button editor.
    Private Shared Sub ClickCell(g As GridControl, row As Integer, edit As RepositoryItem)
        Dialogs.Pump(50)
        Dim dgv = Find(Of DataGridView)(g)
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, GridColumn).ColumnEdit Is edit)
        Raise(dgv, "OnCellContentClick", New DataGridViewCellEventArgs(col.Index, row))
    End Sub

    ' Opens a lookup's list (which the job fills as it opens) and picks the row shown as text.
    Private Shared Sub Pick(ed As TextEdit, text As String)
        ed.ShowPopup()
        ed.Text = text
        ed.ClosePopup()
    End Sub

    ' Opens a work order as WorkOrderCari and SWORequest do (number set, then shown).
    Private Shared Function OpenWO(Optional kode As String = "WO1") As WorkOrder
        Dim f As New WorkOrder
        f.WORK_ORDER_NO.Text = kode
        f.Show()
        Dialogs.Pump(100)
        Return f
    End Function

    ' Runs act on the modal form of type T that the job opens, then closes it; a failure is thrown by Check.
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T))
        failure = Nothing
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                tm.Dispose()
                                Try
                                    act(f)
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                f.Close()
                            End Sub
        tm.Start()
    End Sub

    Private Shared Sub Check()
        If failure IsNot Nothing Then Throw New Exception("In the dialog: " & failure.Message, failure)
    End Sub

    Private Shared Function FileOf(name As String, data As Byte()) As String
        Dim p = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.WriteAllBytes(p, data)
        Return p
    End Function

    Private Shared Function Png() As Byte()
        Using b As New Bitmap(4, 4), ms As New IO.MemoryStream
            b.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub SearchByEachDateWithReferenceColumns()
        Db.Fresh()
        Db.Run(Seed & "
            UPDATE wo SET raised_date = '2000-01-01', creation_date = '2000-01-01';
            INSERT INTO wo (kode, required_by_date, raised_date, creation_date) VALUES ('A1', '2024-03-10', '2000-01-01', '2000-01-01');
            INSERT INTO wo (kode, raised_date, creation_date) VALUES ('A2', '2024-03-10', '2000-01-01'), ('A3', '2000-01-01', '2024-03-10');
            INSERT INTO wo (kode, close_date, raised_date, creation_date) VALUES ('A4', '2024-03-10', '2000-01-01', '2000-01-01');
            INSERT INTO wo (kode, modified_date, raised_date, creation_date) VALUES ('A5', '2024-03-10', '2000-01-01', '2000-01-01');
            INSERT INTO wo_reff_code (wo, t3, t31) VALUES ('A1', 'R1', 'R101'); INSERT INTO wo_reff_code (wo, t3, isi_text) VALUES ('A1', 'R2', 'oily');")
        Dim f = Ui.Open(Of WorkOrderCari)()
        f.DT1.EditValue = #2024-03-10#
        f.DT2.EditValue = #2024-03-10#
        For i = 0 To 4
            f.JENIS.SelectedIndex = i
            f.tombol_cari.PerformClick()
            Assert.Equal(1, f.D1View.RowCount)
            Assert.Equal("A" & (i + 1), f.D1View.GetRowCellValue(0, "kode"))
        Next
        f.JENIS.SelectedIndex = 0
        f.tombol_cari.PerformClick()
        Assert.Equal("Red", f.D1View.GetRowCellValue(0, "Color"))
        Assert.Equal("oily", f.D1View.GetRowCellValue(0, "Note"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ViewWorkOrderFromTheRightClickMenu()
        Db.Fresh()
        Db.Run(Seed & "UPDATE wo SET required_by_date = '2024-03-10';")
        Dim f = Ui.Open(Of WorkOrderCari)()
        f.DT1.EditValue = #2024-03-10#
        f.DT2.EditValue = #2024-03-10#
        f.tombol_cari.PerformClick()
        Dialogs.Pump(100)
        Dim dgv = Find(Of DataGridView)(f.D1)
        Dim r = dgv.GetCellDisplayRectangle(0, 0, False)
        Raise(dgv, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, r.X + 1, r.Y + 1, 0)))
        Raise(dgv, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, r.X + 1, r.Y + 1, 0))
        Dim shown As String = Nothing, tasks = 0
        WhenShown(Of WorkOrder)(Sub(w)
                                    shown = w.WORK_ORDER_NO.Text & " " & w.EQUIPMENT_NUMBER.Text & " " & w.WORK_GROUP.Text
                                    tasks = w.D1.Nodes(0).Nodes.Count
                                End Sub)
        f.PU_Option.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = "View Work Order").PerformClick()
        Check()
        Assert.Equal("WO1 EQ1 Mechanics", shown)
        Assert.Equal(1, tasks)
        f.Close()
    End Sub
    <Fact>
    Public Sub OpenedOrderShowsHeaderTreeAndEveryTab()
        Db.Fresh()
        Db.Run(Seed & "
            INSERT INTO eq_warranty VALUES ('ST1', 'Hours');
            UPDATE wo SET required_by_date = '2024-03-10', mst_statistic = 'ST1', current_statistic_value = 120, completion_code = 'CC1',
                completion_comment = 'All good', originator = 'ana', modified_by = 'budi';
            INSERT INTO wo1_resource (wo1, hours, rate) VALUES ('WO1001', 2, 10); INSERT INTO wo1_material (id, wo1, kode_barang, qty) VALUES ('X', 'WO1001', 'M1', 3);
            INSERT INTO wo_duration (wo, duration_code, start_date, start_time, finish_date, finish_time) VALUES ('WO1', 'DC1', '2024-01-01', '08:00', '2024-01-01', '10:30');
            INSERT INTO wo_job_code VALUES ('WO11', 'WO1', 'JC1', 'JC101'); INSERT INTO wo_reff_code (wo, t3, t31) VALUES ('WO1', 'R1', 'R101');
            INSERT INTO wo_file (wo, desc1, jenis, file) VALUES ('WO1', 'a.pdf', 'File', '\x00'), ('WO1', 'Before', 'Gambar', @p0);", Png())
        Dim f = OpenWO()
        Assert.Equal("EQ1|P-01|Pump|Pump service|Fix pump|Mechanics|Open|WR1", String.Join("|", f.EQUIPMENT_NUMBER.Text, f.EQUIPMENT_REFERENCE.Text,
            f.EQUIPMENT_DESC1.Text, f.STANDART_JOB.Text, f.WORK_ORDER_DESC.Text, f.WORK_GROUP.Text, f.STATUS.Text, f.WORK_REQUEST_NO.Text))
        Assert.Equal("001 - Check seal", f.D1.Nodes(0).Nodes(0).GetValue("keterangan"))
        f.XTC1.SelectedTabPageIndex = 1
        Assert.Equal("Urgent", f.PLANNER_PRIORITY.Text)
        Assert.Equal(#2024-03-10#, f.REQUIRED_BY_DATE.EditValue)
        f.XTC1.SelectedTabPageIndex = 3
        Assert.Equal("Long text", f.EXTENDED_DESC.Text)
        f.XTC1.SelectedTabPageIndex = 4
        Assert.Equal("ST1 - Hours|120", f.MST_STATISTIC.Text & "|" & CDbl(f.CURRENT_STATISTIC_VALUE.Text))
        f.XTC1.SelectedTabPageIndex = 5
        Assert.Equal("2|20|15", String.Join("|", f.LAB_HOURS1.Text, CDec(f.LAB_COST1.Text), CDec(f.MATERIAL_COST1.Text)))
        f.XTC1.SelectedTabPageIndex = 6
        Assert.Equal("Wear", Assert.Single(f.PC1.Controls.Cast(Of Control)).Text.Split("-"c)(1).Trim())
        f.XTC1.SelectedTabPageIndex = 7
        Assert.Equal("Done|Uncomplete", f.COMPLETION_CODE.Text & "|" & f.tombol_complete.Text)
        Assert.Equal(2.5D, CDec(f.DDView.GetRowCellValue(0, "duration_hour")))
        f.XTC1.SelectedTabPageIndex = 8
        Assert.Equal("All good", f.COMPLETIONS_COMMENTS.Text)
        f.XTC1.SelectedTabPageIndex = 9
        Assert.Equal("ana|budi", f.RAISED_BY.Text & "|" & f.LAST_MODIFIED_BY.Text)
        f.XTC1.SelectedTabPageIndex = 10
        Assert.Equal("01 - Red", f.PC2.Controls("R1").Text)
        f.XTC1.SelectedTabPageIndex = 11
        Assert.Equal("a.pdf", Find(Of ListView)(f.GC).Items(0).Text)
        f.XTC1.SelectedTabPageIndex = 12
        Assert.Equal("Before", f.TileView1.GetRowCellValue(0, "desc1"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SubmitSavesTheOrderTabs()
        Db.Fresh()
        Db.Run(Seed & "UPDATE wo SET standart_job = NULL, work_group = NULL, planner_priority = NULL;")
        Dim f = OpenWO()
        Pick(f.STANDART_JOB, "Pump service")
        Pick(f.WORK_GROUP, "Mechanics")
        Pick(f.WORK_ORDER_TYPE, "Repair")
        f.WORK_ORDER_DESC.Text = "Fix pump now"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 1
        Pick(f.PLANNER_PRIORITY, "Urgent")
        f.REQUIRED_BY_DATE.EditValue = #2024-05-01#
        f.REQUIRED_BY_TIME.EditValue = "14:30:00"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 3
        f.EXTENDED_DESC.Text = "More"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 6
        CType(f.PC1.Controls("JC1"), SearchLookUpEdit).EditValue = "JC101"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 8
        f.COMPLETIONS_COMMENTS.Text = "Fine"
        f.tombol_submit.PerformClick()
        f.XTC1.SelectedTabPageIndex = 10
        CType(f.PC2.Controls("R1"), SearchLookUpEdit).EditValue = "R101"
        f.PC2.Controls("R2").Text = "oily"
        f.tombol_submit.PerformClick()
        f.PC2.Controls("R2").Text = "dry"
        f.tombol_submit.PerformClick()
        Assert.Equal("SJ1|WG1|RQ1|Fix pump now|P1|2024-05-01|14:30:00|More|Fine|postgres", String.Join("|", Db.Query("SELECT standart_job, work_group,
            work_order_type, keterangan, planner_priority, required_by_date::text, required_by_time::text, extend_desc, completion_comment, modified_by
            FROM wo").Rows(0).ItemArray))
        Assert.Equal("JC1 JC101", Db.Value("SELECT string_agg(job_code || ' ' || job_code1, ',') FROM wo_job_code"))
        Assert.Equal("R1 R101,R2 dry", Db.Value("SELECT string_agg(t3 || ' ' || coalesce(t31, isi_text), ',' ORDER BY t3) FROM wo_reff_code"))
        f.XTC1.SelectedTabPageIndex = 9
        f.XTC1.SelectedTabPageIndex = 10
        Assert.Equal("dry", f.PC2.Controls("R2").Text)
        f.Close()
    End Sub
End Class
