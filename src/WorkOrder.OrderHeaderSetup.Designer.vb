Partial Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrder))
        Me.CURRENT_STATISTIC_VALUE.EnterMoveNextControl = True
        Me.CURRENT_STATISTIC_VALUE.Location = New System.Drawing.Point(363, 414)
        Me.CURRENT_STATISTIC_VALUE.Name = "CURRENT_STATISTIC_VALUE"
        Me.CURRENT_STATISTIC_VALUE.Properties.AdvancedModeOptions.Label = "Current Statistic Value"
        Me.CURRENT_STATISTIC_VALUE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.CURRENT_STATISTIC_VALUE.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.CURRENT_STATISTIC_VALUE.Properties.MaskSettings.Set("mask", "n2")
        Me.CURRENT_STATISTIC_VALUE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CURRENT_STATISTIC_VALUE.Properties.UseMaskAsDisplayFormat = True
        Me.CURRENT_STATISTIC_VALUE.Size = New System.Drawing.Size(245, 34)
        Me.CURRENT_STATISTIC_VALUE.StyleController = Me.LayoutControl1
        Me.CURRENT_STATISTIC_VALUE.TabIndex = 961
        Me.MST_STATISTIC.EditValue = ""
        Me.MST_STATISTIC.Enabled = False
        Me.MST_STATISTIC.EnterMoveNextControl = True
        Me.MST_STATISTIC.Location = New System.Drawing.Point(363, 376)
        Me.MST_STATISTIC.Name = "MST_STATISTIC"
        Me.MST_STATISTIC.Properties.AdvancedModeOptions.Label = "MST Statistic Type"
        Me.MST_STATISTIC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MST_STATISTIC.Size = New System.Drawing.Size(245, 34)
        Me.MST_STATISTIC.StyleController = Me.LayoutControl1
        Me.MST_STATISTIC.TabIndex = 960
        Me.MAINTENANCE_SCHEDULE_TASK.EditValue = ""
        Me.MAINTENANCE_SCHEDULE_TASK.Enabled = False
        Me.MAINTENANCE_SCHEDULE_TASK.EnterMoveNextControl = True
        Me.MAINTENANCE_SCHEDULE_TASK.Location = New System.Drawing.Point(363, 338)
        Me.MAINTENANCE_SCHEDULE_TASK.Name = "MAINTENANCE_SCHEDULE_TASK"
        Me.MAINTENANCE_SCHEDULE_TASK.Properties.AdvancedModeOptions.Label = "Maintenance Shedule Task"
        Me.MAINTENANCE_SCHEDULE_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAINTENANCE_SCHEDULE_TASK.Size = New System.Drawing.Size(245, 34)
        Me.MAINTENANCE_SCHEDULE_TASK.StyleController = Me.LayoutControl1
        Me.MAINTENANCE_SCHEDULE_TASK.TabIndex = 959
        Me.EXTENDED_DESC.Location = New System.Drawing.Point(363, 338)
        Me.EXTENDED_DESC.Name = "EXTENDED_DESC"
        Me.EXTENDED_DESC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EXTENDED_DESC.Size = New System.Drawing.Size(957, 382)
        Me.EXTENDED_DESC.StyleController = Me.LayoutControl1
        Me.EXTENDED_DESC.TabIndex = 958
        Me.REQUIRED_BY_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.REQUIRED_BY_TIME.Location = New System.Drawing.Point(590, 414)
        Me.REQUIRED_BY_TIME.Name = "REQUIRED_BY_TIME"
        Me.REQUIRED_BY_TIME.Properties.AdvancedModeOptions.Label = "Required By Time"
        Me.REQUIRED_BY_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_BY_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUIRED_BY_TIME.Size = New System.Drawing.Size(242, 34)
        Me.REQUIRED_BY_TIME.StyleController = Me.LayoutControl1
        Me.REQUIRED_BY_TIME.TabIndex = 956
        Me.REQUIRED_START_DATE.EditValue = Nothing
        Me.REQUIRED_START_DATE.Location = New System.Drawing.Point(363, 376)
        Me.REQUIRED_START_DATE.Name = "REQUIRED_START_DATE"
        Me.REQUIRED_START_DATE.Properties.AdvancedModeOptions.Label = "Required Start Date"
        Me.REQUIRED_START_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_START_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_START_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUIRED_START_DATE.Size = New System.Drawing.Size(223, 34)
        Me.REQUIRED_START_DATE.StyleController = Me.LayoutControl1
        Me.REQUIRED_START_DATE.TabIndex = 957
        Me.ORIGINATOR_PRIORITY.AllowDrop = True
        Me.ORIGINATOR_PRIORITY.EditValue = ""
        Me.ORIGINATOR_PRIORITY.Enabled = False
        Me.ORIGINATOR_PRIORITY.EnterMoveNextControl = True
        Me.ORIGINATOR_PRIORITY.Location = New System.Drawing.Point(363, 338)
        Me.ORIGINATOR_PRIORITY.Name = "ORIGINATOR_PRIORITY"
        Me.ORIGINATOR_PRIORITY.Properties.AdvancedModeOptions.Label = "Originator Priority"
        Me.ORIGINATOR_PRIORITY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ORIGINATOR_PRIORITY.Size = New System.Drawing.Size(223, 34)
        Me.ORIGINATOR_PRIORITY.StyleController = Me.LayoutControl1
        Me.ORIGINATOR_PRIORITY.TabIndex = 955
        Me.PLANNER_PRIORITY.EditValue = ""
        Me.PLANNER_PRIORITY.EnterMoveNextControl = True
        Me.PLANNER_PRIORITY.Location = New System.Drawing.Point(590, 338)
        Me.PLANNER_PRIORITY.Name = "PLANNER_PRIORITY"
        Me.PLANNER_PRIORITY.Properties.AdvancedModeOptions.Label = "Planners Priority ( 252 )"
        Me.PLANNER_PRIORITY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLANNER_PRIORITY.Properties.Appearance.Options.UseFont = True
        Me.PLANNER_PRIORITY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLANNER_PRIORITY.Properties.NullText = ""
        Me.PLANNER_PRIORITY.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLANNER_PRIORITY.Properties.PopupView = Me.GridView5
        Me.PLANNER_PRIORITY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANNER_PRIORITY.Size = New System.Drawing.Size(242, 34)
        Me.PLANNER_PRIORITY.StyleController = Me.LayoutControl1
        Me.PLANNER_PRIORITY.TabIndex = 954
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Description"
        Me.GridColumn5.FieldName = "keterangan"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'REQUIRED_START_TIME
        '
        Me.REQUIRED_START_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.REQUIRED_START_TIME.Location = New System.Drawing.Point(590, 376)
        Me.REQUIRED_START_TIME.Name = "REQUIRED_START_TIME"
        Me.REQUIRED_START_TIME.Properties.AdvancedModeOptions.Label = "Required Start Time"
        Me.REQUIRED_START_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_START_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUIRED_START_TIME.Size = New System.Drawing.Size(242, 34)
        Me.REQUIRED_START_TIME.StyleController = Me.LayoutControl1
        Me.REQUIRED_START_TIME.TabIndex = 951
        Me.REQUIRED_BY_DATE.EditValue = Nothing
        Me.REQUIRED_BY_DATE.Location = New System.Drawing.Point(363, 414)
        Me.REQUIRED_BY_DATE.Name = "REQUIRED_BY_DATE"
        Me.REQUIRED_BY_DATE.Properties.AdvancedModeOptions.Label = "Required By Date"
        Me.REQUIRED_BY_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_BY_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_BY_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUIRED_BY_DATE.Size = New System.Drawing.Size(223, 34)
        Me.REQUIRED_BY_DATE.StyleController = Me.LayoutControl1
        Me.REQUIRED_BY_DATE.TabIndex = 952
        Me.RELATED_WORK_ORDER.EditValue = ""
        Me.RELATED_WORK_ORDER.EnterMoveNextControl = True
        Me.RELATED_WORK_ORDER.Location = New System.Drawing.Point(363, 490)
        Me.RELATED_WORK_ORDER.Name = "RELATED_WORK_ORDER"
        Me.RELATED_WORK_ORDER.Properties.AdvancedModeOptions.Label = "Related Work Order"
        Me.RELATED_WORK_ORDER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RELATED_WORK_ORDER.Size = New System.Drawing.Size(404, 34)
        Me.RELATED_WORK_ORDER.StyleController = Me.LayoutControl1
        Me.RELATED_WORK_ORDER.TabIndex = 950
        Me.RAISED_TIME.EditValue = ""
        Me.RAISED_TIME.Enabled = False
        Me.RAISED_TIME.EnterMoveNextControl = True
        Me.RAISED_TIME.Location = New System.Drawing.Point(363, 604)
        Me.RAISED_TIME.Name = "RAISED_TIME"
        Me.RAISED_TIME.Properties.AdvancedModeOptions.Label = "Raised Time"
        Me.RAISED_TIME.Properties.MaxLength = 10
        Me.RAISED_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_TIME.Size = New System.Drawing.Size(404, 34)
        Me.RAISED_TIME.StyleController = Me.LayoutControl1
        Me.RAISED_TIME.TabIndex = 949
        Me.RAISED_DATE.EditValue = ""
        Me.RAISED_DATE.Enabled = False
        Me.RAISED_DATE.EnterMoveNextControl = True
        Me.RAISED_DATE.Location = New System.Drawing.Point(363, 566)
        Me.RAISED_DATE.Name = "RAISED_DATE"
        Me.RAISED_DATE.Properties.AdvancedModeOptions.Label = "Raised Date"
        Me.RAISED_DATE.Properties.MaxLength = 10
        Me.RAISED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_DATE.Size = New System.Drawing.Size(404, 34)
        Me.RAISED_DATE.StyleController = Me.LayoutControl1
        Me.RAISED_DATE.TabIndex = 948
        Me.ORIGINATOR.EditValue = ""
        Me.ORIGINATOR.Enabled = False
        Me.ORIGINATOR.EnterMoveNextControl = True
        Me.ORIGINATOR.Location = New System.Drawing.Point(363, 528)
        Me.ORIGINATOR.Name = "ORIGINATOR"
        Me.ORIGINATOR.Properties.AdvancedModeOptions.Label = "Originator"
        Me.ORIGINATOR.Properties.MaxLength = 10
        Me.ORIGINATOR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ORIGINATOR.Size = New System.Drawing.Size(404, 34)
        Me.ORIGINATOR.StyleController = Me.LayoutControl1
        Me.ORIGINATOR.TabIndex = 947
        Me.WORK_GROUP.EditValue = ""
        Me.WORK_GROUP.EnterMoveNextControl = True
        Me.WORK_GROUP.Location = New System.Drawing.Point(363, 414)
        Me.WORK_GROUP.Name = "WORK_GROUP"
        Me.WORK_GROUP.Properties.AdvancedModeOptions.Label = "Work Group ( 253 )"
        Me.WORK_GROUP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_GROUP.Properties.Appearance.Options.UseFont = True
        Me.WORK_GROUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_GROUP.Properties.NullText = ""
        Me.WORK_GROUP.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_GROUP.Properties.PopupView = Me.GridView3
        Me.WORK_GROUP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP.Size = New System.Drawing.Size(404, 34)
        Me.WORK_GROUP.StyleController = Me.LayoutControl1
        Me.WORK_GROUP.TabIndex = 946
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Description"
        Me.GridColumn4.FieldName = "keterangan"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'MAINTENANCE_TYPE
        '
        Me.MAINTENANCE_TYPE.EditValue = ""
        Me.MAINTENANCE_TYPE.EnterMoveNextControl = True
        Me.MAINTENANCE_TYPE.Location = New System.Drawing.Point(363, 376)
        Me.MAINTENANCE_TYPE.Name = "MAINTENANCE_TYPE"
        Me.MAINTENANCE_TYPE.Properties.AdvancedModeOptions.Label = "Maintenance Type ( 263 )"
        Me.MAINTENANCE_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINTENANCE_TYPE.Properties.Appearance.Options.UseFont = True
        Me.MAINTENANCE_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MAINTENANCE_TYPE.Properties.NullText = ""
        Me.MAINTENANCE_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.MAINTENANCE_TYPE.Properties.PopupView = Me.GridView4
        Me.MAINTENANCE_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAINTENANCE_TYPE.Size = New System.Drawing.Size(404, 34)
        Me.MAINTENANCE_TYPE.StyleController = Me.LayoutControl1
        Me.MAINTENANCE_TYPE.TabIndex = 945
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Description"
        Me.GridColumn3.FieldName = "keterangan"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'WORK_ORDER_TYPE
        '
        Me.WORK_ORDER_TYPE.EditValue = ""
        Me.WORK_ORDER_TYPE.EnterMoveNextControl = True
        Me.WORK_ORDER_TYPE.Location = New System.Drawing.Point(363, 338)
        Me.WORK_ORDER_TYPE.Name = "WORK_ORDER_TYPE"
        Me.WORK_ORDER_TYPE.Properties.AdvancedModeOptions.Label = "Work Order Type ( 264 )"
        Me.WORK_ORDER_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_ORDER_TYPE.Properties.Appearance.Options.UseFont = True
        Me.WORK_ORDER_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_ORDER_TYPE.Properties.NullText = ""
        Me.WORK_ORDER_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_ORDER_TYPE.Properties.PopupView = Me.GridView2
        Me.WORK_ORDER_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ORDER_TYPE.Size = New System.Drawing.Size(404, 34)
        Me.WORK_ORDER_TYPE.StyleController = Me.LayoutControl1
        Me.WORK_ORDER_TYPE.TabIndex = 944
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Description"
        Me.GridColumn2.FieldName = "keterangan"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'WORK_ORDER_DESC
        '
        Me.WORK_ORDER_DESC.EditValue = ""
        Me.WORK_ORDER_DESC.EnterMoveNextControl = True
        Me.WORK_ORDER_DESC.Location = New System.Drawing.Point(351, 265)
        Me.WORK_ORDER_DESC.Name = "WORK_ORDER_DESC"
        Me.WORK_ORDER_DESC.Properties.AdvancedModeOptions.Label = "Work Order Description"
        Me.WORK_ORDER_DESC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ORDER_DESC.Size = New System.Drawing.Size(981, 34)
        Me.WORK_ORDER_DESC.StyleController = Me.LayoutControl1
        Me.WORK_ORDER_DESC.TabIndex = 943
        Me.STANDART_JOB.EditValue = ""
        Me.STANDART_JOB.EnterMoveNextControl = True
        Me.STANDART_JOB.Location = New System.Drawing.Point(628, 187)
        Me.STANDART_JOB.Name = "STANDART_JOB"
        Me.STANDART_JOB.Properties.AdvancedModeOptions.Label = "Standart Job ( 254 )"
        Me.STANDART_JOB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STANDART_JOB.Properties.Appearance.Options.UseFont = True
        Me.STANDART_JOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STANDART_JOB.Properties.NullText = ""
        Me.STANDART_JOB.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STANDART_JOB.Properties.PopupView = Me.GridView1
        Me.STANDART_JOB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB.Size = New System.Drawing.Size(468, 34)
        Me.STANDART_JOB.StyleController = Me.LayoutControl1
        Me.STANDART_JOB.TabIndex = 942
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn63, Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "Code"
        Me.GridColumn63.FieldName = "kode"
        Me.GridColumn63.MaxWidth = 80
        Me.GridColumn63.MinWidth = 80
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsColumn.AllowEdit = False
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 0
        Me.GridColumn63.Width = 80
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Description"
        Me.GridColumn1.FieldName = "keterangan"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        '
        'MODIFIER_CODE
        '
        Me.MODIFIER_CODE.EditValue = ""
        Me.MODIFIER_CODE.EnterMoveNextControl = True
        Me.MODIFIER_CODE.Location = New System.Drawing.Point(739, 227)
        Me.MODIFIER_CODE.Name = "MODIFIER_CODE"
        Me.MODIFIER_CODE.Properties.AdvancedModeOptions.Label = "Modifier Code ( 247 )"
        Me.MODIFIER_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MODIFIER_CODE.Properties.Appearance.Options.UseFont = True
        Me.MODIFIER_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MODIFIER_CODE.Properties.NullText = ""
        Me.MODIFIER_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.MODIFIER_CODE.Properties.PopupView = Me.GridView8
        Me.MODIFIER_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MODIFIER_CODE.Size = New System.Drawing.Size(593, 34)
        Me.MODIFIER_CODE.StyleController = Me.LayoutControl1
        Me.MODIFIER_CODE.TabIndex = 941
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView8.OptionsView.ShowAutoFilterRow = True
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Description"
        Me.GridColumn8.FieldName = "keterangan"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'COMPONENT_CODE
        '
        Me.COMPONENT_CODE.EditValue = ""
        Me.COMPONENT_CODE.EnterMoveNextControl = True
        Me.COMPONENT_CODE.Location = New System.Drawing.Point(351, 227)
        Me.COMPONENT_CODE.Name = "COMPONENT_CODE"
        Me.COMPONENT_CODE.Properties.AdvancedModeOptions.Label = "Component Code ( 245 )"
        Me.COMPONENT_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPONENT_CODE.Properties.Appearance.Options.UseFont = True
        Me.COMPONENT_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPONENT_CODE.Properties.NullText = ""
        Me.COMPONENT_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPONENT_CODE.Properties.PopupView = Me.GridView7
        Me.COMPONENT_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPONENT_CODE.Size = New System.Drawing.Size(384, 34)
        Me.COMPONENT_CODE.StyleController = Me.LayoutControl1
        Me.COMPONENT_CODE.TabIndex = 940
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView7.OptionsView.ShowAutoFilterRow = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Description"
        Me.GridColumn7.FieldName = "keterangan"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'PC1
        '
        Me.PC1.Location = New System.Drawing.Point(363, 338)
        Me.PC1.Name = "PC1"
        Me.PC1.Size = New System.Drawing.Size(957, 382)
        Me.PC1.TabIndex = 970
        Me.EQUIPMENT_DESC2.EditValue = ""
        Me.EQUIPMENT_DESC2.Enabled = False
        Me.EQUIPMENT_DESC2.EnterMoveNextControl = True
        Me.EQUIPMENT_DESC2.Location = New System.Drawing.Point(664, 114)
        Me.EQUIPMENT_DESC2.Name = "EQUIPMENT_DESC2"
        Me.EQUIPMENT_DESC2.Properties.AdvancedModeOptions.Label = "Equipment Description 2"
        Me.EQUIPMENT_DESC2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIPMENT_DESC2.Size = New System.Drawing.Size(680, 34)
        Me.EQUIPMENT_DESC2.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_DESC2.TabIndex = 939
        Me.EQUIPMENT_DESC1.EditValue = ""
        Me.EQUIPMENT_DESC1.Enabled = False
        Me.EQUIPMENT_DESC1.EnterMoveNextControl = True
        Me.EQUIPMENT_DESC1.Location = New System.Drawing.Point(339, 114)
        Me.EQUIPMENT_DESC1.Name = "EQUIPMENT_DESC1"
        Me.EQUIPMENT_DESC1.Properties.AdvancedModeOptions.Label = "Equipment Description 1"
        Me.EQUIPMENT_DESC1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIPMENT_DESC1.Size = New System.Drawing.Size(321, 34)
        Me.EQUIPMENT_DESC1.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_DESC1.TabIndex = 938
        Me.EQUIPMENT_REFERENCE.EditValue = ""
        Me.EQUIPMENT_REFERENCE.Enabled = False
        Me.EQUIPMENT_REFERENCE.EnterMoveNextControl = True
        Me.EQUIPMENT_REFERENCE.Location = New System.Drawing.Point(500, 76)
        Me.EQUIPMENT_REFERENCE.Name = "EQUIPMENT_REFERENCE"
        Me.EQUIPMENT_REFERENCE.Properties.AdvancedModeOptions.Label = "Equipment Reference"
        Me.EQUIPMENT_REFERENCE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIPMENT_REFERENCE.Size = New System.Drawing.Size(145, 34)
        Me.EQUIPMENT_REFERENCE.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_REFERENCE.TabIndex = 937
        Me.EQUIPMENT_NUMBER.EditValue = ""
        Me.EQUIPMENT_NUMBER.Enabled = False
        Me.EQUIPMENT_NUMBER.EnterMoveNextControl = True
        Me.EQUIPMENT_NUMBER.Location = New System.Drawing.Point(339, 76)
        Me.EQUIPMENT_NUMBER.Name = "EQUIPMENT_NUMBER"
        Me.EQUIPMENT_NUMBER.Properties.AdvancedModeOptions.Label = "Equipment Number"
        Me.EQUIPMENT_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIPMENT_NUMBER.Size = New System.Drawing.Size(157, 34)
        Me.EQUIPMENT_NUMBER.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_NUMBER.TabIndex = 936
        Me.DISTRICT_CODE.EditValue = ""
        Me.DISTRICT_CODE.Enabled = False
        Me.DISTRICT_CODE.EnterMoveNextControl = True
        Me.DISTRICT_CODE.Location = New System.Drawing.Point(825, 76)
        Me.DISTRICT_CODE.Name = "DISTRICT_CODE"
        Me.DISTRICT_CODE.Properties.AdvancedModeOptions.Label = "District"
        Me.DISTRICT_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DISTRICT_CODE.Size = New System.Drawing.Size(205, 34)
        Me.DISTRICT_CODE.StyleController = Me.LayoutControl1
        Me.DISTRICT_CODE.TabIndex = 935
        Me.STATUS.EditValue = ""
        Me.STATUS.Enabled = False
        Me.STATUS.EnterMoveNextControl = True
        Me.STATUS.Location = New System.Drawing.Point(513, 187)
        Me.STATUS.Name = "STATUS"
        Me.STATUS.Properties.AdvancedModeOptions.Label = "Status"
        Me.STATUS.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.STATUS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATUS.Size = New System.Drawing.Size(111, 34)
        Me.STATUS.StyleController = Me.LayoutControl1
        Me.STATUS.TabIndex = 934
        Me.WORK_ORDER_NO.EditValue = ""
        Me.WORK_ORDER_NO.Enabled = False
        Me.WORK_ORDER_NO.EnterMoveNextControl = True
        Me.WORK_ORDER_NO.Location = New System.Drawing.Point(351, 187)
        Me.WORK_ORDER_NO.Name = "WORK_ORDER_NO"
        Me.WORK_ORDER_NO.Properties.AdvancedModeOptions.Label = "Work Order No."
        Me.WORK_ORDER_NO.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.WORK_ORDER_NO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ORDER_NO.Size = New System.Drawing.Size(158, 34)
        Me.WORK_ORDER_NO.StyleController = Me.LayoutControl1
        Me.WORK_ORDER_NO.TabIndex = 933
        '
        'D1
        '
        Me.D1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn9})
        Me.D1.Location = New System.Drawing.Point(24, 88)
        Me.D1.Name = "D1"
        Me.D1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit2})
        Me.D1.Size = New System.Drawing.Size(299, 644)
        Me.D1.TabIndex = 932
        Me.D1.TabStop = False
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "Description"
        Me.TreeListColumn9.FieldName = "keterangan"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.OptionsColumn.AllowEdit = False
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 0
        Me.TreeListColumn9.Width = 276
        '
        'RepositoryItemMemoEdit2
        '
        Me.RepositoryItemMemoEdit2.Name = "RepositoryItemMemoEdit2"
        '
        'tombol_hapus_rev
        '
        Me.tombol_hapus_rev.AutoWidthInLayoutControl = True
        Me.tombol_hapus_rev.ImageOptions.Image = CType(resources.GetObject("tombol_hapus_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus_rev.Location = New System.Drawing.Point(186, 24)
        Me.tombol_hapus_rev.Name = "tombol_hapus_rev"
        Me.tombol_hapus_rev.Size = New System.Drawing.Size(73, 36)
        Me.tombol_hapus_rev.StyleController = Me.LayoutControl1
        Me.tombol_hapus_rev.TabIndex = 901
        Me.tombol_hapus_rev.Text = "Delete"
        '
        'tombol_refresh
        '
        Me.tombol_refresh.AutoWidthInLayoutControl = True
        Me.tombol_refresh.ImageOptions.Image = CType(resources.GetObject("tombol_refresh.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh.Location = New System.Drawing.Point(102, 24)
        Me.tombol_refresh.Name = "tombol_refresh"
        Me.tombol_refresh.Size = New System.Drawing.Size(80, 36)
        Me.tombol_refresh.StyleController = Me.LayoutControl1
        Me.tombol_refresh.TabIndex = 900
        Me.tombol_refresh.Text = "Refresh"
        '
        'tombol_submit
        '
        Me.tombol_submit.AutoWidthInLayoutControl = True
        Me.tombol_submit.ImageOptions.Image = CType(resources.GetObject("tombol_submit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_submit.Location = New System.Drawing.Point(24, 24)
        Me.tombol_submit.Name = "tombol_submit"
        Me.tombol_submit.Size = New System.Drawing.Size(74, 36)
        Me.tombol_submit.StyleController = Me.LayoutControl1
        Me.tombol_submit.TabIndex = 898
        Me.tombol_submit.Text = "Submit"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.XTC, Me.LayoutControlItem8, Me.LayoutControlGroup11, Me.LayoutControlItem9, Me.LayoutControlItem40, Me.LayoutControlItem39, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlGroup29})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1356, 756)
        Me.Root.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(327, 140)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup1
        Me.XTC.Size = New System.Drawing.Size(1009, 596)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.XTC1, Me.LayoutControlItem128, Me.LayoutControlItem129})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(985, 549)
        Me.LayoutControlGroup2.Text = "Work Order"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.WORK_ORDER_NO
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(162, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(162, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(162, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.STATUS
        Me.LayoutControlItem2.Location = New System.Drawing.Point(162, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(115, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(115, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(115, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.COMPONENT_CODE
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(388, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(388, 38)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(388, 38)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.WORK_ORDER_DESC
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(985, 38)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.STANDART_JOB
        Me.LayoutControlItem14.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(472, 40)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.MODIFIER_CODE
        Me.LayoutControlItem12.Location = New System.Drawing.Point(388, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(597, 38)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'XTC1
        '
        Me.XTC1.Location = New System.Drawing.Point(0, 116)
        Me.XTC1.Name = "XTC1"
        Me.XTC1.SelectedTabPage = Me.LayoutControlGroup4
        Me.XTC1.Size = New System.Drawing.Size(985, 433)
        Me.XTC1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.LayoutControlGroup13, Me.LayoutControlGroup14, Me.LayoutControlGroup15, Me.LayoutControlGroup16, Me.LayoutControlGroup17})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem37, Me.EmptySpaceItem7, Me.EmptySpaceItem8})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(961, 386)
        Me.LayoutControlGroup7.Text = "Schedulling"
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.MAINTENANCE_SCHEDULE_TASK
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(249, 38)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(249, 38)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(249, 38)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.MST_STATISTIC
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(249, 38)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.CURRENT_STATISTIC_VALUE
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(249, 38)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.CURRENT_STATISTIC_DATE
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(249, 38)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(249, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(712, 386)
    End Sub

End Class
