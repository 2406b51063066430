Partial Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrder))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PLAN_START_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_START_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.PLAN_START_TIME.Size = New System.Drawing.Size(106, 34)
        Me.PLAN_START_TIME.StyleController = Me.LayoutControl1
        Me.PLAN_START_TIME.TabIndex = 1050
        '
        'PLAN_START_DATE
        '
        Me.PLAN_START_DATE.EditValue = Nothing
        Me.PLAN_START_DATE.Location = New System.Drawing.Point(363, 298)
        Me.PLAN_START_DATE.Name = "PLAN_START_DATE"
        Me.PLAN_START_DATE.Properties.AdvancedModeOptions.Label = "Plan Start Date"
        Me.PLAN_START_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_START_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_START_DATE.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        Me.PLAN_START_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.PLAN_START_DATE.Properties.UseMaskAsDisplayFormat = True
        Me.PLAN_START_DATE.Size = New System.Drawing.Size(119, 34)
        Me.PLAN_START_DATE.StyleController = Me.LayoutControl1
        Me.PLAN_START_DATE.TabIndex = 1049
        '
        'PLAN_FINISH_TIME
        '
        Me.PLAN_FINISH_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.PLAN_FINISH_TIME.Location = New System.Drawing.Point(718, 298)
        Me.PLAN_FINISH_TIME.Name = "PLAN_FINISH_TIME"
        Me.PLAN_FINISH_TIME.Properties.AdvancedModeOptions.Label = "Plan Finish Time"
        Me.PLAN_FINISH_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_FINISH_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.PLAN_FINISH_TIME.Size = New System.Drawing.Size(111, 34)
        Me.PLAN_FINISH_TIME.StyleController = Me.LayoutControl1
        Me.PLAN_FINISH_TIME.TabIndex = 1048
        '
        'PLAN_FINISH_DATE
        '
        Me.PLAN_FINISH_DATE.EditValue = Nothing
        Me.PLAN_FINISH_DATE.Location = New System.Drawing.Point(596, 298)
        Me.PLAN_FINISH_DATE.Name = "PLAN_FINISH_DATE"
        Me.PLAN_FINISH_DATE.Properties.AdvancedModeOptions.Label = "Plan Finish Date"
        Me.PLAN_FINISH_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_FINISH_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_FINISH_DATE.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        Me.PLAN_FINISH_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.PLAN_FINISH_DATE.Properties.UseMaskAsDisplayFormat = True
        Me.PLAN_FINISH_DATE.Size = New System.Drawing.Size(118, 34)
        Me.PLAN_FINISH_DATE.StyleController = Me.LayoutControl1
        Me.PLAN_FINISH_DATE.TabIndex = 1047
        '
        'ASSIGN_PERSON
        '
        Me.ASSIGN_PERSON.EditValue = ""
        Me.ASSIGN_PERSON.EnterMoveNextControl = True
        Me.ASSIGN_PERSON.Location = New System.Drawing.Point(363, 336)
        Me.ASSIGN_PERSON.Name = "ASSIGN_PERSON"
        Me.ASSIGN_PERSON.Properties.AdvancedModeOptions.Label = "Assign Person ( 236 )"
        Me.ASSIGN_PERSON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIGN_PERSON.Properties.Appearance.Options.UseFont = True
        Me.ASSIGN_PERSON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ASSIGN_PERSON.Properties.NullText = ""
        Me.ASSIGN_PERSON.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ASSIGN_PERSON.Properties.PopupView = Me.GridView9
        Me.ASSIGN_PERSON.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.ASSIGN_PERSON.Size = New System.Drawing.Size(852, 34)
        Me.ASSIGN_PERSON.StyleController = Me.LayoutControl1
        Me.ASSIGN_PERSON.TabIndex = 1046
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27})
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView9.OptionsView.ShowAutoFilterRow = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Description"
        Me.GridColumn27.FieldName = "keterangan"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        '
        'COMPLETION_COMMENTS
        '
        Me.COMPLETION_COMMENTS.Location = New System.Drawing.Point(363, 298)
        Me.COMPLETION_COMMENTS.Name = "COMPLETION_COMMENTS"
        Me.COMPLETION_COMMENTS.Size = New System.Drawing.Size(957, 422)
        Me.COMPLETION_COMMENTS.StyleController = Me.LayoutControl1
        Me.COMPLETION_COMMENTS.TabIndex = 1044
        '
        'COMPLETED_BY_TASK
        '
        Me.COMPLETED_BY_TASK.EditValue = ""
        Me.COMPLETED_BY_TASK.Enabled = False
        Me.COMPLETED_BY_TASK.EnterMoveNextControl = True
        Me.COMPLETED_BY_TASK.Location = New System.Drawing.Point(363, 336)
        Me.COMPLETED_BY_TASK.Name = "COMPLETED_BY_TASK"
        Me.COMPLETED_BY_TASK.Properties.AdvancedModeOptions.Label = "Completed By"
        Me.COMPLETED_BY_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.COMPLETED_BY_TASK.Size = New System.Drawing.Size(357, 34)
        Me.COMPLETED_BY_TASK.StyleController = Me.LayoutControl1
        Me.COMPLETED_BY_TASK.TabIndex = 1043
        '
        'COMPLETED_TIME_TASK
        '
        Me.COMPLETED_TIME_TASK.EditValue = ""
        Me.COMPLETED_TIME_TASK.Enabled = False
        Me.COMPLETED_TIME_TASK.EnterMoveNextControl = True
        Me.COMPLETED_TIME_TASK.Location = New System.Drawing.Point(363, 412)
        Me.COMPLETED_TIME_TASK.Name = "COMPLETED_TIME_TASK"
        Me.COMPLETED_TIME_TASK.Properties.AdvancedModeOptions.Label = "Completed Time"
        Me.COMPLETED_TIME_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.COMPLETED_TIME_TASK.Size = New System.Drawing.Size(357, 34)
        Me.COMPLETED_TIME_TASK.StyleController = Me.LayoutControl1
        Me.COMPLETED_TIME_TASK.TabIndex = 1042
        '
        'COMPLETED_DATE_TASK
        '
        Me.COMPLETED_DATE_TASK.EditValue = ""
        Me.COMPLETED_DATE_TASK.Enabled = False
        Me.COMPLETED_DATE_TASK.EnterMoveNextControl = True
        Me.COMPLETED_DATE_TASK.Location = New System.Drawing.Point(363, 374)
        Me.COMPLETED_DATE_TASK.Name = "COMPLETED_DATE_TASK"
        Me.COMPLETED_DATE_TASK.Properties.AdvancedModeOptions.Label = "Completed Date"
        Me.COMPLETED_DATE_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.COMPLETED_DATE_TASK.Size = New System.Drawing.Size(357, 34)
        Me.COMPLETED_DATE_TASK.StyleController = Me.LayoutControl1
        Me.COMPLETED_DATE_TASK.TabIndex = 1041
        '
        'TASK_NOTES
        '
        Me.TASK_NOTES.Location = New System.Drawing.Point(363, 298)
        Me.TASK_NOTES.Name = "TASK_NOTES"
        Me.TASK_NOTES.Size = New System.Drawing.Size(957, 422)
        Me.TASK_NOTES.StyleController = Me.LayoutControl1
        Me.TASK_NOTES.TabIndex = 1039
        '
        'tombol_simpan_equipment
        '
        Me.tombol_simpan_equipment.AutoWidthInLayoutControl = True
        Me.tombol_simpan_equipment.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_equipment.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_equipment.Location = New System.Drawing.Point(1046, 298)
        Me.tombol_simpan_equipment.Name = "tombol_simpan_equipment"
        Me.tombol_simpan_equipment.Size = New System.Drawing.Size(56, 36)
        Me.tombol_simpan_equipment.StyleController = Me.LayoutControl1
        Me.tombol_simpan_equipment.TabIndex = 1038
        Me.tombol_simpan_equipment.Text = "OK"
        '
        'RATE_EQUIPMENT
        '
        Me.RATE_EQUIPMENT.EditValue = ""
        Me.RATE_EQUIPMENT.EnterMoveNextControl = True
        Me.RATE_EQUIPMENT.Location = New System.Drawing.Point(923, 298)
        Me.RATE_EQUIPMENT.Name = "RATE_EQUIPMENT"
        Me.RATE_EQUIPMENT.Properties.AdvancedModeOptions.Label = "Rate Ammount"
        Me.RATE_EQUIPMENT.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RATE_EQUIPMENT.Properties.MaskSettings.Set("mask", "n2")
        Me.RATE_EQUIPMENT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.RATE_EQUIPMENT.Properties.UseMaskAsDisplayFormat = True
        Me.RATE_EQUIPMENT.Size = New System.Drawing.Size(119, 34)
        Me.RATE_EQUIPMENT.StyleController = Me.LayoutControl1
        Me.RATE_EQUIPMENT.TabIndex = 1037
        '
        'UNIT_QTY
        '
        Me.UNIT_QTY.EditValue = ""
        Me.UNIT_QTY.EnterMoveNextControl = True
        Me.UNIT_QTY.Location = New System.Drawing.Point(651, 298)
        Me.UNIT_QTY.Name = "UNIT_QTY"
        Me.UNIT_QTY.Properties.AdvancedModeOptions.Label = "Unit Qty Required"
        Me.UNIT_QTY.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.UNIT_QTY.Properties.MaskSettings.Set("mask", "n2")
        Me.UNIT_QTY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.UNIT_QTY.Properties.UseMaskAsDisplayFormat = True
        Me.UNIT_QTY.Size = New System.Drawing.Size(116, 34)
        Me.UNIT_QTY.StyleController = Me.LayoutControl1
        Me.UNIT_QTY.TabIndex = 1036
        '
        'UOM
        '
        Me.UOM.EditValue = ""
        Me.UOM.EnterMoveNextControl = True
        Me.UOM.Location = New System.Drawing.Point(771, 298)
        Me.UOM.Name = "UOM"
        Me.UOM.Properties.AdvancedModeOptions.Label = "Unit Of Measure ( 273 )"
        Me.UOM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UOM.Properties.Appearance.Options.UseFont = True
        Me.UOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UOM.Properties.NullText = ""
        Me.UOM.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.UOM.Properties.PopupView = Me.GridView21
        Me.UOM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.UOM.Size = New System.Drawing.Size(148, 34)
        Me.UOM.StyleController = Me.LayoutControl1
        Me.UOM.TabIndex = 1035
        '
        'GridView21
        '
        Me.GridView21.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn51})
        Me.GridView21.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView21.Name = "GridView21"
        Me.GridView21.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView21.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView21.OptionsView.ShowAutoFilterRow = True
        Me.GridView21.OptionsView.ShowGroupPanel = False
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Description"
        Me.GridColumn51.FieldName = "satuan"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 0
        '
        'EQUIPMENT_TYPE
        '
        Me.EQUIPMENT_TYPE.EditValue = ""
        Me.EQUIPMENT_TYPE.EnterMoveNextControl = True
        Me.EQUIPMENT_TYPE.Location = New System.Drawing.Point(363, 298)
        Me.EQUIPMENT_TYPE.Name = "EQUIPMENT_TYPE"
        Me.EQUIPMENT_TYPE.Properties.AdvancedModeOptions.Label = "Equipment Type ( 233 )"
        Me.EQUIPMENT_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQUIPMENT_TYPE.Properties.Appearance.Options.UseFont = True
        Me.EQUIPMENT_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQUIPMENT_TYPE.Properties.NullText = ""
        Me.EQUIPMENT_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQUIPMENT_TYPE.Properties.PopupView = Me.GridView18
        Me.EQUIPMENT_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EQUIPMENT_TYPE.Size = New System.Drawing.Size(284, 34)
        Me.EQUIPMENT_TYPE.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_TYPE.TabIndex = 1034
        '
        'GridView18
        '
        Me.GridView18.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn50})
        Me.GridView18.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView18.Name = "GridView18"
        Me.GridView18.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView18.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView18.OptionsView.ShowAutoFilterRow = True
        Me.GridView18.OptionsView.ShowGroupPanel = False
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Description"
        Me.GridColumn50.FieldName = "keterangan"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 0
        '
        'DEQ
        '
        Me.DEQ.Location = New System.Drawing.Point(363, 338)
        Me.DEQ.MainView = Me.DEQView
        Me.DEQ.Name = "DEQ"
        Me.DEQ.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_eq_sj2})
        Me.DEQ.Size = New System.Drawing.Size(957, 382)
        Me.DEQ.TabIndex = 1033
        Me.DEQ.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DEQView})
        '
        'DEQView
        '
        Me.DEQView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49})
        Me.DEQView.GridControl = Me.DEQ
        Me.DEQView.Name = "DEQView"
        Me.DEQView.OptionsLayout.StoreFormatRules = True
        Me.DEQView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DEQView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.DEQView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.DEQView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.DEQView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.DEQView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[True]
        Me.DEQView.OptionsView.ColumnAutoWidth = False
        Me.DEQView.OptionsView.ShowAutoFilterRow = True
        Me.DEQView.OptionsView.ShowFooter = True
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Delete"
        Me.GridColumn44.ColumnEdit = Me.tombol_hapus_eq_sj2
        Me.GridColumn44.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn44.ImageOptions.Image = CType(resources.GetObject("GridColumn44.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn44.MaxWidth = 50
        Me.GridColumn44.MinWidth = 50
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 0
        Me.GridColumn44.Width = 50
        '
        'tombol_hapus_eq_sj2
        '
        Me.tombol_hapus_eq_sj2.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.tombol_hapus_eq_sj2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.tombol_hapus_eq_sj2.Name = "tombol_hapus_eq_sj2"
        Me.tombol_hapus_eq_sj2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Equipment Type"
        Me.GridColumn45.FieldName = "eq_type"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.AllowEdit = False
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 1
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Unit Of Measure"
        Me.GridColumn46.FieldName = "satuan"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.OptionsColumn.AllowEdit = False
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 3
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Unit Qty Required"
        Me.GridColumn47.DisplayFormat.FormatString = "n2"
        Me.GridColumn47.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn47.FieldName = "qty"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.AllowEdit = False
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 2
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Rate Ammount"
        Me.GridColumn48.DisplayFormat.FormatString = "n2"
        Me.GridColumn48.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn48.FieldName = "rate"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.OptionsColumn.AllowEdit = False
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 4
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Equipment Cost"
        Me.GridColumn49.DisplayFormat.FormatString = "n2"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "total_cost"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 5
        '
        'tombol_simpan_resource
        '
        Me.tombol_simpan_resource.AutoWidthInLayoutControl = True
        Me.tombol_simpan_resource.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_resource.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_resource.Location = New System.Drawing.Point(1066, 298)
        Me.tombol_simpan_resource.Name = "tombol_simpan_resource"
        Me.tombol_simpan_resource.Size = New System.Drawing.Size(56, 36)
        Me.tombol_simpan_resource.StyleController = Me.LayoutControl1
        Me.tombol_simpan_resource.TabIndex = 1032
        Me.tombol_simpan_resource.Text = "OK"
        '
        'RATE_AMMOUNT
        '
        Me.RATE_AMMOUNT.EditValue = ""
        Me.RATE_AMMOUNT.EnterMoveNextControl = True
        Me.RATE_AMMOUNT.Location = New System.Drawing.Point(944, 298)
        Me.RATE_AMMOUNT.Name = "RATE_AMMOUNT"
        Me.RATE_AMMOUNT.Properties.AdvancedModeOptions.Label = "Rate Ammount"
        Me.RATE_AMMOUNT.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RATE_AMMOUNT.Properties.MaskSettings.Set("mask", "n2")
        Me.RATE_AMMOUNT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.RATE_AMMOUNT.Properties.UseMaskAsDisplayFormat = True
        Me.RATE_AMMOUNT.Size = New System.Drawing.Size(118, 34)
        Me.RATE_AMMOUNT.StyleController = Me.LayoutControl1
        Me.RATE_AMMOUNT.TabIndex = 1031
        '
        'HOURS_REQUIRED
        '
        Me.HOURS_REQUIRED.EditValue = ""
        Me.HOURS_REQUIRED.EnterMoveNextControl = True
        Me.HOURS_REQUIRED.Location = New System.Drawing.Point(840, 298)
        Me.HOURS_REQUIRED.Name = "HOURS_REQUIRED"
        Me.HOURS_REQUIRED.Properties.AdvancedModeOptions.Label = "Hours Required"
        Me.HOURS_REQUIRED.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.HOURS_REQUIRED.Properties.MaskSettings.Set("mask", "n2")
        Me.HOURS_REQUIRED.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.HOURS_REQUIRED.Properties.UseMaskAsDisplayFormat = True
        Me.HOURS_REQUIRED.Size = New System.Drawing.Size(100, 34)
        Me.HOURS_REQUIRED.StyleController = Me.LayoutControl1
        Me.HOURS_REQUIRED.TabIndex = 1030
        '
        'RESOURCE_TYPE
        '
        Me.RESOURCE_TYPE.EditValue = ""
        Me.RESOURCE_TYPE.EnterMoveNextControl = True
        Me.RESOURCE_TYPE.Location = New System.Drawing.Point(599, 298)
        Me.RESOURCE_TYPE.Name = "RESOURCE_TYPE"
        Me.RESOURCE_TYPE.Properties.AdvancedModeOptions.Label = "Resource Type ( 284 )"
        Me.RESOURCE_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESOURCE_TYPE.Properties.Appearance.Options.UseFont = True
        Me.RESOURCE_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RESOURCE_TYPE.Properties.NullText = ""
        Me.RESOURCE_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.RESOURCE_TYPE.Properties.PopupView = Me.GridView19
        Me.RESOURCE_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.RESOURCE_TYPE.Size = New System.Drawing.Size(237, 34)
        Me.RESOURCE_TYPE.StyleController = Me.LayoutControl1
        Me.RESOURCE_TYPE.TabIndex = 1029
        '
        'GridView19
        '
        Me.GridView19.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn42})
        Me.GridView19.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView19.Name = "GridView19"
        Me.GridView19.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView19.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView19.OptionsView.ShowAutoFilterRow = True
        Me.GridView19.OptionsView.ShowGroupPanel = False
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Description"
        Me.GridColumn42.FieldName = "keterangan"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 0
        '
        'RESOURCE_CLASS
        '
        Me.RESOURCE_CLASS.EditValue = ""
        Me.RESOURCE_CLASS.EnterMoveNextControl = True
        Me.RESOURCE_CLASS.Location = New System.Drawing.Point(363, 298)
        Me.RESOURCE_CLASS.Name = "RESOURCE_CLASS"
        Me.RESOURCE_CLASS.Properties.AdvancedModeOptions.Label = "Resource Class ( 285 )"
        Me.RESOURCE_CLASS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESOURCE_CLASS.Properties.Appearance.Options.UseFont = True
        Me.RESOURCE_CLASS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RESOURCE_CLASS.Properties.NullText = ""
        Me.RESOURCE_CLASS.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.RESOURCE_CLASS.Properties.PopupView = Me.GridView20
        Me.RESOURCE_CLASS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.RESOURCE_CLASS.Size = New System.Drawing.Size(232, 34)
        Me.RESOURCE_CLASS.StyleController = Me.LayoutControl1
        Me.RESOURCE_CLASS.TabIndex = 1028
        '
        'GridView20
        '
        Me.GridView20.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn43})
        Me.GridView20.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView20.Name = "GridView20"
        Me.GridView20.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView20.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView20.OptionsView.ShowAutoFilterRow = True
        Me.GridView20.OptionsView.ShowGroupPanel = False
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Description"
        Me.GridColumn43.FieldName = "keterangan"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 0
        '
        'DResource
        '
        Me.DResource.Location = New System.Drawing.Point(363, 338)
        Me.DResource.MainView = Me.DResourceView
        Me.DResource.Name = "DResource"
        Me.DResource.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_resource})
        Me.DResource.Size = New System.Drawing.Size(957, 382)
        Me.DResource.TabIndex = 1027
        Me.DResource.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DResourceView})
        '
        'DResourceView
        '
        Me.DResourceView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn41, Me.GridColumn35, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40})
        Me.DResourceView.GridControl = Me.DResource
        Me.DResourceView.Name = "DResourceView"
        Me.DResourceView.OptionsLayout.StoreFormatRules = True
        Me.DResourceView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DResourceView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.DResourceView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.DResourceView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.DResourceView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.DResourceView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[True]
        Me.DResourceView.OptionsView.ColumnAutoWidth = False
        Me.DResourceView.OptionsView.ShowAutoFilterRow = True
        Me.DResourceView.OptionsView.ShowFooter = True
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Delete"
        Me.GridColumn41.ColumnEdit = Me.tombol_hapus_resource
        Me.GridColumn41.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn41.ImageOptions.Image = CType(resources.GetObject("GridColumn41.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn41.MaxWidth = 50
        Me.GridColumn41.MinWidth = 50
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 0
        Me.GridColumn41.Width = 50
        '
        'tombol_hapus_resource
        '
        Me.tombol_hapus_resource.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.tombol_hapus_resource.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.tombol_hapus_resource.Name = "tombol_hapus_resource"
        Me.tombol_hapus_resource.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Resource Class"
        Me.GridColumn35.FieldName = "resource_class"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 1
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Resource Type"
        Me.GridColumn37.FieldName = "resource_type"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Hours Required"
        Me.GridColumn38.DisplayFormat.FormatString = "n2"
        Me.GridColumn38.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn38.FieldName = "hours"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 3
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Rate Ammount"
        Me.GridColumn39.DisplayFormat.FormatString = "n2"
        Me.GridColumn39.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn39.FieldName = "rate"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 4
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Labour Cost"
        Me.GridColumn40.DisplayFormat.FormatString = "n2"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "total_cost"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 5
        '
        'tombol_add_apl
        '
        Me.tombol_add_apl.AutoWidthInLayoutControl = True
        Me.tombol_add_apl.ImageOptions.Image = CType(resources.GetObject("tombol_add_apl.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_add_apl.Location = New System.Drawing.Point(363, 298)
        Me.tombol_add_apl.Name = "tombol_add_apl"
        Me.tombol_add_apl.Size = New System.Drawing.Size(144, 36)
        Me.tombol_add_apl.StyleController = Me.LayoutControl1
        Me.tombol_add_apl.TabIndex = 1026
        Me.tombol_add_apl.Text = "Add From APL ( 276 )"
        '
        'tombol_add_material
        '
        Me.tombol_add_material.AutoWidthInLayoutControl = True
        Me.tombol_add_material.ImageOptions.Image = CType(resources.GetObject("tombol_add_material.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_add_material.Location = New System.Drawing.Point(511, 298)
        Me.tombol_add_material.Name = "tombol_add_material"
        Me.tombol_add_material.Size = New System.Drawing.Size(164, 36)
        Me.tombol_add_material.StyleController = Me.LayoutControl1
        Me.tombol_add_material.TabIndex = 1025
        Me.tombol_add_material.Text = "Add From Material ( 274 )"
        '
        'DMaterial
        '
        Me.DMaterial.Location = New System.Drawing.Point(363, 338)
        Me.DMaterial.MainView = Me.DMaterialView
        Me.DMaterial.Name = "DMaterial"
        Me.DMaterial.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TOMBOL_HAPUS_DMATERIAL})
        Me.DMaterial.Size = New System.Drawing.Size(957, 382)
        Me.DMaterial.TabIndex = 1024
        Me.DMaterial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DMaterialView})
        '
        'DMaterialView
        '
        Me.DMaterialView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34, Me.GridColumn33, Me.GridColumn32, Me.GridColumn31, Me.GridColumn30, Me.GridColumn36, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54})
        Me.DMaterialView.GridControl = Me.DMaterial
        Me.DMaterialView.Name = "DMaterialView"
        Me.DMaterialView.OptionsLayout.StoreFormatRules = True
        Me.DMaterialView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DMaterialView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.DMaterialView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.DMaterialView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.DMaterialView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.DMaterialView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[True]
        Me.DMaterialView.OptionsView.ColumnAutoWidth = False
        Me.DMaterialView.OptionsView.ShowAutoFilterRow = True
        Me.DMaterialView.OptionsView.ShowFooter = True
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Stock Code"
        Me.GridColumn34.FieldName = "kode_barang"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 1
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Stock Code Description"
        Me.GridColumn33.FieldName = "nama_barang"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 2
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Part Number"
        Me.GridColumn32.FieldName = "part_number"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 3
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Mnemonic"
        Me.GridColumn31.FieldName = "mnemonic"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 4
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Material Description"
        Me.GridColumn30.FieldName = "keterangan"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 5
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Delete"
        Me.GridColumn36.ColumnEdit = Me.TOMBOL_HAPUS_DMATERIAL
        Me.GridColumn36.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn36.ImageOptions.Image = CType(resources.GetObject("GridColumn36.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn36.MaxWidth = 50
        Me.GridColumn36.MinWidth = 50
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 0
        Me.GridColumn36.Width = 50
        '
        'TOMBOL_HAPUS_DMATERIAL
        '
        Me.TOMBOL_HAPUS_DMATERIAL.AutoHeight = False
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.TOMBOL_HAPUS_DMATERIAL.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.TOMBOL_HAPUS_DMATERIAL.Name = "TOMBOL_HAPUS_DMATERIAL"
        Me.TOMBOL_HAPUS_DMATERIAL.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Qty"
        Me.GridColumn52.FieldName = "qty"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 6
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Price"
        Me.GridColumn53.DisplayFormat.FormatString = "n2"
        Me.GridColumn53.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn53.FieldName = "price"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.AllowEdit = False
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 7
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Total"
        Me.GridColumn54.DisplayFormat.FormatString = "n2"
        Me.GridColumn54.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn54.FieldName = "total"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 8
        '
        'MATERIAL_COST
        '
        Me.MATERIAL_COST.EditValue = ""
        Me.MATERIAL_COST.Enabled = False
        Me.MATERIAL_COST.EnterMoveNextControl = True
        Me.MATERIAL_COST.Location = New System.Drawing.Point(363, 374)
        Me.MATERIAL_COST.Name = "MATERIAL_COST"
        Me.MATERIAL_COST.Properties.AdvancedModeOptions.Label = "Material Cost"
        Me.MATERIAL_COST.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.MATERIAL_COST.Properties.MaskSettings.Set("mask", "n2")
        Me.MATERIAL_COST.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.MATERIAL_COST.Properties.UseMaskAsDisplayFormat = True
        Me.MATERIAL_COST.Size = New System.Drawing.Size(214, 34)
        Me.MATERIAL_COST.StyleController = Me.LayoutControl1
        Me.MATERIAL_COST.TabIndex = 1023
        '
        'EQ_COST
        '
        Me.EQ_COST.EditValue = ""
        Me.EQ_COST.Enabled = False
        Me.EQ_COST.EnterMoveNextControl = True
        Me.EQ_COST.Location = New System.Drawing.Point(363, 412)
        Me.EQ_COST.Name = "EQ_COST"
        Me.EQ_COST.Properties.AdvancedModeOptions.Label = "Equipment Cost"
        Me.EQ_COST.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.EQ_COST.Properties.MaskSettings.Set("mask", "n2")
        Me.EQ_COST.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EQ_COST.Properties.UseMaskAsDisplayFormat = True
        Me.EQ_COST.Size = New System.Drawing.Size(214, 34)
        Me.EQ_COST.StyleController = Me.LayoutControl1
        Me.EQ_COST.TabIndex = 1022
        '
        'LAB_COST
        '
        Me.LAB_COST.EditValue = ""
        Me.LAB_COST.Enabled = False
        Me.LAB_COST.EnterMoveNextControl = True
        Me.LAB_COST.Location = New System.Drawing.Point(363, 336)
        Me.LAB_COST.Name = "LAB_COST"
        Me.LAB_COST.Properties.AdvancedModeOptions.Label = "Labour Cost"
        Me.LAB_COST.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.LAB_COST.Properties.MaskSettings.Set("mask", "n2")
        Me.LAB_COST.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LAB_COST.Properties.UseMaskAsDisplayFormat = True
        Me.LAB_COST.Size = New System.Drawing.Size(214, 34)
        Me.LAB_COST.StyleController = Me.LayoutControl1
        Me.LAB_COST.TabIndex = 1021
        '
        'LAB_HOURS
        '
        Me.LAB_HOURS.EditValue = ""
        Me.LAB_HOURS.Enabled = False
        Me.LAB_HOURS.EnterMoveNextControl = True
        Me.LAB_HOURS.Location = New System.Drawing.Point(363, 298)
        Me.LAB_HOURS.Name = "LAB_HOURS"
        Me.LAB_HOURS.Properties.AdvancedModeOptions.Label = "Labour Hours"
        Me.LAB_HOURS.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.LAB_HOURS.Properties.MaskSettings.Set("mask", "n2")
        Me.LAB_HOURS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LAB_HOURS.Properties.UseMaskAsDisplayFormat = True
        Me.LAB_HOURS.Size = New System.Drawing.Size(214, 34)
        Me.LAB_HOURS.StyleController = Me.LayoutControl1
        Me.LAB_HOURS.TabIndex = 1020
        '
        'ESTIMATED_DURATION_HOUR
        '
        Me.ESTIMATED_DURATION_HOUR.EditValue = ""
        Me.ESTIMATED_DURATION_HOUR.EnterMoveNextControl = True
        Me.ESTIMATED_DURATION_HOUR.Location = New System.Drawing.Point(363, 450)
        Me.ESTIMATED_DURATION_HOUR.Name = "ESTIMATED_DURATION_HOUR"
        Me.ESTIMATED_DURATION_HOUR.Properties.AdvancedModeOptions.Label = "Estimated Duration Hours"
        Me.ESTIMATED_DURATION_HOUR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.ESTIMATED_DURATION_HOUR.Properties.MaskSettings.Set("mask", "n2")

    End Sub

End Class
