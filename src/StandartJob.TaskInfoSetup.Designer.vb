Partial Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StandartJob))
        Dim ContextButton9 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'WORK_ACTIVITY_CLASSIFICATION
        '
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.Appearance.Options.UseFont = True
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.NullText = ""
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.PopupView = Me.GridView15
        Me.WORK_ACTIVITY_CLASSIFICATION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ACTIVITY_CLASSIFICATION.Size = New System.Drawing.Size(431, 34)
        Me.WORK_ACTIVITY_CLASSIFICATION.StyleController = Me.LC
        Me.WORK_ACTIVITY_CLASSIFICATION.TabIndex = 941
        '
        'GridView15
        '
        Me.GridView15.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27})
        Me.GridView15.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView15.Name = "GridView15"
        Me.GridView15.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView15.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView15.OptionsView.ShowAutoFilterRow = True
        Me.GridView15.OptionsView.ShowGroupPanel = False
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
        'COMPLETION_INSTRUCTION
        '
        Me.COMPLETION_INSTRUCTION.EditValue = ""
        Me.COMPLETION_INSTRUCTION.EnterMoveNextControl = True
        Me.COMPLETION_INSTRUCTION.Location = New System.Drawing.Point(396, 348)
        Me.COMPLETION_INSTRUCTION.Name = "COMPLETION_INSTRUCTION"
        Me.COMPLETION_INSTRUCTION.Properties.AdvancedModeOptions.Label = "Completion Instruction ( 282 )"
        Me.COMPLETION_INSTRUCTION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPLETION_INSTRUCTION.Properties.Appearance.Options.UseFont = True
        Me.COMPLETION_INSTRUCTION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPLETION_INSTRUCTION.Properties.NullText = ""
        Me.COMPLETION_INSTRUCTION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPLETION_INSTRUCTION.Properties.PopupView = Me.GridView14
        Me.COMPLETION_INSTRUCTION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPLETION_INSTRUCTION.Size = New System.Drawing.Size(431, 34)
        Me.COMPLETION_INSTRUCTION.StyleController = Me.LC
        Me.COMPLETION_INSTRUCTION.TabIndex = 940
        '
        'GridView14
        '
        Me.GridView14.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn26})
        Me.GridView14.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView14.Name = "GridView14"
        Me.GridView14.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView14.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView14.OptionsView.ShowAutoFilterRow = True
        Me.GridView14.OptionsView.ShowGroupPanel = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Description"
        Me.GridColumn26.FieldName = "keterangan"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 0
        '
        'JOB_DESC_CODE
        '
        Me.JOB_DESC_CODE.EditValue = ""
        Me.JOB_DESC_CODE.EnterMoveNextControl = True
        Me.JOB_DESC_CODE.Location = New System.Drawing.Point(396, 310)
        Me.JOB_DESC_CODE.Name = "JOB_DESC_CODE"
        Me.JOB_DESC_CODE.Properties.AdvancedModeOptions.Label = "Job Desc Code ( 283 )"
        Me.JOB_DESC_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JOB_DESC_CODE.Properties.Appearance.Options.UseFont = True
        Me.JOB_DESC_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.JOB_DESC_CODE.Properties.NullText = ""
        Me.JOB_DESC_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.JOB_DESC_CODE.Properties.PopupView = Me.GridView13
        Me.JOB_DESC_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.JOB_DESC_CODE.Size = New System.Drawing.Size(431, 34)
        Me.JOB_DESC_CODE.StyleController = Me.LC
        Me.JOB_DESC_CODE.TabIndex = 939
        '
        'GridView13
        '
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25})
        Me.GridView13.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView13.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView13.OptionsView.ShowAutoFilterRow = True
        Me.GridView13.OptionsView.ShowGroupPanel = False
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Description"
        Me.GridColumn25.FieldName = "keterangan"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        '
        'ASIGN_TO_INDIVIDUAL
        '
        Me.ASIGN_TO_INDIVIDUAL.EditValue = ""
        Me.ASIGN_TO_INDIVIDUAL.EnterMoveNextControl = True
        Me.ASIGN_TO_INDIVIDUAL.Location = New System.Drawing.Point(396, 272)
        Me.ASIGN_TO_INDIVIDUAL.Name = "ASIGN_TO_INDIVIDUAL"
        Me.ASIGN_TO_INDIVIDUAL.Properties.AdvancedModeOptions.Label = "Assigned To Individual ( 236 )"
        Me.ASIGN_TO_INDIVIDUAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASIGN_TO_INDIVIDUAL.Properties.Appearance.Options.UseFont = True
        Me.ASIGN_TO_INDIVIDUAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ASIGN_TO_INDIVIDUAL.Properties.NullText = ""
        Me.ASIGN_TO_INDIVIDUAL.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ASIGN_TO_INDIVIDUAL.Properties.PopupView = Me.GridView12
        Me.ASIGN_TO_INDIVIDUAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ASIGN_TO_INDIVIDUAL.Size = New System.Drawing.Size(431, 34)
        Me.ASIGN_TO_INDIVIDUAL.StyleController = Me.LC
        Me.ASIGN_TO_INDIVIDUAL.TabIndex = 938
        '
        'GridView12
        '
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn24})
        Me.GridView12.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView12.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView12.OptionsView.ShowAutoFilterRow = True
        Me.GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Description"
        Me.GridColumn24.FieldName = "keterangan"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 0
        '
        'KETERANGAN_TASK
        '
        Me.KETERANGAN_TASK.EditValue = ""
        Me.KETERANGAN_TASK.EnterMoveNextControl = True
        Me.KETERANGAN_TASK.Location = New System.Drawing.Point(511, 149)
        Me.KETERANGAN_TASK.Name = "KETERANGAN_TASK"
        Me.KETERANGAN_TASK.Properties.AdvancedModeOptions.Label = "Standart Job Task"
        Me.KETERANGAN_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN_TASK.Size = New System.Drawing.Size(475, 34)
        Me.KETERANGAN_TASK.StyleController = Me.LC
        Me.KETERANGAN_TASK.TabIndex = 937
        '
        'STANDART_JOB_TASK
        '
        Me.STANDART_JOB_TASK.EditValue = ""
        Me.STANDART_JOB_TASK.Enabled = False
        Me.STANDART_JOB_TASK.EnterMoveNextControl = True
        Me.STANDART_JOB_TASK.Location = New System.Drawing.Point(372, 149)
        Me.STANDART_JOB_TASK.Name = "STANDART_JOB_TASK"
        Me.STANDART_JOB_TASK.Properties.AdvancedModeOptions.Label = "Standart Job Task"
        Me.STANDART_JOB_TASK.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.STANDART_JOB_TASK.Properties.MaxLength = 3
        Me.STANDART_JOB_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB_TASK.Size = New System.Drawing.Size(135, 34)
        Me.STANDART_JOB_TASK.StyleController = Me.LC
        Me.STANDART_JOB_TASK.TabIndex = 936
        '
        'WORK_GROUP_TASK
        '
        Me.WORK_GROUP_TASK.EditValue = ""
        Me.WORK_GROUP_TASK.EnterMoveNextControl = True
        Me.WORK_GROUP_TASK.Location = New System.Drawing.Point(396, 234)
        Me.WORK_GROUP_TASK.Name = "WORK_GROUP_TASK"
        Me.WORK_GROUP_TASK.Properties.AdvancedModeOptions.Label = "Work Group ( 253 )"
        Me.WORK_GROUP_TASK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_GROUP_TASK.Properties.Appearance.Options.UseFont = True
        Me.WORK_GROUP_TASK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_GROUP_TASK.Properties.NullText = ""
        Me.WORK_GROUP_TASK.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_GROUP_TASK.Properties.PopupView = Me.GridView11
        Me.WORK_GROUP_TASK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP_TASK.Size = New System.Drawing.Size(431, 34)
        Me.WORK_GROUP_TASK.StyleController = Me.LC
        Me.WORK_GROUP_TASK.TabIndex = 935
        '
        'GridView11
        '
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23})
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView11.OptionsView.ShowAutoFilterRow = True
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Description"
        Me.GridColumn23.FieldName = "keterangan"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        '
        'KETERANGAN_SJ
        '
        Me.KETERANGAN_SJ.EditValue = ""
        Me.KETERANGAN_SJ.EnterMoveNextControl = True
        Me.KETERANGAN_SJ.Location = New System.Drawing.Point(511, 111)
        Me.KETERANGAN_SJ.Name = "KETERANGAN_SJ"
        Me.KETERANGAN_SJ.Properties.AdvancedModeOptions.Label = "Standart Job Description"
        Me.KETERANGAN_SJ.Properties.ReadOnly = True
        Me.KETERANGAN_SJ.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN_SJ.Size = New System.Drawing.Size(475, 34)
        Me.KETERANGAN_SJ.StyleController = Me.LC
        Me.KETERANGAN_SJ.TabIndex = 934
        '
        'STANDART_JOB_CODE_SJ
        '
        Me.STANDART_JOB_CODE_SJ.EditValue = ""
        Me.STANDART_JOB_CODE_SJ.Enabled = False
        Me.STANDART_JOB_CODE_SJ.EnterMoveNextControl = True
        Me.STANDART_JOB_CODE_SJ.Location = New System.Drawing.Point(372, 111)
        Me.STANDART_JOB_CODE_SJ.Name = "STANDART_JOB_CODE_SJ"
        Me.STANDART_JOB_CODE_SJ.Properties.AdvancedModeOptions.Label = "Standart Job Code"
        Me.STANDART_JOB_CODE_SJ.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.STANDART_JOB_CODE_SJ.Properties.MaxLength = 6
        Me.STANDART_JOB_CODE_SJ.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB_CODE_SJ.Size = New System.Drawing.Size(135, 34)
        Me.STANDART_JOB_CODE_SJ.StyleController = Me.LC
        Me.STANDART_JOB_CODE_SJ.TabIndex = 933
        '
        'tombol_add_task
        '
        Me.tombol_add_task.AutoWidthInLayoutControl = True
        Me.tombol_add_task.ImageOptions.Image = CType(resources.GetObject("tombol_add_task.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_add_task.Location = New System.Drawing.Point(778, 111)
        Me.tombol_add_task.Name = "tombol_add_task"
        Me.tombol_add_task.Size = New System.Drawing.Size(86, 36)
        Me.tombol_add_task.StyleController = Me.LC
        Me.tombol_add_task.TabIndex = 932
        Me.tombol_add_task.Text = "Add Task"
        '
        'D1
        '
        Me.D1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn9})
        Me.D1.Location = New System.Drawing.Point(12, 76)
        Me.D1.Name = "D1"
        Me.D1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit2})
        Me.D1.Size = New System.Drawing.Size(344, 702)
        Me.D1.TabIndex = 931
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
        'MODIFIED_TIME
        '
        Me.MODIFIED_TIME.EditValue = ""
        Me.MODIFIED_TIME.Enabled = False
        Me.MODIFIED_TIME.EnterMoveNextControl = True
        Me.MODIFIED_TIME.Location = New System.Drawing.Point(630, 540)
        Me.MODIFIED_TIME.Name = "MODIFIED_TIME"
        Me.MODIFIED_TIME.Properties.AdvancedModeOptions.Label = "Modified Time"
        Me.MODIFIED_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MODIFIED_TIME.Size = New System.Drawing.Size(240, 34)
        Me.MODIFIED_TIME.StyleController = Me.LC
        Me.MODIFIED_TIME.TabIndex = 930
        '
        'MODIFIED_DATE
        '
        Me.MODIFIED_DATE.EditValue = ""
        Me.MODIFIED_DATE.Enabled = False
        Me.MODIFIED_DATE.EnterMoveNextControl = True
        Me.MODIFIED_DATE.Location = New System.Drawing.Point(630, 502)
        Me.MODIFIED_DATE.Name = "MODIFIED_DATE"
        Me.MODIFIED_DATE.Properties.AdvancedModeOptions.Label = "Modified Date"
        Me.MODIFIED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MODIFIED_DATE.Size = New System.Drawing.Size(240, 34)
        Me.MODIFIED_DATE.StyleController = Me.LC
        Me.MODIFIED_DATE.TabIndex = 929
        '
        'CREATION_TIME
        '
        Me.CREATION_TIME.EditValue = ""
        Me.CREATION_TIME.Enabled = False
        Me.CREATION_TIME.EnterMoveNextControl = True
        Me.CREATION_TIME.Location = New System.Drawing.Point(396, 540)
        Me.CREATION_TIME.Name = "CREATION_TIME"
        Me.CREATION_TIME.Properties.AdvancedModeOptions.Label = "Creation Time"
        Me.CREATION_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CREATION_TIME.Size = New System.Drawing.Size(230, 34)
        Me.CREATION_TIME.StyleController = Me.LC
        Me.CREATION_TIME.TabIndex = 928
        '
        'CREATION_DATE
        '
        Me.CREATION_DATE.EditValue = ""
        Me.CREATION_DATE.Enabled = False
        Me.CREATION_DATE.EnterMoveNextControl = True
        Me.CREATION_DATE.Location = New System.Drawing.Point(396, 502)
        Me.CREATION_DATE.Name = "CREATION_DATE"
        Me.CREATION_DATE.Properties.AdvancedModeOptions.Label = "Creation Date"
        Me.CREATION_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CREATION_DATE.Size = New System.Drawing.Size(230, 34)
        Me.CREATION_DATE.StyleController = Me.LC
        Me.CREATION_DATE.TabIndex = 927
        '
        'DGambarBefore
        '
        Me.DGambarBefore.Location = New System.Drawing.Point(384, 264)
        Me.DGambarBefore.MainView = Me.TileView1
        Me.DGambarBefore.Name = "DGambarBefore"
        Me.DGambarBefore.Size = New System.Drawing.Size(1086, 490)
        Me.DGambarBefore.TabIndex = 925
        Me.DGambarBefore.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        ContextButton9.Id = New System.Guid("5f064f2f-6c68-4cb7-aaaf-9b7a06a84d8f")
        ContextButton9.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton9.Name = "tombol_hapus_before"
        Me.TileView1.ContextButtons.Add(ContextButton9)
        Me.TileView1.GridControl = Me.DGambarBefore
        Me.TileView1.Name = "TileView1"
        '
        'tombol_upload_before
        '
        Me.tombol_upload_before.AutoWidthInLayoutControl = True
        Me.tombol_upload_before.ImageOptions.Image = CType(resources.GetObject("tombol_upload_before.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_upload_before.Location = New System.Drawing.Point(700, 224)
        Me.tombol_upload_before.Name = "tombol_upload_before"
        Me.tombol_upload_before.Size = New System.Drawing.Size(75, 36)
        Me.tombol_upload_before.StyleController = Me.LC
        Me.tombol_upload_before.TabIndex = 924
        Me.tombol_upload_before.Text = "Upload"
        '
        'KETERANGAN_IMAGE
        '
        Me.KETERANGAN_IMAGE.Location = New System.Drawing.Point(384, 224)
        Me.KETERANGAN_IMAGE.Name = "KETERANGAN_IMAGE"
        Me.KETERANGAN_IMAGE.Properties.AdvancedModeOptions.Label = "Description"
        Me.KETERANGAN_IMAGE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN_IMAGE.Size = New System.Drawing.Size(312, 34)
        Me.KETERANGAN_IMAGE.StyleController = Me.LC
        Me.KETERANGAN_IMAGE.TabIndex = 926
        '
        'tombol_view_gc
        '
        Me.tombol_view_gc.AutoWidthInLayoutControl = True
        Me.tombol_view_gc.ImageOptions.Image = CType(resources.GetObject("tombol_view_gc.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view_gc.Location = New System.Drawing.Point(642, 224)
        Me.tombol_view_gc.Name = "tombol_view_gc"
        Me.tombol_view_gc.Size = New System.Drawing.Size(115, 36)
        Me.tombol_view_gc.StyleController = Me.LC
        Me.tombol_view_gc.TabIndex = 923
        Me.tombol_view_gc.Text = "View Document"
        '
        'tombol_hapus_gc
        '
        Me.tombol_hapus_gc.AutoWidthInLayoutControl = True
        Me.tombol_hapus_gc.ImageOptions.Image = CType(resources.GetObject("tombol_hapus_gc.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus_gc.Location = New System.Drawing.Point(514, 224)
        Me.tombol_hapus_gc.Name = "tombol_hapus_gc"
        Me.tombol_hapus_gc.Size = New System.Drawing.Size(124, 36)
        Me.tombol_hapus_gc.StyleController = Me.LC
        Me.tombol_hapus_gc.TabIndex = 922
        Me.tombol_hapus_gc.Text = "Delete Document"
        '
        'GC
        '
        Me.GC.Controls.Add(Me.GalleryControlClient1)
        Me.GC.Location = New System.Drawing.Point(384, 264)
        Me.GC.Name = "GC"
        Me.GC.Size = New System.Drawing.Size(1086, 490)
        Me.GC.StyleController = Me.LC
        Me.GC.TabIndex = 921
        Me.GC.Text = "GalleryControl1"
        '
        'GalleryControlClient1
        '
        Me.GalleryControlClient1.GalleryControl = Me.GC
        Me.GalleryControlClient1.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient1.Size = New System.Drawing.Size(1065, 486)
        '
        'tombol_upload_dokumen
        '
        Me.tombol_upload_dokumen.AutoWidthInLayoutControl = True
        Me.tombol_upload_dokumen.ImageOptions.Image = CType(resources.GetObject("tombol_upload_dokumen.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_upload_dokumen.Location = New System.Drawing.Point(384, 224)
        Me.tombol_upload_dokumen.Name = "tombol_upload_dokumen"
        Me.tombol_upload_dokumen.Size = New System.Drawing.Size(126, 36)
        Me.tombol_upload_dokumen.StyleController = Me.LC
        Me.tombol_upload_dokumen.TabIndex = 920
        Me.tombol_upload_dokumen.Text = "Upload Document"
        '
        'PC1
        '
        Me.PC1.Location = New System.Drawing.Point(384, 224)
        Me.PC1.Name = "PC1"
        Me.PC1.Size = New System.Drawing.Size(1086, 530)
        Me.PC1.TabIndex = 917
        '
        'PC2
        '
        Me.PC2.Location = New System.Drawing.Point(384, 241)
        Me.PC2.Name = "PC2"
        Me.PC2.Size = New System.Drawing.Size(1086, 513)
        Me.PC2.TabIndex = 919
        '
        'tombol_save_as
        '
        Me.tombol_save_as.AutoWidthInLayoutControl = True
        Me.tombol_save_as.ImageOptions.Image = CType(resources.GetObject("tombol_save_as.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_save_as.Location = New System.Drawing.Point(253, 24)
        Me.tombol_save_as.Name = "tombol_save_as"
        Me.tombol_save_as.Size = New System.Drawing.Size(81, 36)
        Me.tombol_save_as.StyleController = Me.LC
        Me.tombol_save_as.TabIndex = 897
        Me.tombol_save_as.Text = "Save As"
        '
        'tombol_add_grid_equip
        '
        Me.tombol_add_grid_equip.AutoWidthInLayoutControl = True
        Me.tombol_add_grid_equip.ImageOptions.Image = CType(resources.GetObject("tombol_add_grid_equip.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_add_grid_equip.Location = New System.Drawing.Point(958, 236)
        Me.tombol_add_grid_equip.Name = "tombol_add_grid_equip"
        Me.tombol_add_grid_equip.Size = New System.Drawing.Size(98, 36)
        Me.tombol_add_grid_equip.StyleController = Me.LC
        Me.tombol_add_grid_equip.TabIndex = 896
        Me.tombol_add_grid_equip.Text = "Add To Grid"
        '
        'EQUIP
        '
        Me.EQUIP.EditValue = ""
        Me.EQUIP.EnterMoveNextControl = True
        Me.EQUIP.Location = New System.Drawing.Point(674, 236)
        Me.EQUIP.Name = "EQUIP"
        Me.EQUIP.Properties.AdvancedModeOptions.Label = "Equip ( 241 )"
        Me.EQUIP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQUIP.Properties.Appearance.Options.UseFont = True
        Me.EQUIP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQUIP.Properties.NullText = ""
        Me.EQUIP.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQUIP.Properties.PopupView = Me.GridView10
        Me.EQUIP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIP.Size = New System.Drawing.Size(280, 34)
        Me.EQUIP.StyleController = Me.LC
        Me.EQUIP.TabIndex = 895
        '
        'GridView10
        '
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19})
        Me.GridView10.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView10.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView10.OptionsView.ShowAutoFilterRow = True
        Me.GridView10.OptionsView.ShowGroupPanel = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Equipment Number"
        Me.GridColumn16.FieldName = "equipment_number"
        Me.GridColumn16.MaxWidth = 100
        Me.GridColumn16.MinWidth = 100
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        Me.GridColumn16.Width = 100
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Plant Number"
        Me.GridColumn17.FieldName = "plant_number"
        Me.GridColumn17.MaxWidth = 80
        Me.GridColumn17.MinWidth = 80
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        Me.GridColumn17.Width = 80
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Description 1"
        Me.GridColumn18.FieldName = "desc1"
        Me.GridColumn18.MaxWidth = 300
        Me.GridColumn18.MinWidth = 300
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 300
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Description 2"
        Me.GridColumn19.FieldName = "desc2"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        '
        'EGI
        '
        Me.EGI.EditValue = ""
        Me.EGI.EnterMoveNextControl = True
        Me.EGI.Location = New System.Drawing.Point(396, 236)
        Me.EGI.Name = "EGI"
        Me.EGI.Properties.AdvancedModeOptions.Label = "EGI ( 248 )"
        Me.EGI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EGI.Properties.Appearance.Options.UseFont = True
        Me.EGI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EGI.Properties.NullText = ""
        Me.EGI.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EGI.Properties.PopupView = Me.GridView9
        Me.EGI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EGI.Size = New System.Drawing.Size(274, 34)
        Me.EGI.StyleController = Me.LC
        Me.EGI.TabIndex = 894
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn20, Me.GridColumn21})
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView9.OptionsView.ShowAutoFilterRow = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Description"
        Me.GridColumn15.FieldName = "keterangan"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Component"
        Me.GridColumn20.FieldName = "component"
        Me.GridColumn20.MaxWidth = 200
        Me.GridColumn20.MinWidth = 200
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        Me.GridColumn20.Width = 200
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Modifier"
        Me.GridColumn21.FieldName = "modifier"
        Me.GridColumn21.MaxWidth = 200
        Me.GridColumn21.MinWidth = 200
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 2
        Me.GridColumn21.Width = 200
        '
        'tombol_aktif
        '
        Me.tombol_aktif.AutoWidthInLayoutControl = True
        Me.tombol_aktif.ImageOptions.Image = CType(resources.GetObject("tombol_aktif.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_aktif.Location = New System.Drawing.Point(685, 111)
        Me.tombol_aktif.Name = "tombol_aktif"
        Me.tombol_aktif.Size = New System.Drawing.Size(89, 36)
        Me.tombol_aktif.StyleController = Me.LC
        Me.tombol_aktif.TabIndex = 893
        Me.tombol_aktif.Text = "INACTIVE"
        '
        'tombol_new_search
        '
        Me.tombol_new_search.AutoWidthInLayoutControl = True
        Me.tombol_new_search.ImageOptions.Image = CType(resources.GetObject("tombol_new_search.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_search.Location = New System.Drawing.Point(415, 24)
        Me.tombol_new_search.Name = "tombol_new_search"
        Me.tombol_new_search.Size = New System.Drawing.Size(99, 36)
        Me.tombol_new_search.StyleController = Me.LC
        Me.tombol_new_search.TabIndex = 892
        Me.tombol_new_search.Text = "New Search"
        '
        'tombol_hapus_rev
        '
        Me.tombol_hapus_rev.AutoWidthInLayoutControl = True
        Me.tombol_hapus_rev.ImageOptions.Image = CType(resources.GetObject("tombol_hapus_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus_rev.Location = New System.Drawing.Point(338, 24)
        Me.tombol_hapus_rev.Name = "tombol_hapus_rev"
        Me.tombol_hapus_rev.Size = New System.Drawing.Size(73, 36)
        Me.tombol_hapus_rev.StyleController = Me.LC
        Me.tombol_hapus_rev.TabIndex = 891
        Me.tombol_hapus_rev.Text = "Delete"
        '
        'DEquipment
        '
        Me.DEquipment.Location = New System.Drawing.Point(384, 288)
        Me.DEquipment.MainView = Me.DEquipmentView
        Me.DEquipment.Name = "DEquipment"
        Me.DEquipment.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_eq_sj1})
        Me.DEquipment.Size = New System.Drawing.Size(1086, 466)
        Me.DEquipment.TabIndex = 889
        Me.DEquipment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DEquipmentView})
        '
        'DEquipmentView
        '
        Me.DEquipmentView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn22})
        Me.DEquipmentView.GridControl = Me.DEquipment
        Me.DEquipmentView.Name = "DEquipmentView"
        Me.DEquipmentView.OptionsLayout.StoreFormatRules = True
        Me.DEquipmentView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DEquipmentView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.DEquipmentView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.DEquipmentView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.DEquipmentView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.DEquipmentView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.DEquipmentView.OptionsView.ColumnAutoWidth = False
        Me.DEquipmentView.OptionsView.ShowAutoFilterRow = True
        Me.DEquipmentView.OptionsView.ShowFooter = True
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "EGI"
        Me.GridColumn9.FieldName = "egi"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Equip"
        Me.GridColumn10.FieldName = "equip"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Equip Description 1"
        Me.GridColumn11.FieldName = "desc1"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 133
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Equip Description 2"
        Me.GridColumn12.FieldName = "desc2"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        Me.GridColumn12.Width = 147
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Component Code"
        Me.GridColumn13.FieldName = "component"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 5
        Me.GridColumn13.Width = 99
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Modifier Code"
        Me.GridColumn14.FieldName = "modifier"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 6
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Delete"
        Me.GridColumn22.ColumnEdit = Me.tombol_hapus_eq_sj1
        Me.GridColumn22.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn22.ImageOptions.Image = CType(resources.GetObject("GridColumn22.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn22.MaxWidth = 50
        Me.GridColumn22.MinWidth = 50
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        Me.GridColumn22.Width = 50
        '
        'tombol_hapus_eq_sj1
        '
        Me.tombol_hapus_eq_sj1.AutoHeight = False
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        Me.tombol_hapus_eq_sj1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus_eq_sj1.Name = "tombol_hapus_eq_sj1"
        Me.tombol_hapus_eq_sj1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'tombol_refresh
        '
        Me.tombol_refresh.AutoWidthInLayoutControl = True
        Me.tombol_refresh.ImageOptions.Image = CType(resources.GetObject("tombol_refresh.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh.Location = New System.Drawing.Point(102, 24)
        Me.tombol_refresh.Name = "tombol_refresh"
        Me.tombol_refresh.Size = New System.Drawing.Size(80, 36)
        Me.tombol_refresh.StyleController = Me.LC
        Me.tombol_refresh.TabIndex = 888
        Me.tombol_refresh.Text = "Refresh"
        '
        'MODIFIER_CODE
        '
        Me.MODIFIER_CODE.EditValue = ""
        Me.MODIFIER_CODE.EnterMoveNextControl = True
        Me.MODIFIER_CODE.Location = New System.Drawing.Point(396, 312)
        Me.MODIFIER_CODE.Name = "MODIFIER_CODE"
        Me.MODIFIER_CODE.Properties.AdvancedModeOptions.Label = "Modifier Code ( 247 )"
        Me.MODIFIER_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MODIFIER_CODE.Properties.Appearance.Options.UseFont = True
        Me.MODIFIER_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MODIFIER_CODE.Properties.NullText = ""
        Me.MODIFIER_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.MODIFIER_CODE.Properties.PopupView = Me.GridView8
        Me.MODIFIER_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MODIFIER_CODE.Size = New System.Drawing.Size(611, 34)
        Me.MODIFIER_CODE.StyleController = Me.LC
        Me.MODIFIER_CODE.TabIndex = 886
        '
        'GridView8
        '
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
        Me.COMPONENT_CODE.Location = New System.Drawing.Point(396, 274)
        Me.COMPONENT_CODE.Name = "COMPONENT_CODE"
        Me.COMPONENT_CODE.Properties.AdvancedModeOptions.Label = "Component Code ( 245 )"
        Me.COMPONENT_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPONENT_CODE.Properties.Appearance.Options.UseFont = True
        Me.COMPONENT_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.COMPONENT_CODE.Properties.NullText = ""
        Me.COMPONENT_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.COMPONENT_CODE.Properties.PopupView = Me.GridView7
        Me.COMPONENT_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPONENT_CODE.Size = New System.Drawing.Size(611, 34)
        Me.COMPONENT_CODE.StyleController = Me.LC
        Me.COMPONENT_CODE.TabIndex = 885
        '
        'GridView7
        '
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
        'ORIGINATOR_PRIORITY
        '
        Me.ORIGINATOR_PRIORITY.EditValue = ""
        Me.ORIGINATOR_PRIORITY.EnterMoveNextControl = True
        Me.ORIGINATOR_PRIORITY.Location = New System.Drawing.Point(396, 236)
        Me.ORIGINATOR_PRIORITY.Name = "ORIGINATOR_PRIORITY"
        Me.ORIGINATOR_PRIORITY.Properties.AdvancedModeOptions.Label = "Originator Priority ( 252 )"
        Me.ORIGINATOR_PRIORITY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ORIGINATOR_PRIORITY.Properties.Appearance.Options.UseFont = True
        Me.ORIGINATOR_PRIORITY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ORIGINATOR_PRIORITY.Properties.NullText = ""
        Me.ORIGINATOR_PRIORITY.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ORIGINATOR_PRIORITY.Properties.PopupView = Me.GridView5
        Me.ORIGINATOR_PRIORITY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ORIGINATOR_PRIORITY.Size = New System.Drawing.Size(611, 34)
        Me.ORIGINATOR_PRIORITY.StyleController = Me.LC
        Me.ORIGINATOR_PRIORITY.TabIndex = 884
        '
        'GridView5
        '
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
        'MODIFIED_BY
        '
        Me.MODIFIED_BY.EditValue = ""
        Me.MODIFIED_BY.Enabled = False
        Me.MODIFIED_BY.EnterMoveNextControl = True
        Me.MODIFIED_BY.Location = New System.Drawing.Point(630, 464)
    End Sub

End Class
