Partial Class MST
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MST))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tombol_view = New DevExpress.XtraEditors.SimpleButton()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MAX_INSTANCE = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_cari_equipment = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.PLANT_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.EQUIPMENT_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_save_as = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_new_search = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_hapus_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_new_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_submit = New DevExpress.XtraEditors.SimpleButton()
        Me.DURATION_HOURS = New DevExpress.XtraEditors.TextEdit()
        Me.MODIFIER_CODE = New DevExpress.XtraEditors.TextEdit()
        Me.COMPONENT_CODE = New DevExpress.XtraEditors.TextEdit()
        Me.ORIGINATOR_PRIORITY = New DevExpress.XtraEditors.TextEdit()
        Me.WORK_ORDER_TYPE = New DevExpress.XtraEditors.TextEdit()
        Me.WORK_GROUP_STANDART_JOB = New DevExpress.XtraEditors.TextEdit()
        Me.MAINTENANCE_TYPE = New DevExpress.XtraEditors.TextEdit()
        Me.DESC_STANDART_JOB = New DevExpress.XtraEditors.TextEdit()
        Me.LAST_SCHEDULE_STAT1 = New DevExpress.XtraEditors.TextEdit()
        Me.SCHEDULE_FREQ1 = New DevExpress.XtraEditors.TextEdit()
        Me.STATISTIC_TYPE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SCHEDULE_INDICATOR = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.EXPIRED_DATE = New DevExpress.XtraEditors.DateEdit()
        Me.JOB_DESC_CODE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView13 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.STANDART_JOB_NO = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WORK_GROUP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TASK_DESCRIPTION = New DevExpress.XtraEditors.TextEdit()
        Me.TASK_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.DESC1 = New DevExpress.XtraEditors.TextEdit()
        Me.DESC2 = New DevExpress.XtraEditors.TextEdit()
        Me.EGI = New DevExpress.XtraEditors.TextEdit()
        Me.S_PLANT_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.S_EQUIPMENT_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.chkSuppres = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.G1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAX_INSTANCE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQUIPMENT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DURATION_HOURS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MODIFIER_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.COMPONENT_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ORIGINATOR_PRIORITY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_ORDER_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_GROUP_STANDART_JOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAINTENANCE_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC_STANDART_JOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAST_SCHEDULE_STAT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SCHEDULE_FREQ1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STATISTIC_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SCHEDULE_INDICATOR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXPIRED_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXPIRED_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JOB_DESC_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STANDART_JOB_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_GROUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TASK_DESCRIPTION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TASK_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EGI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_PLANT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_EQUIPMENT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSuppres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tombol_view)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.MAX_INSTANCE)
        Me.LayoutControl1.Controls.Add(Me.tombol_cari_equipment)
        Me.LayoutControl1.Controls.Add(Me.tombol_refresh)
        Me.LayoutControl1.Controls.Add(Me.PLANT_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.tombol_save_as)
        Me.LayoutControl1.Controls.Add(Me.tombol_new_search)
        Me.LayoutControl1.Controls.Add(Me.tombol_hapus_rev)
        Me.LayoutControl1.Controls.Add(Me.tombol_new_rev)
        Me.LayoutControl1.Controls.Add(Me.tombol_submit)
        Me.LayoutControl1.Controls.Add(Me.DURATION_HOURS)
        Me.LayoutControl1.Controls.Add(Me.MODIFIER_CODE)
        Me.LayoutControl1.Controls.Add(Me.COMPONENT_CODE)
        Me.LayoutControl1.Controls.Add(Me.ORIGINATOR_PRIORITY)
        Me.LayoutControl1.Controls.Add(Me.WORK_ORDER_TYPE)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP_STANDART_JOB)
        Me.LayoutControl1.Controls.Add(Me.MAINTENANCE_TYPE)
        Me.LayoutControl1.Controls.Add(Me.DESC_STANDART_JOB)
        Me.LayoutControl1.Controls.Add(Me.LAST_SCHEDULE_STAT1)
        Me.LayoutControl1.Controls.Add(Me.SCHEDULE_FREQ1)
        Me.LayoutControl1.Controls.Add(Me.STATISTIC_TYPE)
        Me.LayoutControl1.Controls.Add(Me.SCHEDULE_INDICATOR)
        Me.LayoutControl1.Controls.Add(Me.EXPIRED_DATE)
        Me.LayoutControl1.Controls.Add(Me.JOB_DESC_CODE)
        Me.LayoutControl1.Controls.Add(Me.STANDART_JOB_NO)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP)
        Me.LayoutControl1.Controls.Add(Me.TASK_DESCRIPTION)
        Me.LayoutControl1.Controls.Add(Me.TASK_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.DESC1)
        Me.LayoutControl1.Controls.Add(Me.DESC2)
        Me.LayoutControl1.Controls.Add(Me.EGI)
        Me.LayoutControl1.Controls.Add(Me.S_PLANT_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.S_EQUIPMENT_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.chkSuppres)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1393, 806)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tombol_view
        '
        Me.tombol_view.AutoWidthInLayoutControl = True
        Me.tombol_view.ImageOptions.Image = CType(resources.GetObject("tombol_view.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view.Location = New System.Drawing.Point(335, 265)
        Me.tombol_view.Name = "tombol_view"
        Me.tombol_view.Size = New System.Drawing.Size(64, 36)
        Me.tombol_view.StyleController = Me.LayoutControl1
        Me.tombol_view.TabIndex = 966
        Me.tombol_view.Text = "View"
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(24, 305)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1345, 477)
        Me.D1.TabIndex = 965
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn3, Me.GridColumn4})
        Me.D1View.DetailHeight = 50
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsCustomization.AllowSort = False
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Reference"
        Me.GridColumn5.FieldName = "reference"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Planned Start Date"
        Me.GridColumn3.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "next_sched_date"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 127
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Description"
        Me.GridColumn4.FieldName = "description"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 125
        '
        'MAX_INSTANCE
        '
        Me.MAX_INSTANCE.EditValue = "10"
        Me.MAX_INSTANCE.EnterMoveNextControl = True
        Me.MAX_INSTANCE.Location = New System.Drawing.Point(131, 265)
        Me.MAX_INSTANCE.Name = "MAX_INSTANCE"
        Me.MAX_INSTANCE.Properties.AdvancedModeOptions.Label = "Maximum Number of instances"
        Me.MAX_INSTANCE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.MAX_INSTANCE.Properties.MaskSettings.Set("mask", "d")
        Me.MAX_INSTANCE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAX_INSTANCE.Properties.UseMaskAsDisplayFormat = True
        Me.MAX_INSTANCE.Size = New System.Drawing.Size(200, 34)
        Me.MAX_INSTANCE.StyleController = Me.LayoutControl1
        Me.MAX_INSTANCE.TabIndex = 964
        '
        'tombol_cari_equipment
        '
        Me.tombol_cari_equipment.AutoWidthInLayoutControl = True
        Me.tombol_cari_equipment.ImageOptions.Image = CType(resources.GetObject("tombol_cari_equipment.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_cari_equipment.Location = New System.Drawing.Point(452, 64)
        Me.tombol_cari_equipment.Name = "tombol_cari_equipment"
        Me.tombol_cari_equipment.Size = New System.Drawing.Size(128, 36)
        Me.tombol_cari_equipment.StyleController = Me.LayoutControl1
        Me.tombol_cari_equipment.TabIndex = 962
        Me.tombol_cari_equipment.Text = "Search Equipment"
        '
        'tombol_refresh
        '
        Me.tombol_refresh.AutoWidthInLayoutControl = True
        Me.tombol_refresh.ImageOptions.Image = CType(resources.GetObject("tombol_refresh.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh.Location = New System.Drawing.Point(90, 12)
        Me.tombol_refresh.Name = "tombol_refresh"
        Me.tombol_refresh.Size = New System.Drawing.Size(80, 36)
        Me.tombol_refresh.StyleController = Me.LayoutControl1
        Me.tombol_refresh.TabIndex = 961
        Me.tombol_refresh.Text = "Refresh"
        '
        'PLANT_NUMBER
        '
        Me.PLANT_NUMBER.EditValue = ""
        Me.PLANT_NUMBER.Enabled = False
        Me.PLANT_NUMBER.EnterMoveNextControl = True
        Me.PLANT_NUMBER.Location = New System.Drawing.Point(192, 104)
        Me.PLANT_NUMBER.Name = "PLANT_NUMBER"
        Me.PLANT_NUMBER.Properties.AdvancedModeOptions.Label = "Plant Number"
        Me.PLANT_NUMBER.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PLANT_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NUMBER.Size = New System.Drawing.Size(164, 34)
        Me.PLANT_NUMBER.StyleController = Me.LayoutControl1
        Me.PLANT_NUMBER.TabIndex = 960
        '
        'EQUIPMENT_NUMBER
        '
        Me.EQUIPMENT_NUMBER.EditValue = ""
        Me.EQUIPMENT_NUMBER.Enabled = False
        Me.EQUIPMENT_NUMBER.EnterMoveNextControl = True
        Me.EQUIPMENT_NUMBER.Location = New System.Drawing.Point(24, 104)
        Me.EQUIPMENT_NUMBER.Name = "EQUIPMENT_NUMBER"
        Me.EQUIPMENT_NUMBER.Properties.AdvancedModeOptions.Label = "Equipment Number"
        Me.EQUIPMENT_NUMBER.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EQUIPMENT_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIPMENT_NUMBER.Size = New System.Drawing.Size(164, 34)
        Me.EQUIPMENT_NUMBER.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_NUMBER.TabIndex = 959
        '
        'tombol_save_as
        '
        Me.tombol_save_as.AutoWidthInLayoutControl = True
        Me.tombol_save_as.ImageOptions.Image = CType(resources.GetObject("tombol_save_as.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_save_as.Location = New System.Drawing.Point(241, 12)
        Me.tombol_save_as.Name = "tombol_save_as"
        Me.tombol_save_as.Size = New System.Drawing.Size(81, 36)
        Me.tombol_save_as.StyleController = Me.LayoutControl1
        Me.tombol_save_as.TabIndex = 958
        Me.tombol_save_as.Text = "Save As"
        '
        'tombol_new_search
        '
        Me.tombol_new_search.AutoWidthInLayoutControl = True
        Me.tombol_new_search.ImageOptions.Image = CType(resources.GetObject("tombol_new_search.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_search.Location = New System.Drawing.Point(403, 12)
        Me.tombol_new_search.Name = "tombol_new_search"
        Me.tombol_new_search.Size = New System.Drawing.Size(99, 36)
        Me.tombol_new_search.StyleController = Me.LayoutControl1
        Me.tombol_new_search.TabIndex = 957
        Me.tombol_new_search.Text = "New Search"
        '
        'tombol_hapus_rev
        '
        Me.tombol_hapus_rev.AutoWidthInLayoutControl = True
        Me.tombol_hapus_rev.ImageOptions.Image = CType(resources.GetObject("tombol_hapus_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus_rev.Location = New System.Drawing.Point(326, 12)
        Me.tombol_hapus_rev.Name = "tombol_hapus_rev"
        Me.tombol_hapus_rev.Size = New System.Drawing.Size(73, 36)
        Me.tombol_hapus_rev.StyleController = Me.LayoutControl1
        Me.tombol_hapus_rev.TabIndex = 956
        Me.tombol_hapus_rev.Text = "Delete"
        '
        'tombol_new_rev
        '
        Me.tombol_new_rev.AutoWidthInLayoutControl = True
        Me.tombol_new_rev.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev.Location = New System.Drawing.Point(174, 12)
        Me.tombol_new_rev.Name = "tombol_new_rev"
        Me.tombol_new_rev.Size = New System.Drawing.Size(63, 36)
        Me.tombol_new_rev.StyleController = Me.LayoutControl1
        Me.tombol_new_rev.TabIndex = 955
        Me.tombol_new_rev.Text = "New"
        '
        'tombol_submit
        '
        Me.tombol_submit.AutoWidthInLayoutControl = True
        Me.tombol_submit.ImageOptions.Image = CType(resources.GetObject("tombol_submit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_submit.Location = New System.Drawing.Point(12, 12)
        Me.tombol_submit.Name = "tombol_submit"
        Me.tombol_submit.Size = New System.Drawing.Size(74, 36)
        Me.tombol_submit.StyleController = Me.LayoutControl1
        Me.tombol_submit.TabIndex = 954
        Me.tombol_submit.Text = "Submit"
        '
        'DURATION_HOURS
        '
        Me.DURATION_HOURS.EditValue = ""
        Me.DURATION_HOURS.Enabled = False
        Me.DURATION_HOURS.EnterMoveNextControl = True
        Me.DURATION_HOURS.Location = New System.Drawing.Point(36, 543)
        Me.DURATION_HOURS.Name = "DURATION_HOURS"
        Me.DURATION_HOURS.Properties.AdvancedModeOptions.Label = "Duration Hours"
        Me.DURATION_HOURS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DURATION_HOURS.Size = New System.Drawing.Size(489, 34)
        Me.DURATION_HOURS.StyleController = Me.LayoutControl1
        Me.DURATION_HOURS.TabIndex = 953
        '
        'MODIFIER_CODE
        '
        Me.MODIFIER_CODE.EditValue = ""
        Me.MODIFIER_CODE.Enabled = False
        Me.MODIFIER_CODE.EnterMoveNextControl = True
        Me.MODIFIER_CODE.Location = New System.Drawing.Point(36, 505)
        Me.MODIFIER_CODE.Name = "MODIFIER_CODE"
        Me.MODIFIER_CODE.Properties.AdvancedModeOptions.Label = "Modifier Code"
        Me.MODIFIER_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MODIFIER_CODE.Size = New System.Drawing.Size(489, 34)
        Me.MODIFIER_CODE.StyleController = Me.LayoutControl1
        Me.MODIFIER_CODE.TabIndex = 952
        '
        'COMPONENT_CODE
        '
        Me.COMPONENT_CODE.EditValue = ""
        Me.COMPONENT_CODE.Enabled = False
        Me.COMPONENT_CODE.EnterMoveNextControl = True
        Me.COMPONENT_CODE.Location = New System.Drawing.Point(36, 467)
        Me.COMPONENT_CODE.Name = "COMPONENT_CODE"
        Me.COMPONENT_CODE.Properties.AdvancedModeOptions.Label = "Component Code"
        Me.COMPONENT_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.COMPONENT_CODE.Size = New System.Drawing.Size(489, 34)
        Me.COMPONENT_CODE.StyleController = Me.LayoutControl1
        Me.COMPONENT_CODE.TabIndex = 951
        '
        'ORIGINATOR_PRIORITY
        '
        Me.ORIGINATOR_PRIORITY.EditValue = ""
        Me.ORIGINATOR_PRIORITY.Enabled = False
        Me.ORIGINATOR_PRIORITY.EnterMoveNextControl = True
        Me.ORIGINATOR_PRIORITY.Location = New System.Drawing.Point(36, 429)
        Me.ORIGINATOR_PRIORITY.Name = "ORIGINATOR_PRIORITY"
        Me.ORIGINATOR_PRIORITY.Properties.AdvancedModeOptions.Label = "Originator Priority"
        Me.ORIGINATOR_PRIORITY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ORIGINATOR_PRIORITY.Size = New System.Drawing.Size(489, 34)
        Me.ORIGINATOR_PRIORITY.StyleController = Me.LayoutControl1
        Me.ORIGINATOR_PRIORITY.TabIndex = 950
        '
        'WORK_ORDER_TYPE
        '
        Me.WORK_ORDER_TYPE.EditValue = ""
        Me.WORK_ORDER_TYPE.Enabled = False
        Me.WORK_ORDER_TYPE.EnterMoveNextControl = True
        Me.WORK_ORDER_TYPE.Location = New System.Drawing.Point(36, 391)
        Me.WORK_ORDER_TYPE.Name = "WORK_ORDER_TYPE"
        Me.WORK_ORDER_TYPE.Properties.AdvancedModeOptions.Label = "Work Order Type"
        Me.WORK_ORDER_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_ORDER_TYPE.Size = New System.Drawing.Size(489, 34)
        Me.WORK_ORDER_TYPE.StyleController = Me.LayoutControl1
        Me.WORK_ORDER_TYPE.TabIndex = 949
        '
        'WORK_GROUP_STANDART_JOB
        '
        Me.WORK_GROUP_STANDART_JOB.EditValue = ""
        Me.WORK_GROUP_STANDART_JOB.Enabled = False
        Me.WORK_GROUP_STANDART_JOB.EnterMoveNextControl = True
        Me.WORK_GROUP_STANDART_JOB.Location = New System.Drawing.Point(36, 315)
        Me.WORK_GROUP_STANDART_JOB.Name = "WORK_GROUP_STANDART_JOB"
        Me.WORK_GROUP_STANDART_JOB.Properties.AdvancedModeOptions.Label = "Work Group"
        Me.WORK_GROUP_STANDART_JOB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP_STANDART_JOB.Size = New System.Drawing.Size(489, 34)
        Me.WORK_GROUP_STANDART_JOB.StyleController = Me.LayoutControl1
        Me.WORK_GROUP_STANDART_JOB.TabIndex = 948
        '
        'MAINTENANCE_TYPE
        '
        Me.MAINTENANCE_TYPE.EditValue = ""
        Me.MAINTENANCE_TYPE.Enabled = False
        Me.MAINTENANCE_TYPE.EnterMoveNextControl = True
        Me.MAINTENANCE_TYPE.Location = New System.Drawing.Point(36, 353)
        Me.MAINTENANCE_TYPE.Name = "MAINTENANCE_TYPE"
        Me.MAINTENANCE_TYPE.Properties.AdvancedModeOptions.Label = "Maintenance Type"
        Me.MAINTENANCE_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAINTENANCE_TYPE.Size = New System.Drawing.Size(489, 34)
        Me.MAINTENANCE_TYPE.StyleController = Me.LayoutControl1
        Me.MAINTENANCE_TYPE.TabIndex = 947
        '
        'DESC_STANDART_JOB
        '
        Me.DESC_STANDART_JOB.EditValue = ""
        Me.DESC_STANDART_JOB.Enabled = False
        Me.DESC_STANDART_JOB.EnterMoveNextControl = True
        Me.DESC_STANDART_JOB.Location = New System.Drawing.Point(36, 277)
        Me.DESC_STANDART_JOB.Name = "DESC_STANDART_JOB"
        Me.DESC_STANDART_JOB.Properties.AdvancedModeOptions.Label = "Description"
        Me.DESC_STANDART_JOB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC_STANDART_JOB.Size = New System.Drawing.Size(489, 34)
        Me.DESC_STANDART_JOB.StyleController = Me.LayoutControl1
        Me.DESC_STANDART_JOB.TabIndex = 946
        '
        'LAST_SCHEDULE_STAT1
        '
        Me.LAST_SCHEDULE_STAT1.EditValue = ""
        Me.LAST_SCHEDULE_STAT1.EnterMoveNextControl = True
        Me.LAST_SCHEDULE_STAT1.Location = New System.Drawing.Point(36, 391)
        Me.LAST_SCHEDULE_STAT1.Name = "LAST_SCHEDULE_STAT1"
        Me.LAST_SCHEDULE_STAT1.Properties.AdvancedModeOptions.Label = "Last Sheduled Stat 1"
        Me.LAST_SCHEDULE_STAT1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.LAST_SCHEDULE_STAT1.Properties.MaskSettings.Set("mask", "d")
        Me.LAST_SCHEDULE_STAT1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LAST_SCHEDULE_STAT1.Properties.UseMaskAsDisplayFormat = True
        Me.LAST_SCHEDULE_STAT1.Size = New System.Drawing.Size(295, 34)
        Me.LAST_SCHEDULE_STAT1.StyleController = Me.LayoutControl1
        Me.LAST_SCHEDULE_STAT1.TabIndex = 945
        '
        'SCHEDULE_FREQ1
        '
        Me.SCHEDULE_FREQ1.EditValue = ""
        Me.SCHEDULE_FREQ1.EnterMoveNextControl = True
        Me.SCHEDULE_FREQ1.Location = New System.Drawing.Point(36, 353)
        Me.SCHEDULE_FREQ1.Name = "SCHEDULE_FREQ1"
        Me.SCHEDULE_FREQ1.Properties.AdvancedModeOptions.Label = "Schedule Frequency 1"
        Me.SCHEDULE_FREQ1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.SCHEDULE_FREQ1.Properties.MaskSettings.Set("mask", "d")
        Me.SCHEDULE_FREQ1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SCHEDULE_FREQ1.Properties.UseMaskAsDisplayFormat = True
        Me.SCHEDULE_FREQ1.Size = New System.Drawing.Size(295, 34)
        Me.SCHEDULE_FREQ1.StyleController = Me.LayoutControl1
        Me.SCHEDULE_FREQ1.TabIndex = 944
        '
        'STATISTIC_TYPE
        '
        Me.STATISTIC_TYPE.EditValue = ""
        Me.STATISTIC_TYPE.EnterMoveNextControl = True
        Me.STATISTIC_TYPE.Location = New System.Drawing.Point(36, 315)
        Me.STATISTIC_TYPE.Name = "STATISTIC_TYPE"
        Me.STATISTIC_TYPE.Properties.AdvancedModeOptions.Label = "Statistic Type ( 292 )"
        Me.STATISTIC_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STATISTIC_TYPE.Properties.Appearance.Options.UseFont = True
        Me.STATISTIC_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STATISTIC_TYPE.Properties.NullText = ""
        Me.STATISTIC_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STATISTIC_TYPE.Properties.PopupView = Me.GridView2
        Me.STATISTIC_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATISTIC_TYPE.Size = New System.Drawing.Size(295, 34)
        Me.STATISTIC_TYPE.StyleController = Me.LayoutControl1
        Me.STATISTIC_TYPE.TabIndex = 943
        '
        'GridView2
        '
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
        'SCHEDULE_INDICATOR
        '
        Me.SCHEDULE_INDICATOR.EnterMoveNextControl = True
        Me.SCHEDULE_INDICATOR.Location = New System.Drawing.Point(36, 277)
        Me.SCHEDULE_INDICATOR.Name = "SCHEDULE_INDICATOR"
        Me.SCHEDULE_INDICATOR.Properties.AdvancedModeOptions.Label = "Schedule Indicator"
        Me.SCHEDULE_INDICATOR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SCHEDULE_INDICATOR.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.SCHEDULE_INDICATOR.Properties.Items.AddRange(New Object() {"2.  Last Sched Stat"})
        Me.SCHEDULE_INDICATOR.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SCHEDULE_INDICATOR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SCHEDULE_INDICATOR.Size = New System.Drawing.Size(295, 34)
        Me.SCHEDULE_INDICATOR.StyleController = Me.LayoutControl1
        Me.SCHEDULE_INDICATOR.TabIndex = 942
        '
        'EXPIRED_DATE
        '
        Me.EXPIRED_DATE.EditValue = Nothing
        Me.EXPIRED_DATE.Location = New System.Drawing.Point(36, 429)
        Me.EXPIRED_DATE.Name = "EXPIRED_DATE"
        Me.EXPIRED_DATE.Properties.AdvancedModeOptions.Label = "Expired Date"
        Me.EXPIRED_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXPIRED_DATE.Properties.Appearance.Options.UseFont = True
        Me.EXPIRED_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EXPIRED_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EXPIRED_DATE.Properties.MaskSettings.Set("mask", "")
        Me.EXPIRED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EXPIRED_DATE.Size = New System.Drawing.Size(179, 34)
        Me.EXPIRED_DATE.StyleController = Me.LayoutControl1
        Me.EXPIRED_DATE.TabIndex = 941
        '
        'JOB_DESC_CODE
        '
        Me.JOB_DESC_CODE.EditValue = ""
        Me.JOB_DESC_CODE.EnterMoveNextControl = True
        Me.JOB_DESC_CODE.Location = New System.Drawing.Point(36, 391)
        Me.JOB_DESC_CODE.Name = "JOB_DESC_CODE"
        Me.JOB_DESC_CODE.Properties.AdvancedModeOptions.Label = "Job Desc Code ( 283 )"
        Me.JOB_DESC_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JOB_DESC_CODE.Properties.Appearance.Options.UseFont = True
        Me.JOB_DESC_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.JOB_DESC_CODE.Properties.NullText = ""
        Me.JOB_DESC_CODE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.JOB_DESC_CODE.Properties.PopupView = Me.GridView13
        Me.JOB_DESC_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.JOB_DESC_CODE.Size = New System.Drawing.Size(719, 34)
        Me.JOB_DESC_CODE.StyleController = Me.LayoutControl1
        Me.JOB_DESC_CODE.TabIndex = 940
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
        'STANDART_JOB_NO
        '
        Me.STANDART_JOB_NO.EditValue = ""
        Me.STANDART_JOB_NO.EnterMoveNextControl = True
        Me.STANDART_JOB_NO.Location = New System.Drawing.Point(36, 353)
        Me.STANDART_JOB_NO.Name = "STANDART_JOB_NO"
        Me.STANDART_JOB_NO.Properties.AdvancedModeOptions.Label = "Standart Job No. ( 254 )"
        Me.STANDART_JOB_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STANDART_JOB_NO.Properties.Appearance.Options.UseFont = True
        Me.STANDART_JOB_NO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STANDART_JOB_NO.Properties.NullText = ""
        Me.STANDART_JOB_NO.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STANDART_JOB_NO.Properties.PopupView = Me.GridView1
        Me.STANDART_JOB_NO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB_NO.Size = New System.Drawing.Size(719, 34)
        Me.STANDART_JOB_NO.StyleController = Me.LayoutControl1
        Me.STANDART_JOB_NO.TabIndex = 937
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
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
        'WORK_GROUP
        '
        Me.WORK_GROUP.EditValue = ""
        Me.WORK_GROUP.EnterMoveNextControl = True
        Me.WORK_GROUP.Location = New System.Drawing.Point(36, 315)
        Me.WORK_GROUP.Name = "WORK_GROUP"
        Me.WORK_GROUP.Properties.AdvancedModeOptions.Label = "Work Group ( 253 )"
        Me.WORK_GROUP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_GROUP.Properties.Appearance.Options.UseFont = True
        Me.WORK_GROUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_GROUP.Properties.NullText = ""
        Me.WORK_GROUP.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_GROUP.Properties.PopupView = Me.GridView11
        Me.WORK_GROUP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP.Size = New System.Drawing.Size(719, 34)
        Me.WORK_GROUP.StyleController = Me.LayoutControl1
        Me.WORK_GROUP.TabIndex = 936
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
        'TASK_DESCRIPTION
        '
        Me.TASK_DESCRIPTION.EditValue = ""
        Me.TASK_DESCRIPTION.EnterMoveNextControl = True
        Me.TASK_DESCRIPTION.Location = New System.Drawing.Point(36, 277)
        Me.TASK_DESCRIPTION.Name = "TASK_DESCRIPTION"
        Me.TASK_DESCRIPTION.Properties.AdvancedModeOptions.Label = "Task Description"
        Me.TASK_DESCRIPTION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TASK_DESCRIPTION.Size = New System.Drawing.Size(719, 34)
        Me.TASK_DESCRIPTION.StyleController = Me.LayoutControl1
        Me.TASK_DESCRIPTION.TabIndex = 678
        '
        'TASK_NUMBER
        '
        Me.TASK_NUMBER.EditValue = ""
        Me.TASK_NUMBER.EnterMoveNextControl = True
        Me.TASK_NUMBER.Location = New System.Drawing.Point(648, 104)
        Me.TASK_NUMBER.Name = "TASK_NUMBER"
        Me.TASK_NUMBER.Properties.AdvancedModeOptions.Label = "Task Number"
        Me.TASK_NUMBER.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TASK_NUMBER.Properties.MaskSettings.Set("mask", "0000")
        Me.TASK_NUMBER.Properties.MaxLength = 4
        Me.TASK_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TASK_NUMBER.Properties.UseMaskAsDisplayFormat = True
        Me.TASK_NUMBER.Size = New System.Drawing.Size(105, 34)
        Me.TASK_NUMBER.StyleController = Me.LayoutControl1
        Me.TASK_NUMBER.TabIndex = 677
        '
        'DESC1
        '
        Me.DESC1.EditValue = ""
        Me.DESC1.Enabled = False
        Me.DESC1.EnterMoveNextControl = True
        Me.DESC1.Location = New System.Drawing.Point(24, 142)
        Me.DESC1.Name = "DESC1"
        Me.DESC1.Properties.AdvancedModeOptions.Label = "Description 1"
        Me.DESC1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC1.Size = New System.Drawing.Size(729, 34)
        Me.DESC1.StyleController = Me.LayoutControl1
        Me.DESC1.TabIndex = 676
        '
        'DESC2
        '
        Me.DESC2.EditValue = ""
        Me.DESC2.Enabled = False
        Me.DESC2.EnterMoveNextControl = True
        Me.DESC2.Location = New System.Drawing.Point(24, 180)
        Me.DESC2.Name = "DESC2"
        Me.DESC2.Properties.AdvancedModeOptions.Label = "Description 2"
        Me.DESC2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC2.Size = New System.Drawing.Size(729, 34)
        Me.DESC2.StyleController = Me.LayoutControl1
        Me.DESC2.TabIndex = 675
        '
        'EGI
        '
        Me.EGI.EditValue = ""
        Me.EGI.Enabled = False
        Me.EGI.EnterMoveNextControl = True
        Me.EGI.Location = New System.Drawing.Point(360, 104)
        Me.EGI.Name = "EGI"
        Me.EGI.Properties.AdvancedModeOptions.Label = "Equipment Group Identifier"
        Me.EGI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EGI.Size = New System.Drawing.Size(220, 34)
        Me.EGI.StyleController = Me.LayoutControl1
        Me.EGI.TabIndex = 674
        '
        'S_PLANT_NUMBER
        '
        Me.S_PLANT_NUMBER.EditValue = ""
        Me.S_PLANT_NUMBER.Location = New System.Drawing.Point(238, 64)
        Me.S_PLANT_NUMBER.Name = "S_PLANT_NUMBER"
        Me.S_PLANT_NUMBER.Properties.AdvancedModeOptions.Label = "Search Plant Number ( 241 )"
        Me.S_PLANT_NUMBER.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.S_PLANT_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S_PLANT_NUMBER.Size = New System.Drawing.Size(210, 34)
        Me.S_PLANT_NUMBER.StyleController = Me.LayoutControl1
        Me.S_PLANT_NUMBER.TabIndex = 568
        '
        'S_EQUIPMENT_NUMBER
        '
        Me.S_EQUIPMENT_NUMBER.EditValue = ""
        Me.S_EQUIPMENT_NUMBER.Location = New System.Drawing.Point(24, 64)
        Me.S_EQUIPMENT_NUMBER.Name = "S_EQUIPMENT_NUMBER"
        Me.S_EQUIPMENT_NUMBER.Properties.AdvancedModeOptions.Label = "Search Equipment Number ( 241 )"
        Me.S_EQUIPMENT_NUMBER.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.S_EQUIPMENT_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S_EQUIPMENT_NUMBER.Size = New System.Drawing.Size(210, 34)
        Me.S_EQUIPMENT_NUMBER.StyleController = Me.LayoutControl1
        Me.S_EQUIPMENT_NUMBER.TabIndex = 567
        '
        'chkSuppres
        '
        Me.chkSuppres.AutoSizeInLayoutControl = True
        Me.chkSuppres.Location = New System.Drawing.Point(24, 265)
        Me.chkSuppres.Name = "chkSuppres"
        Me.chkSuppres.Properties.Caption = "Hide Suppressed"
        Me.chkSuppres.Size = New System.Drawing.Size(103, 20)
        Me.chkSuppres.StyleController = Me.LayoutControl1
        Me.chkSuppres.TabIndex = 963
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.G1, Me.XTC, Me.LayoutControlItem28, Me.LayoutControlItem27, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem25, Me.EmptySpaceItem12, Me.LayoutControlItem31})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1393, 806)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(757, 40)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(616, 178)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'G1
        '
        Me.G1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem6, Me.LayoutControlItem32})
        Me.G1.Location = New System.Drawing.Point(0, 40)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(757, 178)
        Me.G1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.S_EQUIPMENT_NUMBER
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(214, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(214, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(214, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.EGI
        Me.LayoutControlItem3.Location = New System.Drawing.Point(336, 40)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(224, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(224, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(224, 38)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.DESC2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(733, 38)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.DESC1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(733, 38)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(733, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(733, 38)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(560, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(173, 40)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(560, 40)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(64, 38)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.S_PLANT_NUMBER
        Me.LayoutControlItem2.Location = New System.Drawing.Point(214, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(214, 38)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(214, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(214, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.EQUIPMENT_NUMBER
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(168, 38)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(168, 38)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(168, 38)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.PLANT_NUMBER
        Me.LayoutControlItem30.Location = New System.Drawing.Point(168, 40)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(168, 38)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(168, 38)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(168, 38)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TASK_NUMBER
        Me.LayoutControlItem6.Location = New System.Drawing.Point(624, 40)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(109, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(109, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(109, 38)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.tombol_cari_equipment
        Me.LayoutControlItem32.Location = New System.Drawing.Point(428, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(132, 40)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(0, 218)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup2
        Me.XTC.Size = New System.Drawing.Size(1373, 568)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup6, Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.EmptySpaceItem3, Me.LayoutControlItem36})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1349, 521)
        Me.LayoutControlGroup1.Text = "Forecast"
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.D1
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(1349, 481)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.chkSuppres
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(107, 40)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.MAX_INSTANCE
        Me.LayoutControlItem34.Location = New System.Drawing.Point(107, 0)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(204, 38)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(204, 38)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(379, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(970, 40)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.tombol_view
        Me.LayoutControlItem36.Location = New System.Drawing.Point(311, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(68, 40)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1349, 521)
        Me.LayoutControlGroup2.Text = "General Information"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem6, Me.EmptySpaceItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(747, 521)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TASK_DESCRIPTION
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(723, 38)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(723, 38)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(723, 38)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.WORK_GROUP
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(723, 38)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.STANDART_JOB_NO
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(723, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.JOB_DESC_CODE
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(723, 38)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.EXPIRED_DATE
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(183, 38)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(723, 307)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(183, 152)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(540, 38)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(747, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(602, 521)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.EmptySpaceItem9})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1349, 521)
        Me.LayoutControlGroup4.Text = "Scheduling Information"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.EmptySpaceItem8, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(323, 521)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SCHEDULE_INDICATOR
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(299, 38)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(299, 38)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(299, 38)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(299, 345)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.STATISTIC_TYPE
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(299, 38)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.SCHEDULE_FREQ1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(299, 38)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.LAST_SCHEDULE_STAT1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(299, 38)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(323, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(1026, 521)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.EmptySpaceItem11})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1349, 521)
        Me.LayoutControlGroup6.Text = "Standart Job"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem17, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem10})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(517, 521)
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.DESC_STANDART_JOB
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.WORK_GROUP_STANDART_JOB
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.MAINTENANCE_TYPE
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.WORK_ORDER_TYPE
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ORIGINATOR_PRIORITY
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.COMPONENT_CODE
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.MODIFIER_CODE
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.DURATION_HOURS
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(493, 38)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 304)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(493, 193)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(517, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(832, 521)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.tombol_submit
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.tombol_new_rev
        Me.LayoutControlItem27.Location = New System.Drawing.Point(162, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(67, 40)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.tombol_save_as
        Me.LayoutControlItem24.Location = New System.Drawing.Point(229, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(85, 40)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.tombol_hapus_rev
        Me.LayoutControlItem26.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(77, 40)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.tombol_new_search
        Me.LayoutControlItem25.Location = New System.Drawing.Point(391, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(103, 40)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(494, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(879, 40)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.tombol_refresh
        Me.LayoutControlItem31.Location = New System.Drawing.Point(78, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1393, 806)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MST"
        Me.Text = "MST"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAX_INSTANCE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQUIPMENT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DURATION_HOURS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MODIFIER_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.COMPONENT_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ORIGINATOR_PRIORITY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_ORDER_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_GROUP_STANDART_JOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAINTENANCE_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC_STANDART_JOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAST_SCHEDULE_STAT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SCHEDULE_FREQ1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STATISTIC_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SCHEDULE_INDICATOR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXPIRED_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXPIRED_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JOB_DESC_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STANDART_JOB_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_GROUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TASK_DESCRIPTION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TASK_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EGI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_PLANT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_EQUIPMENT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSuppres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
