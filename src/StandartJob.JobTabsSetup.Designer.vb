Partial Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StandartJob))
        '
        'MODIFIED_BY
        '
        Me.MODIFIED_BY.Name = "MODIFIED_BY"
        Me.MODIFIED_BY.Properties.AdvancedModeOptions.Label = "Modified By"
        Me.MODIFIED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MODIFIED_BY.Size = New System.Drawing.Size(240, 34)
        Me.MODIFIED_BY.StyleController = Me.LC
        Me.MODIFIED_BY.TabIndex = 883
        '
        'CREATION_BY
        '
        Me.CREATION_BY.EditValue = ""
        Me.CREATION_BY.Enabled = False
        Me.CREATION_BY.EnterMoveNextControl = True
        Me.CREATION_BY.Location = New System.Drawing.Point(396, 464)
        Me.CREATION_BY.Name = "CREATION_BY"
        Me.CREATION_BY.Properties.AdvancedModeOptions.Label = "Creation By"
        Me.CREATION_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CREATION_BY.Size = New System.Drawing.Size(230, 34)
        Me.CREATION_BY.StyleController = Me.LC
        Me.CREATION_BY.TabIndex = 882
        '
        'ORIGINATOR_ID
        '
        Me.ORIGINATOR_ID.EditValue = ""
        Me.ORIGINATOR_ID.EnterMoveNextControl = True
        Me.ORIGINATOR_ID.Location = New System.Drawing.Point(396, 426)
        Me.ORIGINATOR_ID.Name = "ORIGINATOR_ID"
        Me.ORIGINATOR_ID.Properties.AdvancedModeOptions.Label = "Originator ID ( 236 )"
        Me.ORIGINATOR_ID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ORIGINATOR_ID.Properties.Appearance.Options.UseFont = True
        Me.ORIGINATOR_ID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ORIGINATOR_ID.Properties.NullText = ""
        Me.ORIGINATOR_ID.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ORIGINATOR_ID.Properties.PopupView = Me.GridView1
        Me.ORIGINATOR_ID.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ORIGINATOR_ID.Size = New System.Drawing.Size(474, 34)
        Me.ORIGINATOR_ID.StyleController = Me.LC
        Me.ORIGINATOR_ID.TabIndex = 877
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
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
        'ASSIGNED_TO
        '
        Me.ASSIGNED_TO.EditValue = ""
        Me.ASSIGNED_TO.EnterMoveNextControl = True
        Me.ASSIGNED_TO.Location = New System.Drawing.Point(396, 388)
        Me.ASSIGNED_TO.Name = "ASSIGNED_TO"
        Me.ASSIGNED_TO.Properties.AdvancedModeOptions.Label = "Assigned To ( 236 )"
        Me.ASSIGNED_TO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIGNED_TO.Properties.Appearance.Options.UseFont = True
        Me.ASSIGNED_TO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ASSIGNED_TO.Properties.NullText = ""
        Me.ASSIGNED_TO.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ASSIGNED_TO.Properties.PopupView = Me.GridView6
        Me.ASSIGNED_TO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ASSIGNED_TO.Size = New System.Drawing.Size(474, 34)
        Me.ASSIGNED_TO.StyleController = Me.LC
        Me.ASSIGNED_TO.TabIndex = 876
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Description"
        Me.GridColumn6.FieldName = "keterangan"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'WORK_GROUP
        '
        Me.WORK_GROUP.EditValue = ""
        Me.WORK_GROUP.EnterMoveNextControl = True
        Me.WORK_GROUP.Location = New System.Drawing.Point(396, 312)
        Me.WORK_GROUP.Name = "WORK_GROUP"
        Me.WORK_GROUP.Properties.AdvancedModeOptions.Label = "Work Group ( 253 )"
        Me.WORK_GROUP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_GROUP.Properties.Appearance.Options.UseFont = True
        Me.WORK_GROUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_GROUP.Properties.NullText = ""
        Me.WORK_GROUP.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_GROUP.Properties.PopupView = Me.GridView3
        Me.WORK_GROUP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP.Size = New System.Drawing.Size(474, 34)
        Me.WORK_GROUP.StyleController = Me.LC
        Me.WORK_GROUP.TabIndex = 874
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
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
        'MAINTENANCE_TYPE
        '
        Me.MAINTENANCE_TYPE.EditValue = ""
        Me.MAINTENANCE_TYPE.EnterMoveNextControl = True
        Me.MAINTENANCE_TYPE.Location = New System.Drawing.Point(396, 274)
        Me.MAINTENANCE_TYPE.Name = "MAINTENANCE_TYPE"
        Me.MAINTENANCE_TYPE.Properties.AdvancedModeOptions.Label = "Maintenance Type ( 263 )"
        Me.MAINTENANCE_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINTENANCE_TYPE.Properties.Appearance.Options.UseFont = True
        Me.MAINTENANCE_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MAINTENANCE_TYPE.Properties.NullText = ""
        Me.MAINTENANCE_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.MAINTENANCE_TYPE.Properties.PopupView = Me.GridView4
        Me.MAINTENANCE_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAINTENANCE_TYPE.Size = New System.Drawing.Size(474, 34)
        Me.MAINTENANCE_TYPE.StyleController = Me.LC
        Me.MAINTENANCE_TYPE.TabIndex = 875
        '
        'GridView4
        '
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
        Me.WORK_ORDER_TYPE.Location = New System.Drawing.Point(396, 236)
        Me.WORK_ORDER_TYPE.Name = "WORK_ORDER_TYPE"
        Me.WORK_ORDER_TYPE.Properties.AdvancedModeOptions.Label = "Work Order Type ( 264 )"
        Me.WORK_ORDER_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_ORDER_TYPE.Properties.Appearance.Options.UseFont = True
        Me.WORK_ORDER_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_ORDER_TYPE.Properties.NullText = ""
        Me.WORK_ORDER_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_ORDER_TYPE.Properties.PopupView = Me.GridView2
        Me.WORK_ORDER_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ORDER_TYPE.Size = New System.Drawing.Size(474, 34)
        Me.WORK_ORDER_TYPE.StyleController = Me.LC
        Me.WORK_ORDER_TYPE.TabIndex = 873
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Description"
        Me.GridColumn1.FieldName = "keterangan"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'STATUS
        '
        Me.STATUS.EditValue = ""
        Me.STATUS.Enabled = False
        Me.STATUS.EnterMoveNextControl = True
        Me.STATUS.Location = New System.Drawing.Point(535, 111)
        Me.STATUS.Name = "STATUS"
        Me.STATUS.Properties.AdvancedModeOptions.Label = "Status"
        Me.STATUS.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.STATUS.Properties.MaxLength = 10
        Me.STATUS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATUS.Size = New System.Drawing.Size(146, 34)
        Me.STATUS.StyleController = Me.LC
        Me.STATUS.TabIndex = 674
        '
        'KETERANGAN
        '
        Me.KETERANGAN.EditValue = ""
        Me.KETERANGAN.EnterMoveNextControl = True
        Me.KETERANGAN.Location = New System.Drawing.Point(372, 151)
        Me.KETERANGAN.Name = "KETERANGAN"
        Me.KETERANGAN.Properties.AdvancedModeOptions.Label = "Description"
        Me.KETERANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN.Size = New System.Drawing.Size(879, 34)
        Me.KETERANGAN.StyleController = Me.LC
        Me.KETERANGAN.TabIndex = 673
        '
        'tombol_new_rev
        '
        Me.tombol_new_rev.AutoWidthInLayoutControl = True
        Me.tombol_new_rev.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev.Location = New System.Drawing.Point(186, 24)
        Me.tombol_new_rev.Name = "tombol_new_rev"
        Me.tombol_new_rev.Size = New System.Drawing.Size(63, 36)
        Me.tombol_new_rev.StyleController = Me.LC
        Me.tombol_new_rev.TabIndex = 561
        Me.tombol_new_rev.Text = "New"
        '
        'tombol_submit
        '
        Me.tombol_submit.AutoWidthInLayoutControl = True
        Me.tombol_submit.ImageOptions.Image = CType(resources.GetObject("tombol_submit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_submit.Location = New System.Drawing.Point(24, 24)
        Me.tombol_submit.Name = "tombol_submit"
        Me.tombol_submit.Size = New System.Drawing.Size(74, 36)
        Me.tombol_submit.StyleController = Me.LC
        Me.tombol_submit.TabIndex = 559
        Me.tombol_submit.Text = "Submit"
        '
        'STANDART_JOB_CODE
        '
        Me.STANDART_JOB_CODE.EditValue = ""
        Me.STANDART_JOB_CODE.EnterMoveNextControl = True
        Me.STANDART_JOB_CODE.Location = New System.Drawing.Point(372, 111)
        Me.STANDART_JOB_CODE.Name = "STANDART_JOB_CODE"
        Me.STANDART_JOB_CODE.Properties.AdvancedModeOptions.Label = "Standart Job Code"
        Me.STANDART_JOB_CODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.STANDART_JOB_CODE.Properties.MaxLength = 6
        Me.STANDART_JOB_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB_CODE.Size = New System.Drawing.Size(159, 34)
        Me.STANDART_JOB_CODE.StyleController = Me.LC
        Me.STANDART_JOB_CODE.TabIndex = 566
        '
        'EXTENDED_DESC
        '
        Me.EXTENDED_DESC.Location = New System.Drawing.Point(384, 224)
        Me.EXTENDED_DESC.Name = "EXTENDED_DESC"
        Me.EXTENDED_DESC.Size = New System.Drawing.Size(1086, 530)
        Me.EXTENDED_DESC.StyleController = Me.LC
        Me.EXTENDED_DESC.TabIndex = 918
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.XTC, Me.LayoutControlItem2, Me.LayoutControlGroup14})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1506, 790)
        Me.Root.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(348, 64)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup1
        Me.XTC.Size = New System.Drawing.Size(1138, 706)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup13})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.XTC1, Me.LayoutControlItem24, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1114, 659)
        Me.LayoutControlGroup1.Text = "Standart Job"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.STANDART_JOB_CODE
        Me.LayoutControlItem16.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem16.CustomizationFormText = "Kode"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(163, 38)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(163, 38)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(163, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Kode"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.KETERANGAN
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(883, 38)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.STATUS
        Me.LayoutControlItem1.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(150, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(150, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(150, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(496, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(618, 40)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(883, 40)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(231, 38)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'XTC1
        '
        Me.XTC1.Location = New System.Drawing.Point(0, 78)
        Me.XTC1.Name = "XTC1"
        Me.XTC1.SelectedTabPage = Me.LayoutControlGroup2
        Me.XTC1.Size = New System.Drawing.Size(1114, 581)
        Me.XTC1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.LayoutControlGroup12})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.EmptySpaceItem10, Me.LayoutControlGroup24})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup7.Text = "Equipment"
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.DEquipment
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1090, 470)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(688, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(402, 64)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup24
        '
        Me.LayoutControlGroup24.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup24.Name = "LayoutControlGroup24"
        Me.LayoutControlGroup24.Size = New System.Drawing.Size(688, 64)
        Me.LayoutControlGroup24.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.EGI
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(278, 40)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.EQUIP
        Me.LayoutControlItem28.Location = New System.Drawing.Point(278, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(284, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.tombol_add_grid_equip
        Me.LayoutControlItem29.Location = New System.Drawing.Point(562, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.EmptySpaceItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup2.Text = "General"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem7, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem78})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(502, 534)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.WORK_ORDER_TYPE
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.WORK_GROUP
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ASSIGNED_TO
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.MAINTENANCE_TYPE
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 342)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(478, 168)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CREATION_BY
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(234, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(234, 38)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(234, 38)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.MODIFIED_BY
        Me.LayoutControlItem17.Location = New System.Drawing.Point(234, 228)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(244, 38)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ORIGINATOR_ID
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.CREATION_DATE
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(234, 38)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.CREATION_TIME
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(234, 38)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.MODIFIED_DATE
        Me.LayoutControlItem43.Location = New System.Drawing.Point(234, 266)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(244, 38)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.MODIFIED_TIME
        Me.LayoutControlItem44.Location = New System.Drawing.Point(234, 304)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(244, 38)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.STANDART_JOB_DISTRICT
        Me.LayoutControlItem78.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(478, 38)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(502, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(588, 534)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.EmptySpaceItem6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup4.Text = "Planning"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem7})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(639, 534)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ORIGINATOR_PRIORITY
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(615, 38)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.COMPONENT_CODE
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(615, 38)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.MODIFIER_CODE
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(615, 38)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(615, 396)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(639, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(451, 534)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup23})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup6.Text = "Costs"
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlGroup25})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup23.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(359, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(707, 510)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup25
        '
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem75, Me.LayoutControlItem76, Me.LayoutControlItem74, Me.LayoutControlItem77, Me.EmptySpaceItem8})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Size = New System.Drawing.Size(359, 510)
        Me.LayoutControlGroup25.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.MATERIAL_COST1
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(335, 38)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.LAB_COST1
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(335, 38)
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem75.TextVisible = False
        '
        'LayoutControlItem76
        '
        Me.LayoutControlItem76.Control = Me.LAB_HOURS1
        Me.LayoutControlItem76.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(335, 38)
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem76.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.EQ_COST1
        Me.LayoutControlItem74.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(335, 38)
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem77
        '
        Me.LayoutControlItem77.Control = Me.ESTIMATED_DURATION_HOUR1
        Me.LayoutControlItem77.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(335, 38)
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem77.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(335, 296)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup8.Text = "Job Codes ( 266 )"
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.PC1
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup9.Text = "Extended Description"
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.EXTENDED_DESC
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33, Me.SimpleLabelItem1})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup10.Text = "Reference Code ( 243 )"
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.PC2
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(1090, 517)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(1090, 17)
        Me.SimpleLabelItem1.Text = "Refference Table : Work Order / Standart Job"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(221, 13)
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem37, Me.LayoutControlItem36, Me.EmptySpaceItem11, Me.LayoutControlItem35, Me.LayoutControlItem34})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup11.Text = "Attach Document"
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.tombol_upload_dokumen
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.GC
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(1090, 494)
    End Sub

End Class
