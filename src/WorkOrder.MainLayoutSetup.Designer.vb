Partial Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrder))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tombol_rebuild)
        Me.LayoutControl1.Controls.Add(Me.tombol_add_task)
        Me.LayoutControl1.Controls.Add(Me.COMPLETION_CODE_TASK)
        Me.LayoutControl1.Controls.Add(Me.tombol_complete_task)
        Me.LayoutControl1.Controls.Add(Me.COMPLETION_CODE)
        Me.LayoutControl1.Controls.Add(Me.tombol_complete)
        Me.LayoutControl1.Controls.Add(Me.COMPLETION_TEXT_CODE)
        Me.LayoutControl1.Controls.Add(Me.COMPLETION_INSTRUCTION)
        Me.LayoutControl1.Controls.Add(Me.WORK_ACTIVITY_CLASSIFICATION)
        Me.LayoutControl1.Controls.Add(Me.SAFETY_INSTRUCTION)
        Me.LayoutControl1.Controls.Add(Me.ACT_START_TIME)
        Me.LayoutControl1.Controls.Add(Me.ACT_START_DATE)
        Me.LayoutControl1.Controls.Add(Me.ACT_FINISH_TIME)
        Me.LayoutControl1.Controls.Add(Me.ACT_FINISH_DATE)
        Me.LayoutControl1.Controls.Add(Me.DDispatch)
        Me.LayoutControl1.Controls.Add(Me.tombol_save_dispatch)
        Me.LayoutControl1.Controls.Add(Me.PLAN_START_TIME)
        Me.LayoutControl1.Controls.Add(Me.PLAN_START_DATE)
        Me.LayoutControl1.Controls.Add(Me.PLAN_FINISH_TIME)
        Me.LayoutControl1.Controls.Add(Me.PLAN_FINISH_DATE)
        Me.LayoutControl1.Controls.Add(Me.ASSIGN_PERSON)
        Me.LayoutControl1.Controls.Add(Me.COMPLETION_COMMENTS)
        Me.LayoutControl1.Controls.Add(Me.COMPLETED_BY_TASK)
        Me.LayoutControl1.Controls.Add(Me.COMPLETED_TIME_TASK)
        Me.LayoutControl1.Controls.Add(Me.COMPLETED_DATE_TASK)
        Me.LayoutControl1.Controls.Add(Me.TASK_NOTES)
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan_equipment)
        Me.LayoutControl1.Controls.Add(Me.RATE_EQUIPMENT)
        Me.LayoutControl1.Controls.Add(Me.UNIT_QTY)
        Me.LayoutControl1.Controls.Add(Me.UOM)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_TYPE)
        Me.LayoutControl1.Controls.Add(Me.DEQ)
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan_resource)
        Me.LayoutControl1.Controls.Add(Me.RATE_AMMOUNT)
        Me.LayoutControl1.Controls.Add(Me.HOURS_REQUIRED)
        Me.LayoutControl1.Controls.Add(Me.RESOURCE_TYPE)
        Me.LayoutControl1.Controls.Add(Me.RESOURCE_CLASS)
        Me.LayoutControl1.Controls.Add(Me.DResource)
        Me.LayoutControl1.Controls.Add(Me.tombol_add_apl)
        Me.LayoutControl1.Controls.Add(Me.tombol_add_material)
        Me.LayoutControl1.Controls.Add(Me.DMaterial)
        Me.LayoutControl1.Controls.Add(Me.MATERIAL_COST)
        Me.LayoutControl1.Controls.Add(Me.EQ_COST)
        Me.LayoutControl1.Controls.Add(Me.LAB_COST)
        Me.LayoutControl1.Controls.Add(Me.LAB_HOURS)
        Me.LayoutControl1.Controls.Add(Me.ESTIMATED_DURATION_HOUR)
        Me.LayoutControl1.Controls.Add(Me.MATERIAL_COST1)
        Me.LayoutControl1.Controls.Add(Me.EQ_COST1)
        Me.LayoutControl1.Controls.Add(Me.LAB_COST1)
        Me.LayoutControl1.Controls.Add(Me.LAB_HOURS1)
        Me.LayoutControl1.Controls.Add(Me.ESTIMATED_DURATION_HOUR1)
        Me.LayoutControl1.Controls.Add(Me.JOB_INSTRUCTION)
        Me.LayoutControl1.Controls.Add(Me.CREATION_DATE_TASK)
        Me.LayoutControl1.Controls.Add(Me.JOB_DESC_CODE)
        Me.LayoutControl1.Controls.Add(Me.ASIGN_TO_INDIVIDUAL)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP_TASK)
        Me.LayoutControl1.Controls.Add(Me.STATUS_TASK)
        Me.LayoutControl1.Controls.Add(Me.WO_TASK_DESC)
        Me.LayoutControl1.Controls.Add(Me.WO_TASK_NO)
        Me.LayoutControl1.Controls.Add(Me.WORK_ORDER_DESC_TASK)
        Me.LayoutControl1.Controls.Add(Me.WORK_ORDER_TASK)
        Me.LayoutControl1.Controls.Add(Me.DGambarBefore)
        Me.LayoutControl1.Controls.Add(Me.tombol_upload_before)
        Me.LayoutControl1.Controls.Add(Me.KETERANGAN_IMAGE)
        Me.LayoutControl1.Controls.Add(Me.tombol_view_gc)
        Me.LayoutControl1.Controls.Add(Me.tombol_hapus_gc)
        Me.LayoutControl1.Controls.Add(Me.GC)
        Me.LayoutControl1.Controls.Add(Me.tombol_upload_dokumen)
        Me.LayoutControl1.Controls.Add(Me.RAISED_BY)
        Me.LayoutControl1.Controls.Add(Me.CREATION_DATE)
        Me.LayoutControl1.Controls.Add(Me.CLOSED_DATE)
        Me.LayoutControl1.Controls.Add(Me.LAST_MODIFIED_DATE)
        Me.LayoutControl1.Controls.Add(Me.RAISED_DATE_H)
        Me.LayoutControl1.Controls.Add(Me.CREATION_BY)
        Me.LayoutControl1.Controls.Add(Me.CLOSED_BY)
        Me.LayoutControl1.Controls.Add(Me.LAST_MODIFIED_BY)
        Me.LayoutControl1.Controls.Add(Me.COMPLETIONS_COMMENTS)
        Me.LayoutControl1.Controls.Add(Me.tombol_save_durations)
        Me.LayoutControl1.Controls.Add(Me.DD)
        Me.LayoutControl1.Controls.Add(Me.FINISH_DURATION_TIME)
        Me.LayoutControl1.Controls.Add(Me.FINISH_DURATION_DATE)
        Me.LayoutControl1.Controls.Add(Me.START_DURATION_TIME)
        Me.LayoutControl1.Controls.Add(Me.START_DURATION_DATE)
        Me.LayoutControl1.Controls.Add(Me.DURATION_CODE)
        Me.LayoutControl1.Controls.Add(Me.COMPLETED_BY)
        Me.LayoutControl1.Controls.Add(Me.COMPLETED_TIME)
        Me.LayoutControl1.Controls.Add(Me.COMPLETED_DATE)
        Me.LayoutControl1.Controls.Add(Me.PC2)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_STATUS)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_LOCATION)
        Me.LayoutControl1.Controls.Add(Me.CURRENT_STATISTIC_DATE)
        Me.LayoutControl1.Controls.Add(Me.WORK_REQUEST_NO)
        Me.LayoutControl1.Controls.Add(Me.CURRENT_STATISTIC_VALUE)
        Me.LayoutControl1.Controls.Add(Me.MST_STATISTIC)
        Me.LayoutControl1.Controls.Add(Me.MAINTENANCE_SCHEDULE_TASK)
        Me.LayoutControl1.Controls.Add(Me.EXTENDED_DESC)
        Me.LayoutControl1.Controls.Add(Me.REQUIRED_BY_TIME)
        Me.LayoutControl1.Controls.Add(Me.REQUIRED_START_DATE)
        Me.LayoutControl1.Controls.Add(Me.ORIGINATOR_PRIORITY)
        Me.LayoutControl1.Controls.Add(Me.PLANNER_PRIORITY)
        Me.LayoutControl1.Controls.Add(Me.REQUIRED_START_TIME)
        Me.LayoutControl1.Controls.Add(Me.REQUIRED_BY_DATE)
        Me.LayoutControl1.Controls.Add(Me.RELATED_WORK_ORDER)
        Me.LayoutControl1.Controls.Add(Me.RAISED_TIME)
        Me.LayoutControl1.Controls.Add(Me.RAISED_DATE)
        Me.LayoutControl1.Controls.Add(Me.ORIGINATOR)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP)
        Me.LayoutControl1.Controls.Add(Me.MAINTENANCE_TYPE)
        Me.LayoutControl1.Controls.Add(Me.WORK_ORDER_TYPE)
        Me.LayoutControl1.Controls.Add(Me.WORK_ORDER_DESC)
        Me.LayoutControl1.Controls.Add(Me.STANDART_JOB)
        Me.LayoutControl1.Controls.Add(Me.MODIFIER_CODE)
        Me.LayoutControl1.Controls.Add(Me.COMPONENT_CODE)
        Me.LayoutControl1.Controls.Add(Me.PC1)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_DESC2)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_DESC1)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_REFERENCE)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.DISTRICT_CODE)
        Me.LayoutControl1.Controls.Add(Me.STATUS)
        Me.LayoutControl1.Controls.Add(Me.WORK_ORDER_NO)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.tombol_hapus_rev)
        Me.LayoutControl1.Controls.Add(Me.tombol_refresh)
        Me.LayoutControl1.Controls.Add(Me.tombol_submit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(3190, 482, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1356, 756)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tombol_rebuild
        '
        Me.tombol_rebuild.AutoWidthInLayoutControl = True
        Me.tombol_rebuild.ImageOptions.Image = CType(resources.GetObject("tombol_rebuild.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_rebuild.Location = New System.Drawing.Point(1100, 187)
        Me.tombol_rebuild.Name = "tombol_rebuild"
        Me.tombol_rebuild.Size = New System.Drawing.Size(142, 36)
        Me.tombol_rebuild.StyleController = Me.LayoutControl1
        Me.tombol_rebuild.TabIndex = 1065
        Me.tombol_rebuild.Text = "Rebuild Standart Job"
        '
        'tombol_add_task
        '
        Me.tombol_add_task.AutoWidthInLayoutControl = True
        Me.tombol_add_task.ImageOptions.Image = CType(resources.GetObject("tombol_add_task.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_add_task.Location = New System.Drawing.Point(1246, 187)
        Me.tombol_add_task.Name = "tombol_add_task"
        Me.tombol_add_task.Size = New System.Drawing.Size(86, 36)
        Me.tombol_add_task.StyleController = Me.LayoutControl1
        Me.tombol_add_task.TabIndex = 1064
        Me.tombol_add_task.Text = "Add Task"
        '
        'COMPLETION_CODE_TASK
        '
        Me.COMPLETION_CODE_TASK.EditValue = ""
        Me.COMPLETION_CODE_TASK.EnterMoveNextControl = True
        Me.COMPLETION_CODE_TASK.Location = New System.Drawing.Point(363, 298)
        Me.COMPLETION_CODE_TASK.Name = "COMPLETION_CODE_TASK"
        Me.COMPLETION_CODE_TASK.Properties.AdvancedModeOptions.Label = "Completion Code ( 269 )"
        Me.COMPLETION_CODE_TASK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPLETION_CODE_TASK.Properties.Appearance.Options.UseFont = True
        Me.COMPLETION_CODE_TASK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPLETION_CODE_TASK.Properties.NullText = ""
        Me.COMPLETION_CODE_TASK.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPLETION_CODE_TASK.Properties.PopupView = Me.GridView22
        Me.COMPLETION_CODE_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPLETION_CODE_TASK.Size = New System.Drawing.Size(357, 34)
        Me.COMPLETION_CODE_TASK.StyleController = Me.LayoutControl1
        Me.COMPLETION_CODE_TASK.TabIndex = 1063
        '
        'GridView22
        '
        Me.GridView22.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn61})
        Me.GridView22.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView22.Name = "GridView22"
        Me.GridView22.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView22.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView22.OptionsView.ShowAutoFilterRow = True
        Me.GridView22.OptionsView.ShowGroupPanel = False
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "Description"
        Me.GridColumn61.FieldName = "keterangan"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.OptionsColumn.AllowEdit = False
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 0
        '
        'tombol_complete_task
        '
        Me.tombol_complete_task.ImageOptions.Image = CType(resources.GetObject("tombol_complete_task.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_complete_task.Location = New System.Drawing.Point(363, 450)
        Me.tombol_complete_task.Name = "tombol_complete_task"
        Me.tombol_complete_task.Size = New System.Drawing.Size(357, 36)
        Me.tombol_complete_task.StyleController = Me.LayoutControl1
        Me.tombol_complete_task.TabIndex = 1062
        Me.tombol_complete_task.Text = "Complete"
        '
        'COMPLETION_CODE
        '
        Me.COMPLETION_CODE.EditValue = ""
        Me.COMPLETION_CODE.EnterMoveNextControl = True
        Me.COMPLETION_CODE.Location = New System.Drawing.Point(363, 338)
        Me.COMPLETION_CODE.Name = "COMPLETION_CODE"
        Me.COMPLETION_CODE.Properties.AdvancedModeOptions.Label = "Completion Code ( 269 )"
        Me.COMPLETION_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPLETION_CODE.Properties.Appearance.Options.UseFont = True
        Me.COMPLETION_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPLETION_CODE.Properties.NullText = ""
        Me.COMPLETION_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPLETION_CODE.Properties.PopupView = Me.GridView10
        Me.COMPLETION_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPLETION_CODE.Size = New System.Drawing.Size(489, 34)
        Me.COMPLETION_CODE.StyleController = Me.LayoutControl1
        Me.COMPLETION_CODE.TabIndex = 1061
        '
        'GridView10
        '
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn59})
        Me.GridView10.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView10.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView10.OptionsView.ShowAutoFilterRow = True
        Me.GridView10.OptionsView.ShowGroupPanel = False
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Description"
        Me.GridColumn59.FieldName = "keterangan"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.OptionsColumn.AllowEdit = False
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 0
        '
        'tombol_complete
        '
        Me.tombol_complete.AutoWidthInLayoutControl = True
        Me.tombol_complete.ImageOptions.Image = CType(resources.GetObject("tombol_complete.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_complete.Location = New System.Drawing.Point(1233, 338)
        Me.tombol_complete.Name = "tombol_complete"
        Me.tombol_complete.Size = New System.Drawing.Size(87, 36)
        Me.tombol_complete.StyleController = Me.LayoutControl1
        Me.tombol_complete.TabIndex = 1060
        Me.tombol_complete.Text = "Complete"
        '
        'COMPLETION_TEXT_CODE
        '
        Me.COMPLETION_TEXT_CODE.EditValue = ""
        Me.COMPLETION_TEXT_CODE.EnterMoveNextControl = True
        Me.COMPLETION_TEXT_CODE.Location = New System.Drawing.Point(363, 412)
        Me.COMPLETION_TEXT_CODE.Name = "COMPLETION_TEXT_CODE"
        Me.COMPLETION_TEXT_CODE.Properties.AdvancedModeOptions.Label = "Completion Text Code ( 279 )"
        Me.COMPLETION_TEXT_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPLETION_TEXT_CODE.Properties.Appearance.Options.UseFont = True
        Me.COMPLETION_TEXT_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPLETION_TEXT_CODE.Properties.NullText = ""
        Me.COMPLETION_TEXT_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPLETION_TEXT_CODE.Properties.PopupView = Me.GridView17
        Me.COMPLETION_TEXT_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPLETION_TEXT_CODE.Size = New System.Drawing.Size(386, 34)
        Me.COMPLETION_TEXT_CODE.StyleController = Me.LayoutControl1
        Me.COMPLETION_TEXT_CODE.TabIndex = 1059
        '
        'GridView17
        '
        Me.GridView17.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn55})
        Me.GridView17.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView17.Name = "GridView17"
        Me.GridView17.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView17.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView17.OptionsView.ShowAutoFilterRow = True
        Me.GridView17.OptionsView.ShowGroupPanel = False
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Description"
        Me.GridColumn55.FieldName = "keterangan"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowEdit = False
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 0
        '
        'COMPLETION_INSTRUCTION
        '
        Me.COMPLETION_INSTRUCTION.EditValue = ""
        Me.COMPLETION_INSTRUCTION.EnterMoveNextControl = True
        Me.COMPLETION_INSTRUCTION.Location = New System.Drawing.Point(363, 374)
        Me.COMPLETION_INSTRUCTION.Name = "COMPLETION_INSTRUCTION"
        Me.COMPLETION_INSTRUCTION.Properties.AdvancedModeOptions.Label = "Completion Instruction ( 282 )"
        Me.COMPLETION_INSTRUCTION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPLETION_INSTRUCTION.Properties.Appearance.Options.UseFont = True
        Me.COMPLETION_INSTRUCTION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPLETION_INSTRUCTION.Properties.NullText = ""
        Me.COMPLETION_INSTRUCTION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPLETION_INSTRUCTION.Properties.PopupView = Me.GridView14
        Me.COMPLETION_INSTRUCTION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPLETION_INSTRUCTION.Size = New System.Drawing.Size(386, 34)
        Me.COMPLETION_INSTRUCTION.StyleController = Me.LayoutControl1
        Me.COMPLETION_INSTRUCTION.TabIndex = 1056
        '
        'GridView14
        '
        Me.GridView14.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn58})
        Me.GridView14.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView14.Name = "GridView14"
        Me.GridView14.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView14.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView14.OptionsView.ShowAutoFilterRow = True
        Me.GridView14.OptionsView.ShowGroupPanel = False
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Description"
        Me.GridColumn58.FieldName = "keterangan"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.OptionsColumn.AllowEdit = False
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 0
        '
        'WORK_ACTIVITY_CLASSIFICATION
        '
        Me.WORK_ACTIVITY_CLASSIFICATION.EditValue = ""
        Me.WORK_ACTIVITY_CLASSIFICATION.EnterMoveNextControl = True
        Me.WORK_ACTIVITY_CLASSIFICATION.Location = New System.Drawing.Point(363, 336)
        Me.WORK_ACTIVITY_CLASSIFICATION.Name = "WORK_ACTIVITY_CLASSIFICATION"
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.AdvancedModeOptions.Label = "Work Activity Classification ( 281 )"
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.Appearance.Options.UseFont = True
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.NullText = ""
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.PopupView = Me.GridView15
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ACTIVITY_CLASSIFICATION.Size = New System.Drawing.Size(386, 34)
        Me.WORK_ACTIVITY_CLASSIFICATION.StyleController = Me.LayoutControl1
        Me.WORK_ACTIVITY_CLASSIFICATION.TabIndex = 1057
        '
        'GridView15
        '
        Me.GridView15.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn57})
        Me.GridView15.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView15.Name = "GridView15"
        Me.GridView15.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView15.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView15.OptionsView.ShowAutoFilterRow = True
        Me.GridView15.OptionsView.ShowGroupPanel = False
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "Description"
        Me.GridColumn57.FieldName = "keterangan"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsColumn.AllowEdit = False
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 0
        '
        'SAFETY_INSTRUCTION
        '
        Me.SAFETY_INSTRUCTION.EditValue = ""
        Me.SAFETY_INSTRUCTION.EnterMoveNextControl = True
        Me.SAFETY_INSTRUCTION.Location = New System.Drawing.Point(363, 298)
        Me.SAFETY_INSTRUCTION.Name = "SAFETY_INSTRUCTION"
        Me.SAFETY_INSTRUCTION.Properties.AdvancedModeOptions.Label = "Safety Instruction ( 280 )"
        Me.SAFETY_INSTRUCTION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAFETY_INSTRUCTION.Properties.Appearance.Options.UseFont = True
        Me.SAFETY_INSTRUCTION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SAFETY_INSTRUCTION.Properties.NullText = ""
        Me.SAFETY_INSTRUCTION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.SAFETY_INSTRUCTION.Properties.PopupView = Me.GridView16
        Me.SAFETY_INSTRUCTION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SAFETY_INSTRUCTION.Size = New System.Drawing.Size(386, 34)
        Me.SAFETY_INSTRUCTION.StyleController = Me.LayoutControl1
        Me.SAFETY_INSTRUCTION.TabIndex = 1058
        '
        'GridView16
        '
        Me.GridView16.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn56})
        Me.GridView16.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView16.Name = "GridView16"
        Me.GridView16.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView16.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView16.OptionsView.ShowAutoFilterRow = True
        Me.GridView16.OptionsView.ShowGroupPanel = False
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Description"
        Me.GridColumn56.FieldName = "keterangan"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.AllowEdit = False
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 0
        '
        'ACT_START_TIME
        '
        Me.ACT_START_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.ACT_START_TIME.Location = New System.Drawing.Point(950, 298)
        Me.ACT_START_TIME.Name = "ACT_START_TIME"
        Me.ACT_START_TIME.Properties.AdvancedModeOptions.Label = "Act Start Time"
        Me.ACT_START_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ACT_START_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ACT_START_TIME.Size = New System.Drawing.Size(109, 34)
        Me.ACT_START_TIME.StyleController = Me.LayoutControl1
        Me.ACT_START_TIME.TabIndex = 1055
        '
        'ACT_START_DATE
        '
        Me.ACT_START_DATE.EditValue = Nothing
        Me.ACT_START_DATE.Location = New System.Drawing.Point(833, 298)
        Me.ACT_START_DATE.Name = "ACT_START_DATE"
        Me.ACT_START_DATE.Properties.AdvancedModeOptions.Label = "Act Start Date"
        Me.ACT_START_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ACT_START_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ACT_START_DATE.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        Me.ACT_START_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ACT_START_DATE.Properties.UseMaskAsDisplayFormat = True
        Me.ACT_START_DATE.Size = New System.Drawing.Size(113, 34)
        Me.ACT_START_DATE.StyleController = Me.LayoutControl1
        Me.ACT_START_DATE.TabIndex = 1054
        '
        'ACT_FINISH_TIME
        '
        Me.ACT_FINISH_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.ACT_FINISH_TIME.Location = New System.Drawing.Point(1179, 298)
        Me.ACT_FINISH_TIME.Name = "ACT_FINISH_TIME"
        Me.ACT_FINISH_TIME.Properties.AdvancedModeOptions.Label = "Act Finish Time"
        Me.ACT_FINISH_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ACT_FINISH_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ACT_FINISH_TIME.Size = New System.Drawing.Size(106, 34)
        Me.ACT_FINISH_TIME.StyleController = Me.LayoutControl1
        Me.ACT_FINISH_TIME.TabIndex = 1053
        '
        'ACT_FINISH_DATE
        '
        Me.ACT_FINISH_DATE.EditValue = Nothing
        Me.ACT_FINISH_DATE.Location = New System.Drawing.Point(1063, 298)
        Me.ACT_FINISH_DATE.Name = "ACT_FINISH_DATE"
        Me.ACT_FINISH_DATE.Properties.AdvancedModeOptions.Label = "Act Finish Date"
        Me.ACT_FINISH_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ACT_FINISH_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ACT_FINISH_DATE.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        Me.ACT_FINISH_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ACT_FINISH_DATE.Properties.UseMaskAsDisplayFormat = True
        Me.ACT_FINISH_DATE.Size = New System.Drawing.Size(112, 34)
        Me.ACT_FINISH_DATE.StyleController = Me.LayoutControl1
        Me.ACT_FINISH_DATE.TabIndex = 1052
        '
        'DDispatch
        '
        Me.DDispatch.Location = New System.Drawing.Point(363, 376)
        Me.DDispatch.MainView = Me.DDispatchView
        Me.DDispatch.Name = "DDispatch"
        Me.DDispatch.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_dispatch})
        Me.DDispatch.Size = New System.Drawing.Size(957, 344)
        Me.DDispatch.TabIndex = 1045
        Me.DDispatch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DDispatchView})
        '
        'DDispatchView
        '
        Me.DDispatchView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.GridColumn14, Me.GridColumn15, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn29, Me.GridColumn28, Me.GridColumn26, Me.GridColumn21, Me.GridColumn22, Me.GridColumn62})
        Me.DDispatchView.GridControl = Me.DDispatch
        Me.DDispatchView.Name = "DDispatchView"
        Me.DDispatchView.OptionsView.ColumnAutoWidth = False
        Me.DDispatchView.OptionsView.ShowAutoFilterRow = True
        Me.DDispatchView.OptionsView.ShowFooter = True
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Delete"
        Me.GridColumn20.ColumnEdit = Me.tombol_hapus_dispatch
        Me.GridColumn20.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn20.ImageOptions.Image = CType(resources.GetObject("GridColumn20.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn20.MaxWidth = 50
        Me.GridColumn20.MinWidth = 50
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        Me.GridColumn20.Width = 50
        '
        'tombol_hapus_dispatch
        '
        Me.tombol_hapus_dispatch.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.tombol_hapus_dispatch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus_dispatch.Name = "tombol_hapus_dispatch"
        Me.tombol_hapus_dispatch.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Assign Person"
        Me.GridColumn14.FieldName = "assign_person"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 86
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Plan Start Date"
        Me.GridColumn15.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn15.FieldName = "plan_start_date"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        Me.GridColumn15.Width = 83
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Plan Start Time"
        Me.GridColumn17.FieldName = "plan_start_time"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        Me.GridColumn17.Width = 82
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Plan Finish Date"
        Me.GridColumn18.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn18.FieldName = "plan_finish_date"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 4
        Me.GridColumn18.Width = 86
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Plan Finish Time"
        Me.GridColumn19.FieldName = "plan_finish_time"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        Me.GridColumn19.Width = 85
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Act Start Date"
        Me.GridColumn29.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn29.FieldName = "act_start_date"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 7
        Me.GridColumn29.Width = 87
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Act Start Time"
        Me.GridColumn28.FieldName = "act_start_time"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 8
        Me.GridColumn28.Width = 82
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Act Finish Date"
        Me.GridColumn26.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn26.FieldName = "act_finish_date"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 9
        Me.GridColumn26.Width = 89
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Act Finish Time"
        Me.GridColumn21.FieldName = "act_finish_time"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 10
        Me.GridColumn21.Width = 87
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Plan Duration Hour"
        Me.GridColumn22.DisplayFormat.FormatString = "n2"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "plan_duration_hour"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "plan_duration_hour", "{0:N2}")})
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 6
        Me.GridColumn22.Width = 100
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "Act Duration Hour"
        Me.GridColumn62.DisplayFormat.FormatString = "n2"
        Me.GridColumn62.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn62.FieldName = "act_duration_hour"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.OptionsColumn.AllowEdit = False
        Me.GridColumn62.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "act_duration_hour", "{0:N2}")})
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 11
        Me.GridColumn62.Width = 402
        '
        'tombol_save_dispatch
        '
        Me.tombol_save_dispatch.AutoWidthInLayoutControl = True
        Me.tombol_save_dispatch.ImageOptions.Image = CType(resources.GetObject("tombol_save_dispatch.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_save_dispatch.Location = New System.Drawing.Point(1219, 336)
        Me.tombol_save_dispatch.Name = "tombol_save_dispatch"
        Me.tombol_save_dispatch.Size = New System.Drawing.Size(66, 36)
        Me.tombol_save_dispatch.StyleController = Me.LayoutControl1
        Me.tombol_save_dispatch.TabIndex = 1051
        Me.tombol_save_dispatch.Text = "Save"
        '
        'PLAN_START_TIME
        '
        Me.PLAN_START_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.PLAN_START_TIME.Location = New System.Drawing.Point(486, 298)
        Me.PLAN_START_TIME.Name = "PLAN_START_TIME"
        Me.PLAN_START_TIME.Properties.AdvancedModeOptions.Label = "Plan Start Time"
    End Sub

End Class
