Partial Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.LayoutControlItem97.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem97.TextVisible = False
        '
        'LayoutControlItem98
        '
        Me.LayoutControlItem98.Control = Me.UOM
        Me.LayoutControlItem98.Location = New System.Drawing.Point(408, 0)
        Me.LayoutControlItem98.MaxSize = New System.Drawing.Size(152, 38)
        Me.LayoutControlItem98.MinSize = New System.Drawing.Size(152, 38)
        Me.LayoutControlItem98.Name = "LayoutControlItem98"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem98.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem98.TextVisible = False
        '
        'LayoutControlItem96
        '
        Me.LayoutControlItem96.Control = Me.RATE_EQUIPMENT
        Me.LayoutControlItem96.Location = New System.Drawing.Point(560, 0)
        Me.LayoutControlItem96.MaxSize = New System.Drawing.Size(123, 38)
        Me.LayoutControlItem96.MinSize = New System.Drawing.Size(123, 38)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(123, 40)
        Me.LayoutControlItem96.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem96.TextVisible = False
        '
        'LayoutControlItem95
        '
        Me.LayoutControlItem95.Control = Me.tombol_simpan_equipment
        Me.LayoutControlItem95.Location = New System.Drawing.Point(683, 0)
        Me.LayoutControlItem95.Name = "LayoutControlItem95"
        Me.LayoutControlItem95.Size = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem95.TextVisible = False
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(743, 0)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(218, 40)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup18
        '
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem75, Me.LayoutControlItem74, Me.LayoutControlItem70, Me.EmptySpaceItem15, Me.LayoutControlItem77, Me.EmptySpaceItem14})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup18.Text = "Initiation"
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.WORK_GROUP_TASK
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem75.MaxSize = New System.Drawing.Size(417, 38)
        Me.LayoutControlItem75.MinSize = New System.Drawing.Size(417, 38)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(417, 38)
        Me.LayoutControlItem75.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem75.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.ASIGN_TO_INDIVIDUAL
        Me.LayoutControlItem74.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(417, 38)
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.JOB_DESC_CODE
        Me.LayoutControlItem70.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(417, 38)
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(417, 274)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem77
        '
        Me.LayoutControlItem77.Control = Me.CREATION_DATE_TASK
        Me.LayoutControlItem77.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(417, 38)
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem77.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(417, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(544, 426)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup19
        '
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem78})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup19.Text = "Job Instruction"
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.JOB_INSTRUCTION
        Me.LayoutControlItem78.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextVisible = False
        '
        'LayoutControlGroup20
        '
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem24, Me.LayoutControlItem122, Me.LayoutControlItem123, Me.LayoutControlItem124, Me.LayoutControlItem125, Me.EmptySpaceItem26})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup20.Text = "Planning"
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(390, 0)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(571, 426)
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem122
        '
        Me.LayoutControlItem122.Control = Me.SAFETY_INSTRUCTION
        Me.LayoutControlItem122.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem122.MaxSize = New System.Drawing.Size(390, 38)
        Me.LayoutControlItem122.MinSize = New System.Drawing.Size(390, 38)
        Me.LayoutControlItem122.Name = "LayoutControlItem122"
        Me.LayoutControlItem122.Size = New System.Drawing.Size(390, 38)
        Me.LayoutControlItem122.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem122.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem122.TextVisible = False
        '
        'LayoutControlItem123
        '
        Me.LayoutControlItem123.Control = Me.WORK_ACTIVITY_CLASSIFICATION
        Me.LayoutControlItem123.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem123.Name = "LayoutControlItem123"
        Me.LayoutControlItem123.Size = New System.Drawing.Size(390, 38)
        Me.LayoutControlItem123.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem123.TextVisible = False
        '
        'LayoutControlItem124
        '
        Me.LayoutControlItem124.Control = Me.COMPLETION_INSTRUCTION
        Me.LayoutControlItem124.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem124.Name = "LayoutControlItem124"
        Me.LayoutControlItem124.Size = New System.Drawing.Size(390, 38)
        Me.LayoutControlItem124.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem124.TextVisible = False
        '
        'LayoutControlItem125
        '
        Me.LayoutControlItem125.Control = Me.COMPLETION_TEXT_CODE
        Me.LayoutControlItem125.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem125.Name = "LayoutControlItem125"
        Me.LayoutControlItem125.Size = New System.Drawing.Size(390, 38)
        Me.LayoutControlItem125.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem125.TextVisible = False
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(390, 274)
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup21
        '
        Me.LayoutControlGroup21.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem84, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.LayoutControlItem83, Me.LayoutControlItem81, Me.LayoutControlItem82, Me.LayoutControlItem85})
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        Me.LayoutControlGroup21.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup21.Text = "Costs"
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.Control = Me.LAB_HOURS
        Me.LayoutControlItem84.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem84.MaxSize = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem84.MinSize = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem84.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(218, 236)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(218, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(743, 426)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem83
        '
        Me.LayoutControlItem83.Control = Me.LAB_COST
        Me.LayoutControlItem83.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem83.TextVisible = False
        '
        'LayoutControlItem81
        '
        Me.LayoutControlItem81.Control = Me.MATERIAL_COST
        Me.LayoutControlItem81.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.TextVisible = False
        '
        'LayoutControlItem82
        '
        Me.LayoutControlItem82.Control = Me.EQ_COST
        Me.LayoutControlItem82.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem82.TextVisible = False
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.Control = Me.ESTIMATED_DURATION_HOUR
        Me.LayoutControlItem85.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(218, 38)
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.TextVisible = False
        '
        'LayoutControlGroup22
        '
        Me.LayoutControlGroup22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem86, Me.LayoutControlItem87, Me.LayoutControlItem88, Me.EmptySpaceItem18})
        Me.LayoutControlGroup22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup22.Name = "LayoutControlGroup22"
        Me.LayoutControlGroup22.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup22.Text = "Material"
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.Control = Me.tombol_add_apl
        Me.LayoutControlItem86.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(148, 40)
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem86.TextVisible = False
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.tombol_add_material
        Me.LayoutControlItem87.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(168, 40)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem87.TextVisible = False
        '
        'LayoutControlItem88
        '
        Me.LayoutControlItem88.Control = Me.DMaterial
        Me.LayoutControlItem88.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem88.Name = "LayoutControlItem88"
        Me.LayoutControlItem88.Size = New System.Drawing.Size(961, 386)
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem88.TextVisible = False
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(645, 40)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem94, Me.LayoutControlItem93, Me.LayoutControlItem92, Me.LayoutControlItem91, Me.LayoutControlItem90, Me.LayoutControlItem89, Me.EmptySpaceItem20})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup23.Text = "Resource"
        '
        'LayoutControlItem94
        '
        Me.LayoutControlItem94.Control = Me.DResource
        Me.LayoutControlItem94.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem94.Name = "LayoutControlItem94"
        Me.LayoutControlItem94.Size = New System.Drawing.Size(961, 386)
        Me.LayoutControlItem94.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem94.TextVisible = False
        '
        'LayoutControlItem93
        '
        Me.LayoutControlItem93.Control = Me.RESOURCE_CLASS
        Me.LayoutControlItem93.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem93.MaxSize = New System.Drawing.Size(236, 38)
        Me.LayoutControlItem93.MinSize = New System.Drawing.Size(236, 38)
        Me.LayoutControlItem93.Name = "LayoutControlItem93"
        Me.LayoutControlItem93.Size = New System.Drawing.Size(236, 40)
        Me.LayoutControlItem93.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem93.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem93.TextVisible = False
        '
        'LayoutControlItem92
        '
        Me.LayoutControlItem92.Control = Me.RESOURCE_TYPE
        Me.LayoutControlItem92.Location = New System.Drawing.Point(236, 0)
        Me.LayoutControlItem92.MaxSize = New System.Drawing.Size(241, 38)
        Me.LayoutControlItem92.MinSize = New System.Drawing.Size(241, 38)
        Me.LayoutControlItem92.Name = "LayoutControlItem92"
        Me.LayoutControlItem92.Size = New System.Drawing.Size(241, 40)
        Me.LayoutControlItem92.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem92.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem92.TextVisible = False
        '
        'LayoutControlItem91
        '
        Me.LayoutControlItem91.Control = Me.HOURS_REQUIRED
        Me.LayoutControlItem91.Location = New System.Drawing.Point(477, 0)
        Me.LayoutControlItem91.MaxSize = New System.Drawing.Size(104, 38)
        Me.LayoutControlItem91.MinSize = New System.Drawing.Size(104, 38)
        Me.LayoutControlItem91.Name = "LayoutControlItem91"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem91.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem91.TextVisible = False
        '
        'LayoutControlItem90
        '
        Me.LayoutControlItem90.Control = Me.RATE_AMMOUNT
        Me.LayoutControlItem90.Location = New System.Drawing.Point(581, 0)
        Me.LayoutControlItem90.MaxSize = New System.Drawing.Size(122, 38)
        Me.LayoutControlItem90.MinSize = New System.Drawing.Size(122, 38)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(122, 40)
        Me.LayoutControlItem90.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextVisible = False
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.tombol_simpan_resource
        Me.LayoutControlItem89.Location = New System.Drawing.Point(703, 0)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextVisible = False
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(763, 0)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(198, 40)
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup25
        '
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem101})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup25.Text = "Task Notes"
        '
        'LayoutControlItem101
        '
        Me.LayoutControlItem101.Control = Me.TASK_NOTES
        Me.LayoutControlItem101.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem101.Name = "LayoutControlItem101"
        Me.LayoutControlItem101.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlItem101.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem101.TextVisible = False
        '
        'LayoutControlGroup26
        '
        Me.LayoutControlGroup26.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem102, Me.LayoutControlItem104, Me.LayoutControlItem103, Me.EmptySpaceItem21, Me.EmptySpaceItem22, Me.LayoutControlItem105, Me.LayoutControlItem127})
        Me.LayoutControlGroup26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup26.Name = "LayoutControlGroup26"
        Me.LayoutControlGroup26.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup26.Text = "Completion"
        '
        'LayoutControlItem102
        '
        Me.LayoutControlItem102.Control = Me.COMPLETED_BY_TASK
        Me.LayoutControlItem102.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem102.Name = "LayoutControlItem102"
        Me.LayoutControlItem102.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem102.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem102.TextVisible = False
        '
        'LayoutControlItem104
        '
        Me.LayoutControlItem104.Control = Me.COMPLETED_DATE_TASK
        Me.LayoutControlItem104.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem104.Name = "LayoutControlItem104"
        Me.LayoutControlItem104.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem104.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem104.TextVisible = False
        '
        'LayoutControlItem103
        '
        Me.LayoutControlItem103.Control = Me.COMPLETED_TIME_TASK
        Me.LayoutControlItem103.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem103.Name = "LayoutControlItem103"
        Me.LayoutControlItem103.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem103.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem103.TextVisible = False
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(361, 234)
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(361, 0)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(600, 426)
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem105
        '
        Me.LayoutControlItem105.Control = Me.COMPLETION_CODE_TASK
        Me.LayoutControlItem105.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem105.MaxSize = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem105.MinSize = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem105.Name = "LayoutControlItem105"
        Me.LayoutControlItem105.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem105.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem105.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem105.TextVisible = False
        '
        'LayoutControlItem127
        '
        Me.LayoutControlItem127.Control = Me.tombol_complete_task
        Me.LayoutControlItem127.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem127.Name = "LayoutControlItem127"
        Me.LayoutControlItem127.Size = New System.Drawing.Size(361, 40)
        Me.LayoutControlItem127.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem127.TextVisible = False
        '
        'LayoutControlGroup27
        '
        Me.LayoutControlGroup27.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem106})
        Me.LayoutControlGroup27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup27.Name = "LayoutControlGroup27"
        Me.LayoutControlGroup27.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup27.Text = "Completion Comments"
        '
        'LayoutControlItem106
        '
        Me.LayoutControlItem106.Control = Me.COMPLETION_COMMENTS
        Me.LayoutControlItem106.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem106.Name = "LayoutControlItem106"
        Me.LayoutControlItem106.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlItem106.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem106.TextVisible = False
        '
        'LayoutControlGroup28
        '
        Me.LayoutControlGroup28.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem113, Me.LayoutControlItem107, Me.LayoutControlItem110, Me.LayoutControlItem109, Me.LayoutControlItem112, Me.LayoutControlItem111, Me.LayoutControlItem115, Me.LayoutControlItem108, Me.LayoutControlItem114, Me.LayoutControlItem116, Me.LayoutControlItem117, Me.EmptySpaceItem23})
        Me.LayoutControlGroup28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup28.Name = "LayoutControlGroup28"
        Me.LayoutControlGroup28.Size = New System.Drawing.Size(961, 426)
        Me.LayoutControlGroup28.Text = "Dispatch Assignment"
        '
        'LayoutControlItem113
        '
        Me.LayoutControlItem113.Control = Me.ASSIGN_PERSON
        Me.LayoutControlItem113.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem113.Name = "LayoutControlItem113"
        Me.LayoutControlItem113.Size = New System.Drawing.Size(856, 40)
        Me.LayoutControlItem113.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem113.TextVisible = False
        '
        'LayoutControlItem107
        '
        Me.LayoutControlItem107.Control = Me.DDispatch
        Me.LayoutControlItem107.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem107.Name = "LayoutControlItem107"
        Me.LayoutControlItem107.Size = New System.Drawing.Size(961, 348)
        Me.LayoutControlItem107.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem107.TextVisible = False
        '
        'LayoutControlItem110
        '
        Me.LayoutControlItem110.Control = Me.PLAN_START_DATE
        Me.LayoutControlItem110.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem110.MaxSize = New System.Drawing.Size(123, 38)
        Me.LayoutControlItem110.MinSize = New System.Drawing.Size(123, 38)
        Me.LayoutControlItem110.Name = "LayoutControlItem110"
        Me.LayoutControlItem110.Size = New System.Drawing.Size(123, 38)
        Me.LayoutControlItem110.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem110.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem110.TextVisible = False
        '
        'LayoutControlItem109
        '
        Me.LayoutControlItem109.Control = Me.PLAN_START_TIME
        Me.LayoutControlItem109.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem109.MaxSize = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem109.MinSize = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem109.Name = "LayoutControlItem109"
        Me.LayoutControlItem109.Size = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem109.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem109.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem109.TextVisible = False
        '
        'LayoutControlItem112
        '
        Me.LayoutControlItem112.Control = Me.PLAN_FINISH_DATE
        Me.LayoutControlItem112.Location = New System.Drawing.Point(233, 0)
        Me.LayoutControlItem112.MaxSize = New System.Drawing.Size(122, 38)
        Me.LayoutControlItem112.MinSize = New System.Drawing.Size(122, 38)
        Me.LayoutControlItem112.Name = "LayoutControlItem112"
        Me.LayoutControlItem112.Size = New System.Drawing.Size(122, 38)
        Me.LayoutControlItem112.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem112.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem112.TextVisible = False
        '
        'LayoutControlItem111
        '
        Me.LayoutControlItem111.Control = Me.PLAN_FINISH_TIME
        Me.LayoutControlItem111.Location = New System.Drawing.Point(355, 0)
        Me.LayoutControlItem111.MaxSize = New System.Drawing.Size(115, 38)
        Me.LayoutControlItem111.MinSize = New System.Drawing.Size(115, 38)
        Me.LayoutControlItem111.Name = "LayoutControlItem111"
        Me.LayoutControlItem111.Size = New System.Drawing.Size(115, 38)
        Me.LayoutControlItem111.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem111.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem111.TextVisible = False
        '
        'LayoutControlItem115
        '
        Me.LayoutControlItem115.Control = Me.ACT_START_DATE
        Me.LayoutControlItem115.Location = New System.Drawing.Point(470, 0)
        Me.LayoutControlItem115.MaxSize = New System.Drawing.Size(117, 38)
        Me.LayoutControlItem115.MinSize = New System.Drawing.Size(117, 38)
        Me.LayoutControlItem115.Name = "LayoutControlItem115"
        Me.LayoutControlItem115.Size = New System.Drawing.Size(117, 38)
        Me.LayoutControlItem115.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem115.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem115.TextVisible = False
        '
        'LayoutControlItem108
        '
        Me.LayoutControlItem108.Control = Me.tombol_save_dispatch
        Me.LayoutControlItem108.Location = New System.Drawing.Point(856, 38)
        Me.LayoutControlItem108.Name = "LayoutControlItem108"
        Me.LayoutControlItem108.Size = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem108.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem108.TextVisible = False
        '
        'LayoutControlItem114
        '
        Me.LayoutControlItem114.Control = Me.ACT_START_TIME
        Me.LayoutControlItem114.Location = New System.Drawing.Point(587, 0)
        Me.LayoutControlItem114.MaxSize = New System.Drawing.Size(113, 38)
        Me.LayoutControlItem114.MinSize = New System.Drawing.Size(113, 38)
        Me.LayoutControlItem114.Name = "LayoutControlItem114"
        Me.LayoutControlItem114.Size = New System.Drawing.Size(113, 38)
        Me.LayoutControlItem114.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem114.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem114.TextVisible = False
        '
        'LayoutControlItem116
        '
        Me.LayoutControlItem116.Control = Me.ACT_FINISH_TIME
        Me.LayoutControlItem116.Location = New System.Drawing.Point(816, 0)
        Me.LayoutControlItem116.MaxSize = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem116.MinSize = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem116.Name = "LayoutControlItem116"
        Me.LayoutControlItem116.Size = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem116.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem116.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem116.TextVisible = False
        '
        'LayoutControlItem117
        '
        Me.LayoutControlItem117.Control = Me.ACT_FINISH_DATE
        Me.LayoutControlItem117.Location = New System.Drawing.Point(700, 0)
        Me.LayoutControlItem117.MaxSize = New System.Drawing.Size(116, 38)
        Me.LayoutControlItem117.MinSize = New System.Drawing.Size(116, 38)
        Me.LayoutControlItem117.Name = "LayoutControlItem117"
        Me.LayoutControlItem117.Size = New System.Drawing.Size(116, 38)
        Me.LayoutControlItem117.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem117.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem117.TextVisible = False
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(926, 0)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(35, 78)
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.EQUIPMENT_NUMBER
        Me.LayoutControlItem8.Location = New System.Drawing.Point(327, 64)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(161, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(161, 38)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(161, 38)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(327, 672)
        Me.LayoutControlGroup11.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.D1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(303, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(303, 648)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.EQUIPMENT_REFERENCE
        Me.LayoutControlItem9.Location = New System.Drawing.Point(488, 64)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(149, 38)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(149, 38)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(149, 38)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.EQUIPMENT_STATUS
        Me.LayoutControlItem40.Location = New System.Drawing.Point(637, 64)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(176, 0)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(176, 38)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(176, 38)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.EQUIPMENT_LOCATION
        Me.LayoutControlItem39.Location = New System.Drawing.Point(1022, 64)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(54, 38)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.DISTRICT_CODE
        Me.LayoutControlItem7.Location = New System.Drawing.Point(813, 64)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(209, 38)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(209, 38)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(209, 38)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.EQUIPMENT_DESC1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(327, 102)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(54, 38)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(325, 38)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.EQUIPMENT_DESC2
        Me.LayoutControlItem11.Location = New System.Drawing.Point(652, 102)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(684, 38)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup29
        '
        Me.LayoutControlGroup29.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem2})
        Me.LayoutControlGroup29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup29.Name = "LayoutControlGroup29"
        Me.LayoutControlGroup29.Size = New System.Drawing.Size(1336, 64)
        Me.LayoutControlGroup29.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.tombol_submit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.tombol_refresh
        Me.LayoutControlItem4.Location = New System.Drawing.Point(78, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.tombol_hapus_rev
        Me.LayoutControlItem3.Location = New System.Drawing.Point(162, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(77, 40)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(239, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1073, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem118
        '
        Me.LayoutControlItem118.Control = Me.COMPLETION_TEXT_CODE
        Me.LayoutControlItem118.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem118.MaxSize = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem118.MinSize = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem118.Name = "LayoutControlItem118"
        Me.LayoutControlItem118.Size = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem118.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem118.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem118.TextVisible = False
        '
        'LayoutControlItem119
        '
        Me.LayoutControlItem119.Control = Me.SAFETY_INSTRUCTION
        Me.LayoutControlItem119.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem119.Name = "LayoutControlItem119"
        Me.LayoutControlItem119.Size = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem119.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem119.TextVisible = False
        '
        'LayoutControlItem120
        '
        Me.LayoutControlItem120.Control = Me.WORK_ACTIVITY_CLASSIFICATION
        Me.LayoutControlItem120.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem120.Name = "LayoutControlItem120"
        Me.LayoutControlItem120.Size = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem120.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem120.TextVisible = False
        '
        'LayoutControlItem121
        '
        Me.LayoutControlItem121.Control = Me.COMPLETION_INSTRUCTION
        Me.LayoutControlItem121.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem121.Name = "LayoutControlItem121"
        Me.LayoutControlItem121.Size = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem121.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem121.TextVisible = False
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
    End Sub

End Class
