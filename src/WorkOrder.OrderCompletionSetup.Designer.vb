Partial Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrder))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        ESTIMATED_DURATION_HOUR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ESTIMATED_DURATION_HOUR.Properties.UseMaskAsDisplayFormat = True
        ESTIMATED_DURATION_HOUR.Size = New System.Drawing.Size(214, 34)
        ESTIMATED_DURATION_HOUR.StyleController = Me.LayoutControl1
        ESTIMATED_DURATION_HOUR.TabIndex = 1019
        MATERIAL_COST1.EditValue = ""
        MATERIAL_COST1.Enabled = False
        MATERIAL_COST1.EnterMoveNextControl = True
        MATERIAL_COST1.Location = New System.Drawing.Point(363, 414)
        MATERIAL_COST1.Name = "MATERIAL_COST1"
        MATERIAL_COST1.Properties.AdvancedModeOptions.Label = "Material Cost"
        MATERIAL_COST1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        MATERIAL_COST1.Properties.MaskSettings.Set("mask", "n2")
        MATERIAL_COST1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        MATERIAL_COST1.Properties.UseMaskAsDisplayFormat = True
        MATERIAL_COST1.Size = New System.Drawing.Size(176, 34)
        MATERIAL_COST1.StyleController = Me.LayoutControl1
        MATERIAL_COST1.TabIndex = 1018
        EQ_COST1.EditValue = ""
        EQ_COST1.Enabled = False
        EQ_COST1.EnterMoveNextControl = True
        EQ_COST1.Location = New System.Drawing.Point(363, 452)
        EQ_COST1.Name = "EQ_COST1"
        EQ_COST1.Properties.AdvancedModeOptions.Label = "Equipment Cost"
        EQ_COST1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        EQ_COST1.Properties.MaskSettings.Set("mask", "n2")
        EQ_COST1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        EQ_COST1.Properties.UseMaskAsDisplayFormat = True
        EQ_COST1.Size = New System.Drawing.Size(176, 34)
        EQ_COST1.StyleController = Me.LayoutControl1
        EQ_COST1.TabIndex = 1017
        LAB_COST1.EditValue = ""
        LAB_COST1.Enabled = False
        LAB_COST1.EnterMoveNextControl = True
        LAB_COST1.Location = New System.Drawing.Point(363, 376)
        LAB_COST1.Name = "LAB_COST1"
        LAB_COST1.Properties.AdvancedModeOptions.Label = "Labour Cost"
        LAB_COST1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        LAB_COST1.Properties.MaskSettings.Set("mask", "n2")
        LAB_COST1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        LAB_COST1.Properties.UseMaskAsDisplayFormat = True
        LAB_COST1.Size = New System.Drawing.Size(176, 34)
        LAB_COST1.StyleController = Me.LayoutControl1
        LAB_COST1.TabIndex = 1016
        LAB_HOURS1.EditValue = ""
        LAB_HOURS1.Enabled = False
        LAB_HOURS1.EnterMoveNextControl = True
        LAB_HOURS1.Location = New System.Drawing.Point(363, 338)
        LAB_HOURS1.Name = "LAB_HOURS1"
        LAB_HOURS1.Properties.AdvancedModeOptions.Label = "Labour Hours"
        LAB_HOURS1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        LAB_HOURS1.Properties.MaskSettings.Set("mask", "n2")
        LAB_HOURS1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        LAB_HOURS1.Properties.UseMaskAsDisplayFormat = True
        LAB_HOURS1.Size = New System.Drawing.Size(176, 34)
        LAB_HOURS1.StyleController = Me.LayoutControl1
        LAB_HOURS1.TabIndex = 1015
        ESTIMATED_DURATION_HOUR1.EditValue = ""
        ESTIMATED_DURATION_HOUR1.Enabled = False
        ESTIMATED_DURATION_HOUR1.EnterMoveNextControl = True
        ESTIMATED_DURATION_HOUR1.Location = New System.Drawing.Point(363, 490)
        ESTIMATED_DURATION_HOUR1.Name = "ESTIMATED_DURATION_HOUR1"
        ESTIMATED_DURATION_HOUR1.Properties.AdvancedModeOptions.Label = "Estimated Duration Hours"
        ESTIMATED_DURATION_HOUR1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        ESTIMATED_DURATION_HOUR1.Properties.MaskSettings.Set("mask", "n2")
        ESTIMATED_DURATION_HOUR1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ESTIMATED_DURATION_HOUR1.Properties.UseMaskAsDisplayFormat = True
        ESTIMATED_DURATION_HOUR1.Size = New System.Drawing.Size(176, 34)
        ESTIMATED_DURATION_HOUR1.StyleController = Me.LayoutControl1
        ESTIMATED_DURATION_HOUR1.TabIndex = 1014
        JOB_INSTRUCTION.Location = New System.Drawing.Point(363, 298)
        JOB_INSTRUCTION.Name = "JOB_INSTRUCTION"
        JOB_INSTRUCTION.Size = New System.Drawing.Size(957, 422)
        JOB_INSTRUCTION.StyleController = Me.LayoutControl1
        JOB_INSTRUCTION.TabIndex = 1013
        CREATION_DATE_TASK.Enabled = False
        CREATION_DATE_TASK.Location = New System.Drawing.Point(363, 412)
        CREATION_DATE_TASK.Name = "CREATION_DATE_TASK"
        CREATION_DATE_TASK.Properties.AdvancedModeOptions.Label = "Creation Date"
        CREATION_DATE_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        CREATION_DATE_TASK.Size = New System.Drawing.Size(413, 34)
        CREATION_DATE_TASK.StyleController = Me.LayoutControl1
        CREATION_DATE_TASK.TabIndex = 1012
        JOB_DESC_CODE.EditValue = ""
        JOB_DESC_CODE.EnterMoveNextControl = True
        JOB_DESC_CODE.Location = New System.Drawing.Point(363, 374)
        JOB_DESC_CODE.Name = "JOB_DESC_CODE"
        JOB_DESC_CODE.Properties.AdvancedModeOptions.Label = "Job Desc Code ( 283 )"
        JOB_DESC_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        JOB_DESC_CODE.Properties.Appearance.Options.UseFont = True
        JOB_DESC_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        JOB_DESC_CODE.Properties.NullText = ""
        JOB_DESC_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        JOB_DESC_CODE.Properties.PopupView = Me.GridView13
        JOB_DESC_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        JOB_DESC_CODE.Size = New System.Drawing.Size(413, 34)
        JOB_DESC_CODE.StyleController = Me.LayoutControl1
        JOB_DESC_CODE.TabIndex = 1011
        GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25})
        GridView13.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView13.Name = "GridView13"
        GridView13.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView13.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        GridView13.OptionsView.ShowAutoFilterRow = True
        GridView13.OptionsView.ShowGroupPanel = False
        '
        'GridColumn25
        '
        GridColumn25.Caption = "Description"
        GridColumn25.FieldName = "keterangan"
        GridColumn25.Name = "GridColumn25"
        GridColumn25.OptionsColumn.AllowEdit = False
        GridColumn25.Visible = True
        GridColumn25.VisibleIndex = 0
        '
        'ASIGN_TO_INDIVIDUAL
        '
        ASIGN_TO_INDIVIDUAL.EditValue = ""
        ASIGN_TO_INDIVIDUAL.EnterMoveNextControl = True
        ASIGN_TO_INDIVIDUAL.Location = New System.Drawing.Point(363, 336)
        ASIGN_TO_INDIVIDUAL.Name = "ASIGN_TO_INDIVIDUAL"
        ASIGN_TO_INDIVIDUAL.Properties.AdvancedModeOptions.Label = "Assigned To Individual ( 236 )"
        ASIGN_TO_INDIVIDUAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ASIGN_TO_INDIVIDUAL.Properties.Appearance.Options.UseFont = True
        ASIGN_TO_INDIVIDUAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ASIGN_TO_INDIVIDUAL.Properties.NullText = ""
        ASIGN_TO_INDIVIDUAL.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        ASIGN_TO_INDIVIDUAL.Properties.PopupView = Me.GridView12
        ASIGN_TO_INDIVIDUAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ASIGN_TO_INDIVIDUAL.Size = New System.Drawing.Size(413, 34)
        ASIGN_TO_INDIVIDUAL.StyleController = Me.LayoutControl1
        ASIGN_TO_INDIVIDUAL.TabIndex = 1010
        GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn24})
        GridView12.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView12.Name = "GridView12"
        GridView12.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView12.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        GridView12.OptionsView.ShowAutoFilterRow = True
        GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn24
        '
        GridColumn24.Caption = "Description"
        GridColumn24.FieldName = "keterangan"
        GridColumn24.Name = "GridColumn24"
        GridColumn24.OptionsColumn.AllowEdit = False
        GridColumn24.Visible = True
        GridColumn24.VisibleIndex = 0
        '
        'WORK_GROUP_TASK
        '
        WORK_GROUP_TASK.EditValue = ""
        WORK_GROUP_TASK.EnterMoveNextControl = True
        WORK_GROUP_TASK.Location = New System.Drawing.Point(363, 298)
        WORK_GROUP_TASK.Name = "WORK_GROUP_TASK"
        WORK_GROUP_TASK.Properties.AdvancedModeOptions.Label = "Work Group ( 253 )"
        WORK_GROUP_TASK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        WORK_GROUP_TASK.Properties.Appearance.Options.UseFont = True
        WORK_GROUP_TASK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        WORK_GROUP_TASK.Properties.NullText = ""
        WORK_GROUP_TASK.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        WORK_GROUP_TASK.Properties.PopupView = Me.GridView11
        WORK_GROUP_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        WORK_GROUP_TASK.Size = New System.Drawing.Size(413, 34)
        WORK_GROUP_TASK.StyleController = Me.LayoutControl1
        WORK_GROUP_TASK.TabIndex = 1009
        GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23})
        GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView11.Name = "GridView11"
        GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView11.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        GridView11.OptionsView.ShowAutoFilterRow = True
        GridView11.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        GridColumn23.Caption = "Description"
        GridColumn23.FieldName = "keterangan"
        GridColumn23.Name = "GridColumn23"
        GridColumn23.OptionsColumn.AllowEdit = False
        GridColumn23.Visible = True
        GridColumn23.VisibleIndex = 0
        '
        'STATUS_TASK
        '
        STATUS_TASK.EditValue = ""
        STATUS_TASK.Enabled = False
        STATUS_TASK.EnterMoveNextControl = True
        STATUS_TASK.Location = New System.Drawing.Point(1215, 225)
        STATUS_TASK.Name = "STATUS_TASK"
        STATUS_TASK.Properties.AdvancedModeOptions.Label = "Status"
        STATUS_TASK.Properties.CharacterCasing = CharacterCasing.Upper
        STATUS_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        STATUS_TASK.Size = New System.Drawing.Size(117, 34)
        STATUS_TASK.StyleController = Me.LayoutControl1
        STATUS_TASK.TabIndex = 1008
        '
        'WO_TASK_DESC
        '
        WO_TASK_DESC.EditValue = ""
        WO_TASK_DESC.EnterMoveNextControl = True
        WO_TASK_DESC.Location = New System.Drawing.Point(530, 225)
        WO_TASK_DESC.Name = "WO_TASK_DESC"
        WO_TASK_DESC.Properties.AdvancedModeOptions.Label = "Work Order Task Description"
        WO_TASK_DESC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        WO_TASK_DESC.Size = New System.Drawing.Size(681, 34)
        WO_TASK_DESC.StyleController = Me.LayoutControl1
        WO_TASK_DESC.TabIndex = 1005
        '
        'WO_TASK_NO
        '
        WO_TASK_NO.EditValue = ""
        WO_TASK_NO.Enabled = False
        WO_TASK_NO.EnterMoveNextControl = True
        WO_TASK_NO.Location = New System.Drawing.Point(351, 225)
        WO_TASK_NO.Name = "WO_TASK_NO"
        WO_TASK_NO.Properties.AdvancedModeOptions.Label = "Work Order Task No."
        WO_TASK_NO.Properties.CharacterCasing = CharacterCasing.Upper
        WO_TASK_NO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        WO_TASK_NO.Size = New System.Drawing.Size(175, 34)
        WO_TASK_NO.StyleController = Me.LayoutControl1
        WO_TASK_NO.TabIndex = 1004
        '
        'WORK_ORDER_DESC_TASK
        '
        WORK_ORDER_DESC_TASK.EditValue = ""
        WORK_ORDER_DESC_TASK.Enabled = False
        WORK_ORDER_DESC_TASK.EnterMoveNextControl = True
        WORK_ORDER_DESC_TASK.Location = New System.Drawing.Point(530, 187)
        WORK_ORDER_DESC_TASK.Name = "WORK_ORDER_DESC_TASK"
        WORK_ORDER_DESC_TASK.Properties.AdvancedModeOptions.Label = "Work Order Description"
        WORK_ORDER_DESC_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        WORK_ORDER_DESC_TASK.Size = New System.Drawing.Size(802, 34)
        WORK_ORDER_DESC_TASK.StyleController = Me.LayoutControl1
        WORK_ORDER_DESC_TASK.TabIndex = 1003
        '
        'WORK_ORDER_TASK
        '
        WORK_ORDER_TASK.EditValue = ""
        WORK_ORDER_TASK.Enabled = False
        WORK_ORDER_TASK.EnterMoveNextControl = True
        WORK_ORDER_TASK.Location = New System.Drawing.Point(351, 187)
        WORK_ORDER_TASK.Name = "WORK_ORDER_TASK"
        WORK_ORDER_TASK.Properties.AdvancedModeOptions.Label = "Work Order No."
        WORK_ORDER_TASK.Properties.CharacterCasing = CharacterCasing.Upper
        WORK_ORDER_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        WORK_ORDER_TASK.Size = New System.Drawing.Size(175, 34)
        WORK_ORDER_TASK.StyleController = Me.LayoutControl1
        WORK_ORDER_TASK.TabIndex = 1001
        '
        'DGambarBefore
        '
        DGambarBefore.Location = New System.Drawing.Point(363, 378)
        DGambarBefore.MainView = Me.TileView1
        DGambarBefore.Name = "DGambarBefore"
        DGambarBefore.Size = New System.Drawing.Size(957, 342)
        DGambarBefore.TabIndex = 999
        DGambarBefore.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        ContextButton1.Id = New System.Guid("5f064f2f-6c68-4cb7-aaaf-9b7a06a84d8f")
        ContextButton1.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "tombol_hapus_before"
        TileView1.ContextButtons.Add(ContextButton1)
        TileView1.GridControl = DGambarBefore
        TileView1.Name = "TileView1"
        '
        'tombol_upload_before
        '
        tombol_upload_before.AutoWidthInLayoutControl = True
        tombol_upload_before.ImageOptions.Image = CType(resources.GetObject("tombol_upload_before.ImageOptions.Image"), System.Drawing.Image)
        tombol_upload_before.Location = New System.Drawing.Point(677, 338)
        tombol_upload_before.Name = "tombol_upload_before"
        tombol_upload_before.Size = New System.Drawing.Size(75, 36)
        tombol_upload_before.StyleController = Me.LayoutControl1
        tombol_upload_before.TabIndex = 998
        tombol_upload_before.Text = "Upload"
        '
        'KETERANGAN_IMAGE
        '
        KETERANGAN_IMAGE.Location = New System.Drawing.Point(363, 338)
        KETERANGAN_IMAGE.Name = "KETERANGAN_IMAGE"
        KETERANGAN_IMAGE.Properties.AdvancedModeOptions.Label = "Description"
        KETERANGAN_IMAGE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        KETERANGAN_IMAGE.Size = New System.Drawing.Size(310, 34)
        KETERANGAN_IMAGE.StyleController = Me.LayoutControl1
        KETERANGAN_IMAGE.TabIndex = 1000
        '
        'tombol_view_gc
        '
        tombol_view_gc.AutoWidthInLayoutControl = True
        tombol_view_gc.ImageOptions.Image = CType(resources.GetObject("tombol_view_gc.ImageOptions.Image"), System.Drawing.Image)
        tombol_view_gc.Location = New System.Drawing.Point(621, 338)
        tombol_view_gc.Name = "tombol_view_gc"
        tombol_view_gc.Size = New System.Drawing.Size(115, 36)
        tombol_view_gc.StyleController = Me.LayoutControl1
        tombol_view_gc.TabIndex = 997
        tombol_view_gc.Text = "View Document"
        '
        'tombol_hapus_gc
        '
        tombol_hapus_gc.AutoWidthInLayoutControl = True
        tombol_hapus_gc.ImageOptions.Image = CType(resources.GetObject("tombol_hapus_gc.ImageOptions.Image"), System.Drawing.Image)
        tombol_hapus_gc.Location = New System.Drawing.Point(493, 338)
        tombol_hapus_gc.Name = "tombol_hapus_gc"
        tombol_hapus_gc.Size = New System.Drawing.Size(124, 36)
        tombol_hapus_gc.StyleController = Me.LayoutControl1
        tombol_hapus_gc.TabIndex = 996
        tombol_hapus_gc.Text = "Delete Document"
        '
        'GC
        '
        GC.Controls.Add(Me.GalleryControlClient1)
        GC.Location = New System.Drawing.Point(363, 378)
        GC.Name = "GC"
        GC.Size = New System.Drawing.Size(957, 342)
        GC.StyleController = Me.LayoutControl1
        GC.TabIndex = 995
        GC.Text = "GalleryControl1"
        '
        'GalleryControlClient1
        '
        Me.GalleryControlClient1.GalleryControl = GC
        Me.GalleryControlClient1.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient1.Size = New System.Drawing.Size(936, 338)
        '
        'tombol_upload_dokumen
        '
        tombol_upload_dokumen.AutoWidthInLayoutControl = True
        tombol_upload_dokumen.ImageOptions.Image = CType(resources.GetObject("tombol_upload_dokumen.ImageOptions.Image"), System.Drawing.Image)
        tombol_upload_dokumen.Location = New System.Drawing.Point(363, 338)
        tombol_upload_dokumen.Name = "tombol_upload_dokumen"
        tombol_upload_dokumen.Size = New System.Drawing.Size(126, 36)
        tombol_upload_dokumen.StyleController = Me.LayoutControl1
        tombol_upload_dokumen.TabIndex = 994
        tombol_upload_dokumen.Text = "Upload Document"
        '
        'RAISED_BY
        '
        RAISED_BY.Enabled = False
        RAISED_BY.Location = New System.Drawing.Point(363, 338)
        RAISED_BY.Name = "RAISED_BY"
        RAISED_BY.Properties.AdvancedModeOptions.Label = "Raised By"
        RAISED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        RAISED_BY.Size = New System.Drawing.Size(207, 34)
        RAISED_BY.StyleController = Me.LayoutControl1
        RAISED_BY.TabIndex = 985
        '
        'CREATION_DATE
        '
        CREATION_DATE.Enabled = False
        CREATION_DATE.Location = New System.Drawing.Point(574, 376)
        CREATION_DATE.Name = "CREATION_DATE"
        CREATION_DATE.Properties.AdvancedModeOptions.Label = "Creation Date"
        CREATION_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        CREATION_DATE.Size = New System.Drawing.Size(240, 34)
        CREATION_DATE.StyleController = Me.LayoutControl1
        CREATION_DATE.TabIndex = 992
        '
        'CLOSED_DATE
        '
        CLOSED_DATE.Enabled = False
        CLOSED_DATE.Location = New System.Drawing.Point(574, 414)
        CLOSED_DATE.Name = "CLOSED_DATE"
        CLOSED_DATE.Properties.AdvancedModeOptions.Label = "Closed Date"
        CLOSED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        CLOSED_DATE.Size = New System.Drawing.Size(240, 34)
        CLOSED_DATE.StyleController = Me.LayoutControl1
        CLOSED_DATE.TabIndex = 991
        '
        'LAST_MODIFIED_DATE
        '
        LAST_MODIFIED_DATE.Enabled = False
        LAST_MODIFIED_DATE.Location = New System.Drawing.Point(574, 452)
        LAST_MODIFIED_DATE.Name = "LAST_MODIFIED_DATE"
        LAST_MODIFIED_DATE.Properties.AdvancedModeOptions.Label = "Last Modified Date"
        LAST_MODIFIED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        LAST_MODIFIED_DATE.Size = New System.Drawing.Size(240, 34)
        LAST_MODIFIED_DATE.StyleController = Me.LayoutControl1
        LAST_MODIFIED_DATE.TabIndex = 990
        '
        'RAISED_DATE_H
        '
        RAISED_DATE_H.Enabled = False
        RAISED_DATE_H.Location = New System.Drawing.Point(574, 338)
        RAISED_DATE_H.Name = "RAISED_DATE_H"
        RAISED_DATE_H.Properties.AdvancedModeOptions.Label = "Raised Date"
        RAISED_DATE_H.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        RAISED_DATE_H.Size = New System.Drawing.Size(240, 34)
        RAISED_DATE_H.StyleController = Me.LayoutControl1
        RAISED_DATE_H.TabIndex = 989
        '
        'CREATION_BY
        '
        CREATION_BY.Enabled = False
        CREATION_BY.Location = New System.Drawing.Point(363, 376)
        CREATION_BY.Name = "CREATION_BY"
        CREATION_BY.Properties.AdvancedModeOptions.Label = "Creation By"
        CREATION_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        CREATION_BY.Size = New System.Drawing.Size(207, 34)
        CREATION_BY.StyleController = Me.LayoutControl1
        CREATION_BY.TabIndex = 988
        '
        'CLOSED_BY
        '
        CLOSED_BY.Enabled = False
        CLOSED_BY.Location = New System.Drawing.Point(363, 414)
        CLOSED_BY.Name = "CLOSED_BY"
        CLOSED_BY.Properties.AdvancedModeOptions.Label = "Closed By"
        CLOSED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        CLOSED_BY.Size = New System.Drawing.Size(207, 34)
        CLOSED_BY.StyleController = Me.LayoutControl1
        CLOSED_BY.TabIndex = 987
        '
        'LAST_MODIFIED_BY
        '
        LAST_MODIFIED_BY.Enabled = False
        LAST_MODIFIED_BY.Location = New System.Drawing.Point(363, 452)
        LAST_MODIFIED_BY.Name = "LAST_MODIFIED_BY"
        LAST_MODIFIED_BY.Properties.AdvancedModeOptions.Label = "Last Modified By"
        LAST_MODIFIED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        LAST_MODIFIED_BY.Size = New System.Drawing.Size(207, 34)
        LAST_MODIFIED_BY.StyleController = Me.LayoutControl1
        LAST_MODIFIED_BY.TabIndex = 986
        '
        'COMPLETIONS_COMMENTS
        '
        COMPLETIONS_COMMENTS.Location = New System.Drawing.Point(363, 338)
        COMPLETIONS_COMMENTS.Name = "COMPLETIONS_COMMENTS"
        COMPLETIONS_COMMENTS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        COMPLETIONS_COMMENTS.Size = New System.Drawing.Size(957, 382)
        COMPLETIONS_COMMENTS.StyleController = Me.LayoutControl1
        COMPLETIONS_COMMENTS.TabIndex = 984
        '
        'tombol_save_durations
        '
        tombol_save_durations.AutoWidthInLayoutControl = True
        tombol_save_durations.ImageOptions.Image = CType(resources.GetObject("tombol_save_durations.ImageOptions.Image"), System.Drawing.Image)
        tombol_save_durations.Location = New System.Drawing.Point(1185, 411)
        tombol_save_durations.Name = "tombol_save_durations"
        tombol_save_durations.Size = New System.Drawing.Size(123, 36)
        tombol_save_durations.StyleController = Me.LayoutControl1
        tombol_save_durations.TabIndex = 983
        tombol_save_durations.Text = "Submit Durations"
        '
        'DD
        '
        DD.Location = New System.Drawing.Point(363, 463)
        DD.MainView = Me.DDView
        DD.Name = "DD"
        DD.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_dd})
        DD.Size = New System.Drawing.Size(957, 257)
        DD.TabIndex = 982
        DD.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DDView})
        '
        'DDView
        '
        DDView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn16, Me.GridColumn9, Me.GridColumn60})
        DDView.GridControl = DD
        DDView.Name = "DDView"
        DDView.OptionsView.ColumnAutoWidth = False
        DDView.OptionsView.ShowAutoFilterRow = True
        DDView.OptionsView.ShowFooter = True
        '
        'GridColumn10
        '
        GridColumn10.Caption = "Start Date"
        GridColumn10.DisplayFormat.FormatString = "dd MMM yyyy"
        GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn10.FieldName = "start_date"
        GridColumn10.Name = "GridColumn10"
        GridColumn10.OptionsColumn.AllowEdit = False
        GridColumn10.Visible = True
        GridColumn10.VisibleIndex = 2
        '
        'GridColumn11
        '
        GridColumn11.Caption = "Start Time"
        GridColumn11.FieldName = "start_time"
        GridColumn11.Name = "GridColumn11"
        GridColumn11.OptionsColumn.AllowEdit = False
        GridColumn11.Visible = True
        GridColumn11.VisibleIndex = 3
        '
        'GridColumn12
        '
        GridColumn12.Caption = "Finish Date"
        GridColumn12.DisplayFormat.FormatString = "dd MMM yyyy"
        GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn12.FieldName = "finish_date"
        GridColumn12.Name = "GridColumn12"
        GridColumn12.OptionsColumn.AllowEdit = False
        GridColumn12.Visible = True
        GridColumn12.VisibleIndex = 4
        '
        'GridColumn13
        '
        GridColumn13.Caption = "Finish Time"
        GridColumn13.FieldName = "finish_time"
        GridColumn13.Name = "GridColumn13"
        GridColumn13.OptionsColumn.AllowEdit = False
        GridColumn13.Visible = True
        GridColumn13.VisibleIndex = 5
        '
        'GridColumn16
        '
        GridColumn16.Caption = "Duration Code"
        GridColumn16.FieldName = "duration_code"
        GridColumn16.Name = "GridColumn16"
        GridColumn16.OptionsColumn.ShowInCustomizationForm = False
        GridColumn16.Visible = True
        GridColumn16.VisibleIndex = 1
        '
        'GridColumn9
        '
        GridColumn9.Caption = "Delete"
        GridColumn9.ColumnEdit = Me.tombol_hapus_dd
        GridColumn9.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        GridColumn9.ImageOptions.Image = CType(resources.GetObject("GridColumn9.ImageOptions.Image"), System.Drawing.Image)
        GridColumn9.MaxWidth = 50
        GridColumn9.MinWidth = 50
        GridColumn9.Name = "GridColumn9"
        GridColumn9.Visible = True
        GridColumn9.VisibleIndex = 0
        GridColumn9.Width = 50
        '
        'tombol_hapus_dd
        '
        Me.tombol_hapus_dd.AutoHeight = False
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.tombol_hapus_dd.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus_dd.Name = "tombol_hapus_dd"
        Me.tombol_hapus_dd.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn60
        '
        GridColumn60.Caption = "Duration Hours"
        GridColumn60.DisplayFormat.FormatString = "n2"
        GridColumn60.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn60.FieldName = "duration_hour"
        GridColumn60.Name = "GridColumn60"
        GridColumn60.OptionsColumn.AllowEdit = False
        GridColumn60.Visible = True
        GridColumn60.VisibleIndex = 6
        GridColumn60.Width = 107
        '
        'FINISH_DURATION_TIME
        '
        FINISH_DURATION_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        FINISH_DURATION_TIME.Location = New System.Drawing.Point(1092, 411)
        FINISH_DURATION_TIME.Name = "FINISH_DURATION_TIME"
        FINISH_DURATION_TIME.Properties.AdvancedModeOptions.Label = "Finish Time"
        FINISH_DURATION_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        FINISH_DURATION_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        FINISH_DURATION_TIME.Size = New System.Drawing.Size(89, 34)
        FINISH_DURATION_TIME.StyleController = Me.LayoutControl1
        FINISH_DURATION_TIME.TabIndex = 981
        '
        'FINISH_DURATION_DATE
        '
        FINISH_DURATION_DATE.EditValue = Nothing
        FINISH_DURATION_DATE.Location = New System.Drawing.Point(981, 411)
        FINISH_DURATION_DATE.Name = "FINISH_DURATION_DATE"
        FINISH_DURATION_DATE.Properties.AdvancedModeOptions.Label = "Finish Date"
        FINISH_DURATION_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        FINISH_DURATION_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        FINISH_DURATION_DATE.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        FINISH_DURATION_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        FINISH_DURATION_DATE.Properties.UseMaskAsDisplayFormat = True
        FINISH_DURATION_DATE.Size = New System.Drawing.Size(107, 34)
        FINISH_DURATION_DATE.StyleController = Me.LayoutControl1
        FINISH_DURATION_DATE.TabIndex = 980
        '
        'START_DURATION_TIME
        '
        START_DURATION_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        START_DURATION_TIME.Location = New System.Drawing.Point(890, 411)
        START_DURATION_TIME.Name = "START_DURATION_TIME"
        START_DURATION_TIME.Properties.AdvancedModeOptions.Label = "Start Time"
        START_DURATION_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        START_DURATION_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        START_DURATION_TIME.Size = New System.Drawing.Size(87, 34)
        START_DURATION_TIME.StyleController = Me.LayoutControl1
        START_DURATION_TIME.TabIndex = 979
        '
        'START_DURATION_DATE
        '
        START_DURATION_DATE.EditValue = Nothing
        START_DURATION_DATE.Location = New System.Drawing.Point(765, 411)
        START_DURATION_DATE.Name = "START_DURATION_DATE"
        START_DURATION_DATE.Properties.AdvancedModeOptions.Label = "Start Date"
        START_DURATION_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        START_DURATION_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        START_DURATION_DATE.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        START_DURATION_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        START_DURATION_DATE.Properties.UseMaskAsDisplayFormat = True
        START_DURATION_DATE.Size = New System.Drawing.Size(121, 34)
        START_DURATION_DATE.StyleController = Me.LayoutControl1
        START_DURATION_DATE.TabIndex = 978
        '
        'DURATION_CODE
        '
        DURATION_CODE.EditValue = ""
        DURATION_CODE.EnterMoveNextControl = True
        DURATION_CODE.Location = New System.Drawing.Point(375, 411)
        DURATION_CODE.Name = "DURATION_CODE"
        DURATION_CODE.Properties.AdvancedModeOptions.Label = "Duration Code ( 268 )"
        DURATION_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DURATION_CODE.Properties.Appearance.Options.UseFont = True
        DURATION_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        DURATION_CODE.Properties.NullText = ""
        DURATION_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        DURATION_CODE.Properties.PopupView = Me.GridView6
        DURATION_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        DURATION_CODE.Size = New System.Drawing.Size(386, 34)
        DURATION_CODE.StyleController = Me.LayoutControl1
        DURATION_CODE.TabIndex = 977
        '
        'GridView6
        '
        GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView6.Name = "GridView6"
        GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView6.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        GridView6.OptionsView.ShowAutoFilterRow = True
        GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        GridColumn6.Caption = "Description"
        GridColumn6.FieldName = "keterangan"
        GridColumn6.Name = "GridColumn6"
        GridColumn6.OptionsColumn.AllowEdit = False
        GridColumn6.Visible = True
        GridColumn6.VisibleIndex = 0
        '
        'COMPLETED_BY
        '
        COMPLETED_BY.EditValue = ""
        COMPLETED_BY.Enabled = False
        COMPLETED_BY.EnterMoveNextControl = True
        COMPLETED_BY.Location = New System.Drawing.Point(1078, 338)
        COMPLETED_BY.Name = "COMPLETED_BY"
        COMPLETED_BY.Properties.AdvancedModeOptions.Label = "Completed By"
        COMPLETED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        COMPLETED_BY.Size = New System.Drawing.Size(151, 34)
        COMPLETED_BY.StyleController = Me.LayoutControl1
        COMPLETED_BY.TabIndex = 976
        '
        'COMPLETED_TIME
        '
        COMPLETED_TIME.EditValue = ""
        COMPLETED_TIME.Enabled = False
        COMPLETED_TIME.EnterMoveNextControl = True
        COMPLETED_TIME.Location = New System.Drawing.Point(971, 338)
        COMPLETED_TIME.Name = "COMPLETED_TIME"
        COMPLETED_TIME.Properties.AdvancedModeOptions.Label = "Completed Time"
        COMPLETED_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        COMPLETED_TIME.Size = New System.Drawing.Size(103, 34)
        COMPLETED_TIME.StyleController = Me.LayoutControl1
        COMPLETED_TIME.TabIndex = 975
        '
        'COMPLETED_DATE
        '
        COMPLETED_DATE.EditValue = ""
        COMPLETED_DATE.Enabled = False
        COMPLETED_DATE.EnterMoveNextControl = True
        COMPLETED_DATE.Location = New System.Drawing.Point(856, 338)
        COMPLETED_DATE.Name = "COMPLETED_DATE"
        COMPLETED_DATE.Properties.AdvancedModeOptions.Label = "Completed Date"
        COMPLETED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        COMPLETED_DATE.Size = New System.Drawing.Size(111, 34)
        COMPLETED_DATE.StyleController = Me.LayoutControl1
        COMPLETED_DATE.TabIndex = 974
        '
        'PC2
        '
        PC2.Location = New System.Drawing.Point(363, 355)
        PC2.Name = "PC2"
        PC2.Size = New System.Drawing.Size(957, 365)
        PC2.TabIndex = 993
        '
        'EQUIPMENT_STATUS
        '
        EQUIPMENT_STATUS.EditValue = ""
        EQUIPMENT_STATUS.Enabled = False
        EQUIPMENT_STATUS.EnterMoveNextControl = True
        EQUIPMENT_STATUS.Location = New System.Drawing.Point(649, 76)
        EQUIPMENT_STATUS.Name = "EQUIPMENT_STATUS"
        EQUIPMENT_STATUS.Properties.AdvancedModeOptions.Label = "Equipment Status"
        EQUIPMENT_STATUS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        EQUIPMENT_STATUS.Size = New System.Drawing.Size(172, 34)
        EQUIPMENT_STATUS.StyleController = Me.LayoutControl1
        EQUIPMENT_STATUS.TabIndex = 972
        '
        'EQUIPMENT_LOCATION
        '
        EQUIPMENT_LOCATION.EditValue = ""
        EQUIPMENT_LOCATION.Enabled = False
        EQUIPMENT_LOCATION.EnterMoveNextControl = True
        EQUIPMENT_LOCATION.Location = New System.Drawing.Point(1034, 76)
        EQUIPMENT_LOCATION.Name = "EQUIPMENT_LOCATION"
        EQUIPMENT_LOCATION.Properties.AdvancedModeOptions.Label = "Equipment Location"
        EQUIPMENT_LOCATION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        EQUIPMENT_LOCATION.Size = New System.Drawing.Size(310, 34)
        EQUIPMENT_LOCATION.StyleController = Me.LayoutControl1
        EQUIPMENT_LOCATION.TabIndex = 971
        '
        'CURRENT_STATISTIC_DATE
        '
        CURRENT_STATISTIC_DATE.EditValue = ""
        CURRENT_STATISTIC_DATE.Enabled = False
        CURRENT_STATISTIC_DATE.EnterMoveNextControl = True
        CURRENT_STATISTIC_DATE.Location = New System.Drawing.Point(363, 452)
        CURRENT_STATISTIC_DATE.Name = "CURRENT_STATISTIC_DATE"
        CURRENT_STATISTIC_DATE.Properties.AdvancedModeOptions.Label = "Current Statistic Date"
        CURRENT_STATISTIC_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        CURRENT_STATISTIC_DATE.Size = New System.Drawing.Size(245, 34)
        CURRENT_STATISTIC_DATE.StyleController = Me.LayoutControl1
        CURRENT_STATISTIC_DATE.TabIndex = 969
        '
        'WORK_REQUEST_NO
        '
        WORK_REQUEST_NO.EditValue = ""
        WORK_REQUEST_NO.Enabled = False
        WORK_REQUEST_NO.EnterMoveNextControl = True
        WORK_REQUEST_NO.Location = New System.Drawing.Point(363, 452)
        WORK_REQUEST_NO.Name = "WORK_REQUEST_NO"
        WORK_REQUEST_NO.Properties.AdvancedModeOptions.Label = "Work Request No."
        WORK_REQUEST_NO.Properties.MaxLength = 10
        WORK_REQUEST_NO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        WORK_REQUEST_NO.Size = New System.Drawing.Size(404, 34)
        WORK_REQUEST_NO.StyleController = Me.LayoutControl1
        WORK_REQUEST_NO.TabIndex = 962
        '
        'CURRENT_STATISTIC_VALUE
        '
        CURRENT_STATISTIC_VALUE.EditValue = ""
        CURRENT_STATISTIC_VALUE.Enabled = False
    End Sub


End Class
