Partial Class StandartJob
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StandartJob))
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(377, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(713, 40)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.Control = Me.tombol_hapus_gc
        Me.LayoutControlItem35.Location = New System.Drawing.Point(130, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(128, 40)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        Me.LayoutControlItem34.Control = Me.tombol_view_gc
        Me.LayoutControlItem34.Location = New System.Drawing.Point(258, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.EmptySpaceItem12})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(1090, 534)
        Me.LayoutControlGroup12.Text = "Attach Image"
        Me.LayoutControlItem40.Control = Me.KETERANGAN_IMAGE
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(316, 38)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(316, 38)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(316, 40)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        Me.LayoutControlItem38.Control = Me.DGambarBefore
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(1090, 494)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        Me.LayoutControlItem39.Control = Me.tombol_upload_before
        Me.LayoutControlItem39.Location = New System.Drawing.Point(316, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(79, 40)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(395, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(695, 40)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.Control = Me.tombol_aktif
        Me.LayoutControlItem24.Location = New System.Drawing.Point(313, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(93, 40)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        Me.LayoutControlItem8.Control = Me.tombol_add_task
        Me.LayoutControlItem8.Location = New System.Drawing.Point(406, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.XTC2, Me.EmptySpaceItem14, Me.LayoutControlItem10, Me.LayoutControlItem46, Me.LayoutControlItem45, Me.EmptySpaceItem16})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(1114, 659)
        Me.LayoutControlGroup13.Text = "Standart Job Task"
        Me.LayoutControlItem11.Control = Me.STANDART_JOB_CODE_SJ
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        Me.XTC2.Location = New System.Drawing.Point(0, 76)
        Me.XTC2.Name = "XTC2"
        Me.XTC2.SelectedTabPage = Me.LayoutControlGroup15
        Me.XTC2.Size = New System.Drawing.Size(1114, 583)
        Me.XTC2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup15, Me.LayoutControlGroup17, Me.LayoutControlGroup18, Me.LayoutControlGroup19, Me.LayoutControlGroup20, Me.LayoutControlGroup22})
        Me.LayoutControlGroup22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem66, Me.LayoutControlItem67, Me.LayoutControlItem68, Me.EmptySpaceItem21, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem71})
        Me.LayoutControlGroup22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup22.Name = "LayoutControlGroup22"
        Me.LayoutControlGroup22.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlGroup22.Text = "Equipment"
        Me.LayoutControlItem66.Control = Me.DEQ
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(1090, 496)
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem66.TextVisible = False
        Me.LayoutControlItem67.Control = Me.EQUIPMENT_TYPE
        Me.LayoutControlItem67.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem67.MaxSize = New System.Drawing.Size(235, 38)
        Me.LayoutControlItem67.MinSize = New System.Drawing.Size(235, 38)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(235, 40)
        Me.LayoutControlItem67.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem67.TextVisible = False
        Me.LayoutControlItem68.Control = Me.UOM
        Me.LayoutControlItem68.Location = New System.Drawing.Point(343, 0)
        Me.LayoutControlItem68.MaxSize = New System.Drawing.Size(182, 0)
        Me.LayoutControlItem68.MinSize = New System.Drawing.Size(182, 38)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem68.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem68.TextVisible = False
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(722, 0)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(368, 40)
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem69.Control = Me.UNIT_QTY
        Me.LayoutControlItem69.Location = New System.Drawing.Point(235, 0)
        Me.LayoutControlItem69.MaxSize = New System.Drawing.Size(108, 38)
        Me.LayoutControlItem69.MinSize = New System.Drawing.Size(108, 38)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(108, 40)
        Me.LayoutControlItem69.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem69.TextVisible = False
        Me.LayoutControlItem70.Control = Me.RATE_EQUIPMENT
        Me.LayoutControlItem70.Location = New System.Drawing.Point(525, 0)
        Me.LayoutControlItem70.MaxSize = New System.Drawing.Size(137, 38)
        Me.LayoutControlItem70.MinSize = New System.Drawing.Size(137, 38)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(137, 40)
        Me.LayoutControlItem70.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextVisible = False
        Me.LayoutControlItem71.Control = Me.tombol_simpan_equipment
        Me.LayoutControlItem71.Location = New System.Drawing.Point(662, 0)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextVisible = False
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup16, Me.EmptySpaceItem17})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlGroup15.Text = "Task Information"
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.EmptySpaceItem13})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(459, 536)
        Me.LayoutControlGroup16.TextVisible = False
        Me.LayoutControlItem12.Control = Me.WORK_GROUP_TASK
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        Me.LayoutControlItem47.Control = Me.ASIGN_TO_INDIVIDUAL
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        Me.LayoutControlItem48.Control = Me.JOB_DESC_CODE
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        Me.LayoutControlItem49.Control = Me.COMPLETION_INSTRUCTION
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        Me.LayoutControlItem50.Control = Me.WORK_ACTIVITY_CLASSIFICATION
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        Me.LayoutControlItem51.Control = Me.SAFETY_INSTRUCTION
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        Me.LayoutControlItem52.Control = Me.COMPLETION_TEXT_CODE
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 266)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(435, 246)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(459, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(631, 536)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem53})
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
        Me.LayoutControlGroup17.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlGroup17.Text = "Job Instruction"
        Me.LayoutControlItem53.Control = Me.JOB_INSTRUCTION
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem18, Me.LayoutControlGroup21})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlGroup18.Text = "Costs"
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(251, 0)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(839, 536)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup21.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem54, Me.EmptySpaceItem15, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.LayoutControlItem72, Me.LayoutControlItem73})
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        Me.LayoutControlGroup21.Size = New System.Drawing.Size(251, 536)
        Me.LayoutControlGroup21.TextVisible = False
        Me.LayoutControlItem54.Control = Me.ESTIMATED_DURATION_HOUR
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(227, 322)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.Control = Me.LAB_HOURS
        Me.LayoutControlItem64.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem64.MaxSize = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem64.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextVisible = False
        Me.LayoutControlItem65.Control = Me.LAB_COST
        Me.LayoutControlItem65.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem65.TextVisible = False
        Me.LayoutControlItem72.Control = Me.EQ_COST
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem72.TextVisible = False
        Me.LayoutControlItem73.Control = Me.MATERIAL_COST
        Me.LayoutControlItem73.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(227, 38)
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextVisible = False
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57, Me.EmptySpaceItem19})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlGroup19.Text = "Material"
        Me.LayoutControlItem55.Control = Me.DMaterial
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(1090, 496)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextVisible = False
        Me.LayoutControlItem56.Control = Me.tombol_add_material
        Me.LayoutControlItem56.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(168, 40)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem56.TextVisible = False
        Me.LayoutControlItem57.Control = Me.tombol_add_apl
        Me.LayoutControlItem57.Location = New System.Drawing.Point(168, 0)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(148, 40)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextVisible = False
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(774, 40)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem58, Me.LayoutControlItem60, Me.LayoutControlItem59, Me.EmptySpaceItem20, Me.LayoutControlItem61, Me.LayoutControlItem63, Me.LayoutControlItem62})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(1090, 536)
        Me.LayoutControlGroup20.Text = "Resource"
        Me.LayoutControlItem58.Control = Me.DResource
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(1090, 496)
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        Me.LayoutControlItem60.Control = Me.RESOURCE_CLASS
        Me.LayoutControlItem60.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem60.MaxSize = New System.Drawing.Size(215, 38)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(215, 38)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(215, 40)
        Me.LayoutControlItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextVisible = False
        Me.LayoutControlItem59.Control = Me.RESOURCE_TYPE
        Me.LayoutControlItem59.Location = New System.Drawing.Point(215, 0)
        Me.LayoutControlItem59.MaxSize = New System.Drawing.Size(225, 38)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(225, 38)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(225, 40)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextVisible = False
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(709, 0)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(381, 40)
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.Control = Me.HOURS_REQUIRED
        Me.LayoutControlItem61.Location = New System.Drawing.Point(440, 0)
        Me.LayoutControlItem61.MaxSize = New System.Drawing.Size(101, 38)
        Me.LayoutControlItem61.MinSize = New System.Drawing.Size(101, 38)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(101, 40)
        Me.LayoutControlItem61.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextVisible = False
        Me.LayoutControlItem63.Control = Me.RATE_AMMOUNT
        Me.LayoutControlItem63.Location = New System.Drawing.Point(541, 0)
        Me.LayoutControlItem63.MaxSize = New System.Drawing.Size(108, 38)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(108, 38)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(108, 40)
        Me.LayoutControlItem63.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextVisible = False
        Me.LayoutControlItem62.Control = Me.tombol_simpan_resource
        Me.LayoutControlItem62.Location = New System.Drawing.Point(649, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextVisible = False
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(618, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(496, 38)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.Control = Me.KETERANGAN_SJ
        Me.LayoutControlItem10.Location = New System.Drawing.Point(139, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(479, 38)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(479, 38)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(479, 38)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        Me.LayoutControlItem46.Control = Me.STANDART_JOB_TASK
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        Me.LayoutControlItem45.Control = Me.KETERANGAN_TASK
        Me.LayoutControlItem45.Location = New System.Drawing.Point(139, 38)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(479, 38)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(479, 38)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(479, 38)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(618, 38)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(496, 38)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.Control = Me.D1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(348, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(348, 706)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem22, Me.LayoutControlItem13, Me.LayoutControlItem30, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.EmptySpaceItem1})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(1486, 64)
        Me.LayoutControlGroup14.TextVisible = False
        Me.LayoutControlItem15.Control = Me.tombol_submit
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem15.Text = "Layout Tombol Simpan"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        Me.LayoutControlItem22.Control = Me.tombol_refresh
        Me.LayoutControlItem22.Location = New System.Drawing.Point(78, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        Me.LayoutControlItem13.Control = Me.tombol_new_rev
        Me.LayoutControlItem13.Location = New System.Drawing.Point(162, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(67, 40)
        Me.LayoutControlItem13.Text = "Layout Tombol New"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        Me.LayoutControlItem30.Control = Me.tombol_save_as
        Me.LayoutControlItem30.Location = New System.Drawing.Point(229, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(85, 40)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        Me.LayoutControlItem25.Control = Me.tombol_hapus_rev
        Me.LayoutControlItem25.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(77, 40)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem26.Control = Me.tombol_new_search
        Me.LayoutControlItem26.Location = New System.Drawing.Point(391, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(103, 40)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(494, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(968, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_edit, Me.tombol_hapus})
        Me.BM.MaxItemId = 52
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit3, Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit4, Me.RepositoryItemComboBox2})
        Me.tombol_edit.Caption = "Edit"
        Me.tombol_edit.Id = 43
        Me.tombol_edit.ImageOptions.Image = CType(resources.GetObject("tombol_edit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_edit.ImageOptions.LargeImage = CType(resources.GetObject("tombol_edit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_edit.Name = "tombol_edit"
        Me.tombol_hapus.Caption = "Delete"
        Me.tombol_hapus.Id = 44
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(256, 256)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "excel.png")
        Me.ImageCollection1.Images.SetKeyName(1, "pdf.png")
        Me.ImageCollection1.Images.SetKeyName(2, "ppt.png")
        Me.ImageCollection1.Images.SetKeyName(3, "txt.png")
        Me.ImageCollection1.Images.SetKeyName(4, "world.png")
        Me.ImageCollection1.Images.SetKeyName(5, "file.png")
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1506, 790)
        Me.Controls.Add(Me.LC)
        Me.Name = "StandartJob"
        Me.Text = "StandartJob"
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.STANDART_JOB_DISTRICT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MATERIAL_COST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ_COST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAB_COST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAB_HOURS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESTIMATED_DURATION_HOUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MATERIAL_COST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ_COST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RATE_EQUIPMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNIT_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQUIPMENT_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DEQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DEQView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_hapus_eq_sj2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAB_COST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAB_HOURS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RATE_AMMOUNT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HOURS_REQUIRED.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RESOURCE_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RESOURCE_CLASS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DResource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DResourceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_hapus_resource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMaterialView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOMBOL_HAPUS_DMATERIAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESTIMATED_DURATION_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JOB_INSTRUCTION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.COMPLETION_TEXT_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SAFETY_INSTRUCTION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_ACTIVITY_CLASSIFICATION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.COMPLETION_INSTRUCTION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JOB_DESC_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ASIGN_TO_INDIVIDUAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN_TASK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STANDART_JOB_TASK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_GROUP_TASK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN_SJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STANDART_JOB_CODE_SJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MODIFIED_TIME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MODIFIED_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CREATION_TIME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CREATION_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGambarBefore, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
