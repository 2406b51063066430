Partial Class CreateOperatingStatistic
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateOperatingStatistic))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.JUMLAH_STATISTIC = New DevExpress.XtraEditors.TextEdit()
        Me.MAX_STATISTIC = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.AVERAGE_STATISTIC = New DevExpress.XtraEditors.TextEdit()
        Me.DAYS_FOR_AVERAGE = New DevExpress.XtraEditors.TextEdit()
        Me.D3 = New DevExpress.XtraGrid.GridControl()
        Me.D3View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_opening_balance = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_reset_meter_cumulative = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_reset_meter = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_delete = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_modify = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_new = New DevExpress.XtraEditors.SimpleButton()
        Me.EQUIP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_comfirm = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_proses = New DevExpress.XtraEditors.SimpleButton()
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ENTRY_FORMAT = New DevExpress.XtraEditors.TextEdit()
        Me.SHIFT = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.METER_VALUE = New DevExpress.XtraEditors.TextEdit()
        Me.CUMULATIVE_VALUE = New DevExpress.XtraEditors.TextEdit()
        Me.STATISTIC_VALUE = New DevExpress.XtraEditors.TextEdit()
        Me.ENTRY_DATE = New DevExpress.XtraEditors.DateEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EGI = New DevExpress.XtraEditors.TextEdit()
        Me.STATISTIC_TYPE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DESC2 = New DevExpress.XtraEditors.TextEdit()
        Me.DESC1 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.EGI1 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NUMBER1 = New DevExpress.XtraEditors.TextEdit()
        Me.DESC11 = New DevExpress.XtraEditors.TextEdit()
        Me.DESC21 = New DevExpress.XtraEditors.TextEdit()
        Me.EQUIP1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView101 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn161 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn171 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn181 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn191 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.STATISTIC_TYPE1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn110 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_comfirm1 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkReversal = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.G1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.G2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.G3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.JUMLAH_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAX_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AVERAGE_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DAYS_FOR_AVERAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D3View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQUIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ENTRY_FORMAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHIFT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.METER_VALUE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CUMULATIVE_VALUE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STATISTIC_VALUE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ENTRY_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ENTRY_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EGI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STATISTIC_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EGI1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NUMBER1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQUIP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STATISTIC_TYPE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReversal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.JUMLAH_STATISTIC)
        Me.LayoutControl1.Controls.Add(Me.MAX_STATISTIC)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.AVERAGE_STATISTIC)
        Me.LayoutControl1.Controls.Add(Me.DAYS_FOR_AVERAGE)
        Me.LayoutControl1.Controls.Add(Me.D3)
        Me.LayoutControl1.Controls.Add(Me.tombol_opening_balance)
        Me.LayoutControl1.Controls.Add(Me.tombol_reset_meter_cumulative)
        Me.LayoutControl1.Controls.Add(Me.tombol_reset_meter)
        Me.LayoutControl1.Controls.Add(Me.tombol_delete)
        Me.LayoutControl1.Controls.Add(Me.tombol_modify)
        Me.LayoutControl1.Controls.Add(Me.tombol_new)
        Me.LayoutControl1.Controls.Add(Me.EQUIP)
        Me.LayoutControl1.Controls.Add(Me.tombol_comfirm)
        Me.LayoutControl1.Controls.Add(Me.tombol_proses)
        Me.LayoutControl1.Controls.Add(Me.D2)
        Me.LayoutControl1.Controls.Add(Me.ENTRY_FORMAT)
        Me.LayoutControl1.Controls.Add(Me.SHIFT)
        Me.LayoutControl1.Controls.Add(Me.METER_VALUE)
        Me.LayoutControl1.Controls.Add(Me.CUMULATIVE_VALUE)
        Me.LayoutControl1.Controls.Add(Me.STATISTIC_VALUE)
        Me.LayoutControl1.Controls.Add(Me.ENTRY_DATE)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.EGI)
        Me.LayoutControl1.Controls.Add(Me.STATISTIC_TYPE)
        Me.LayoutControl1.Controls.Add(Me.DESC2)
        Me.LayoutControl1.Controls.Add(Me.DESC1)
        Me.LayoutControl1.Controls.Add(Me.PLANT_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.EGI1)
        Me.LayoutControl1.Controls.Add(Me.PLANT_NUMBER1)
        Me.LayoutControl1.Controls.Add(Me.DESC11)
        Me.LayoutControl1.Controls.Add(Me.DESC21)
        Me.LayoutControl1.Controls.Add(Me.EQUIP1)
        Me.LayoutControl1.Controls.Add(Me.STATISTIC_TYPE1)
        Me.LayoutControl1.Controls.Add(Me.tombol_comfirm1)
        Me.LayoutControl1.Controls.Add(Me.chkReversal)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1445, 919)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'JUMLAH_STATISTIC
        '
        Me.JUMLAH_STATISTIC.EditValue = "0"
        Me.JUMLAH_STATISTIC.Enabled = False
        Me.JUMLAH_STATISTIC.Location = New System.Drawing.Point(24, 493)
        Me.JUMLAH_STATISTIC.Name = "JUMLAH_STATISTIC"
        Me.JUMLAH_STATISTIC.Properties.AdvancedModeOptions.Label = "Total Statistics as of Today"
        Me.JUMLAH_STATISTIC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.JUMLAH_STATISTIC.Properties.MaskSettings.Set("mask", "n2")
        Me.JUMLAH_STATISTIC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.JUMLAH_STATISTIC.Properties.UseMaskAsDisplayFormat = True
        Me.JUMLAH_STATISTIC.Size = New System.Drawing.Size(384, 34)
        Me.JUMLAH_STATISTIC.StyleController = Me.LayoutControl1
        Me.JUMLAH_STATISTIC.TabIndex = 926
        '
        'MAX_STATISTIC
        '
        Me.MAX_STATISTIC.EditValue = "0"
        Me.MAX_STATISTIC.Enabled = False
        Me.MAX_STATISTIC.Location = New System.Drawing.Point(24, 455)
        Me.MAX_STATISTIC.Name = "MAX_STATISTIC"
        Me.MAX_STATISTIC.Properties.AdvancedModeOptions.Label = "Max Statistic Per Day"
        Me.MAX_STATISTIC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.MAX_STATISTIC.Properties.MaskSettings.Set("mask", "n2")
        Me.MAX_STATISTIC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAX_STATISTIC.Properties.UseMaskAsDisplayFormat = True
        Me.MAX_STATISTIC.Size = New System.Drawing.Size(384, 34)
        Me.MAX_STATISTIC.StyleController = Me.LayoutControl1
        Me.MAX_STATISTIC.TabIndex = 925
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(24, 439)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(382, 36)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 924
        Me.SimpleButton1.Text = "Reset"
        '
        'AVERAGE_STATISTIC
        '
        Me.AVERAGE_STATISTIC.Enabled = False
        Me.AVERAGE_STATISTIC.Location = New System.Drawing.Point(36, 389)
        Me.AVERAGE_STATISTIC.Name = "AVERAGE_STATISTIC"
        Me.AVERAGE_STATISTIC.Properties.AdvancedModeOptions.Label = "Average Daily Statistic"
        Me.AVERAGE_STATISTIC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.AVERAGE_STATISTIC.Size = New System.Drawing.Size(358, 34)
        Me.AVERAGE_STATISTIC.StyleController = Me.LayoutControl1
        Me.AVERAGE_STATISTIC.TabIndex = 923
        '
        'DAYS_FOR_AVERAGE
        '
        Me.DAYS_FOR_AVERAGE.Enabled = False
        Me.DAYS_FOR_AVERAGE.Location = New System.Drawing.Point(36, 249)
        Me.DAYS_FOR_AVERAGE.Name = "DAYS_FOR_AVERAGE"
        Me.DAYS_FOR_AVERAGE.Properties.AdvancedModeOptions.Label = "Days For Average"
        Me.DAYS_FOR_AVERAGE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DAYS_FOR_AVERAGE.Size = New System.Drawing.Size(358, 34)
        Me.DAYS_FOR_AVERAGE.StyleController = Me.LayoutControl1
        Me.DAYS_FOR_AVERAGE.TabIndex = 922
        '
        'D3
        '
        Me.D3.Location = New System.Drawing.Point(410, 47)
        Me.D3.MainView = Me.D3View
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(1011, 848)
        Me.D3.TabIndex = 920
        Me.D3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D3View})
        '
        'D3View
        '
        Me.D3View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn25, Me.GridColumn24})
        Me.D3View.DetailHeight = 50
        Me.D3View.GridControl = Me.D3
        Me.D3View.Name = "D3View"
        Me.D3View.OptionsCustomization.AllowSort = False
        Me.D3View.OptionsLayout.StoreFormatRules = True
        Me.D3View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D3View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D3View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D3View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.D3View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D3View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.D3View.OptionsView.ColumnAutoWidth = False
        Me.D3View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Entry Date"
        Me.GridColumn15.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn15.FieldName = "entry_date"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Statistic Value"
        Me.GridColumn20.DisplayFormat.FormatString = "n2"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "statistic_value"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        Me.GridColumn20.Width = 101
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Cumulative Value"
        Me.GridColumn21.DisplayFormat.FormatString = "n2"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "cumulative_value"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 2
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Meter Value"
        Me.GridColumn22.DisplayFormat.FormatString = "n2"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "meter_value"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 3
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Shift"
        Me.GridColumn23.FieldName = "shift"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 4
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Shift Name"
        Me.GridColumn25.FieldName = "nama_shift"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 5
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Entry Format"
        Me.GridColumn24.FieldName = "entry_format"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 6
        '
        'tombol_opening_balance
        '
        Me.tombol_opening_balance.ImageOptions.Image = CType(resources.GetObject("tombol_opening_balance.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_opening_balance.Location = New System.Drawing.Point(225, 695)
        Me.tombol_opening_balance.Name = "tombol_opening_balance"
        Me.tombol_opening_balance.Size = New System.Drawing.Size(171, 36)
        Me.tombol_opening_balance.StyleController = Me.LayoutControl1
        Me.tombol_opening_balance.TabIndex = 919
        Me.tombol_opening_balance.Text = "Statistical Opening Balance"
        '
        'tombol_reset_meter_cumulative
        '
        Me.tombol_reset_meter_cumulative.ImageOptions.Image = CType(resources.GetObject("tombol_reset_meter_cumulative.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_reset_meter_cumulative.Location = New System.Drawing.Point(141, 736)
        Me.tombol_reset_meter_cumulative.Name = "tombol_reset_meter_cumulative"
        Me.tombol_reset_meter_cumulative.Size = New System.Drawing.Size(178, 36)
        Me.tombol_reset_meter_cumulative.StyleController = Me.LayoutControl1
        Me.tombol_reset_meter_cumulative.TabIndex = 918
        Me.tombol_reset_meter_cumulative.Text = "Reset Meter and Cumulative"
        '
        'tombol_reset_meter
        '
        Me.tombol_reset_meter.ImageOptions.Image = CType(resources.GetObject("tombol_reset_meter.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_reset_meter.Location = New System.Drawing.Point(36, 736)
        Me.tombol_reset_meter.Name = "tombol_reset_meter"
        Me.tombol_reset_meter.Size = New System.Drawing.Size(101, 36)
        Me.tombol_reset_meter.StyleController = Me.LayoutControl1
        Me.tombol_reset_meter.TabIndex = 917
        Me.tombol_reset_meter.Text = "Reset Meter"
        '
        'tombol_delete
        '
        Me.tombol_delete.ImageOptions.Image = CType(resources.GetObject("tombol_delete.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_delete.Location = New System.Drawing.Point(323, 736)
        Me.tombol_delete.Name = "tombol_delete"
        Me.tombol_delete.Size = New System.Drawing.Size(73, 36)
        Me.tombol_delete.StyleController = Me.LayoutControl1
        Me.tombol_delete.TabIndex = 916
        Me.tombol_delete.Text = "Delete"
        '
        'tombol_modify
        '
        Me.tombol_modify.ImageOptions.Image = CType(resources.GetObject("tombol_modify.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_modify.Location = New System.Drawing.Point(147, 695)
        Me.tombol_modify.Name = "tombol_modify"
        Me.tombol_modify.Size = New System.Drawing.Size(74, 36)
        Me.tombol_modify.StyleController = Me.LayoutControl1
        Me.tombol_modify.TabIndex = 915
        Me.tombol_modify.Text = "Modify"
        '
        'tombol_new
        '
        Me.tombol_new.ImageOptions.Image = CType(resources.GetObject("tombol_new.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new.Location = New System.Drawing.Point(24, 415)
        Me.tombol_new.Name = "tombol_new"
        Me.tombol_new.Size = New System.Drawing.Size(384, 36)
        Me.tombol_new.StyleController = Me.LayoutControl1
        Me.tombol_new.TabIndex = 914
        Me.tombol_new.Text = "Reset"
        '
        'EQUIP
        '
        Me.EQUIP.EditValue = ""
        Me.EQUIP.EnterMoveNextControl = True
        Me.EQUIP.Location = New System.Drawing.Point(36, 59)
        Me.EQUIP.Name = "EQUIP"
        Me.EQUIP.Properties.AdvancedModeOptions.Label = "Equip ( 241 )"
        Me.EQUIP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQUIP.Properties.Appearance.Options.UseFont = True
        Me.EQUIP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQUIP.Properties.NullText = ""
        Me.EQUIP.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQUIP.Properties.PopupView = Me.GridView10
        Me.EQUIP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIP.Size = New System.Drawing.Size(360, 34)
        Me.EQUIP.StyleController = Me.LayoutControl1
        Me.EQUIP.TabIndex = 896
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
        'tombol_comfirm
        '
        Me.tombol_comfirm.ImageOptions.Image = CType(resources.GetObject("tombol_comfirm.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_comfirm.Location = New System.Drawing.Point(36, 363)
        Me.tombol_comfirm.Name = "tombol_comfirm"
        Me.tombol_comfirm.Size = New System.Drawing.Size(360, 36)
        Me.tombol_comfirm.StyleController = Me.LayoutControl1
        Me.tombol_comfirm.TabIndex = 913
        Me.tombol_comfirm.Text = "Confirm"
        '
        'tombol_proses
        '
        Me.tombol_proses.ImageOptions.Image = CType(resources.GetObject("tombol_proses.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_proses.Location = New System.Drawing.Point(36, 695)
        Me.tombol_proses.Name = "tombol_proses"
        Me.tombol_proses.Size = New System.Drawing.Size(107, 36)
        Me.tombol_proses.StyleController = Me.LayoutControl1
        Me.tombol_proses.TabIndex = 912
        Me.tombol_proses.Text = "Save"
        '
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(412, 208)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(1009, 687)
        Me.D2.TabIndex = 911
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View})
        '
        'D2View
        '
        Me.D2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.D2View.DetailHeight = 50
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsCustomization.AllowSort = False
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Entry Date"
        Me.GridColumn8.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn8.FieldName = "entry_date"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Statistic Value"
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "statistic_value"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 101
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Cumulative Value"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "cumulative_value"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Meter Value"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "meter_value"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Shift"
        Me.GridColumn12.FieldName = "shift"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Entry Format"
        Me.GridColumn13.FieldName = "entry_format"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 5
        '
        'ENTRY_FORMAT
        '
        Me.ENTRY_FORMAT.Enabled = False
        Me.ENTRY_FORMAT.Location = New System.Drawing.Point(36, 657)
        Me.ENTRY_FORMAT.Name = "ENTRY_FORMAT"
        Me.ENTRY_FORMAT.Properties.AdvancedModeOptions.Label = "Entry Format"
        Me.ENTRY_FORMAT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ENTRY_FORMAT.Size = New System.Drawing.Size(360, 34)
        Me.ENTRY_FORMAT.StyleController = Me.LayoutControl1
        Me.ENTRY_FORMAT.TabIndex = 910
        '
        'SHIFT
        '
        Me.SHIFT.EditValue = ""
        Me.SHIFT.EnterMoveNextControl = True
        Me.SHIFT.Location = New System.Drawing.Point(36, 325)
        Me.SHIFT.Name = "SHIFT"
        Me.SHIFT.Properties.AdvancedModeOptions.Label = "Shift"
        Me.SHIFT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHIFT.Properties.Appearance.Options.UseFont = True
        Me.SHIFT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SHIFT.Properties.NullText = ""
        Me.SHIFT.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.SHIFT.Properties.PopupView = Me.GridView3
        Me.SHIFT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SHIFT.Size = New System.Drawing.Size(360, 34)
        Me.SHIFT.StyleController = Me.LayoutControl1
        Me.SHIFT.TabIndex = 909
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Description"
        Me.GridColumn14.FieldName = "keterangan"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'METER_VALUE
        '
        Me.METER_VALUE.EditValue = "0"
        Me.METER_VALUE.Location = New System.Drawing.Point(36, 619)
        Me.METER_VALUE.Name = "METER_VALUE"
        Me.METER_VALUE.Properties.AdvancedModeOptions.Label = "Meter Value"
        Me.METER_VALUE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.METER_VALUE.Properties.MaskSettings.Set("mask", "n2")
        Me.METER_VALUE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.METER_VALUE.Properties.UseMaskAsDisplayFormat = True
        Me.METER_VALUE.Size = New System.Drawing.Size(360, 34)
        Me.METER_VALUE.StyleController = Me.LayoutControl1
        Me.METER_VALUE.TabIndex = 908
        '
        'CUMULATIVE_VALUE
        '
        Me.CUMULATIVE_VALUE.EditValue = "0"
        Me.CUMULATIVE_VALUE.Location = New System.Drawing.Point(36, 581)
        Me.CUMULATIVE_VALUE.Name = "CUMULATIVE_VALUE"
        Me.CUMULATIVE_VALUE.Properties.AdvancedModeOptions.Label = "Cumulative Value"
        Me.CUMULATIVE_VALUE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.CUMULATIVE_VALUE.Properties.MaskSettings.Set("mask", "n2")
        Me.CUMULATIVE_VALUE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CUMULATIVE_VALUE.Properties.UseMaskAsDisplayFormat = True
        Me.CUMULATIVE_VALUE.Size = New System.Drawing.Size(360, 34)
        Me.CUMULATIVE_VALUE.StyleController = Me.LayoutControl1
        Me.CUMULATIVE_VALUE.TabIndex = 907
        '
        'STATISTIC_VALUE
        '
        Me.STATISTIC_VALUE.EditValue = "0"
        Me.STATISTIC_VALUE.Location = New System.Drawing.Point(36, 543)
        Me.STATISTIC_VALUE.Name = "STATISTIC_VALUE"
        Me.STATISTIC_VALUE.Properties.AdvancedModeOptions.Label = "Statistic Value"
        Me.STATISTIC_VALUE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.STATISTIC_VALUE.Properties.MaskSettings.Set("mask", "n2")
        Me.STATISTIC_VALUE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATISTIC_VALUE.Properties.UseMaskAsDisplayFormat = True
        Me.STATISTIC_VALUE.Size = New System.Drawing.Size(360, 34)
        Me.STATISTIC_VALUE.StyleController = Me.LayoutControl1
        Me.STATISTIC_VALUE.TabIndex = 906
        '
        'ENTRY_DATE
        '
        Me.ENTRY_DATE.EditValue = Nothing
        Me.ENTRY_DATE.Location = New System.Drawing.Point(36, 287)
        Me.ENTRY_DATE.Name = "ENTRY_DATE"
        Me.ENTRY_DATE.Properties.AdvancedModeOptions.Label = "Entry Date"
        Me.ENTRY_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENTRY_DATE.Properties.Appearance.Options.UseFont = True
        Me.ENTRY_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ENTRY_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ENTRY_DATE.Properties.MaskSettings.Set("mask", "")
        Me.ENTRY_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ENTRY_DATE.Size = New System.Drawing.Size(360, 34)
        Me.ENTRY_DATE.StyleController = Me.LayoutControl1
        Me.ENTRY_DATE.TabIndex = 905
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(412, 47)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1009, 157)
        Me.D1.TabIndex = 903
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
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
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Entry Date"
        Me.GridColumn2.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "entry_date"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Statistic Value"
        Me.GridColumn3.DisplayFormat.FormatString = "n2"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "statistic_value"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 101
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Cumulative Value"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "cumulative_value"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Meter Value"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "meter_value"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Shift"
        Me.GridColumn6.FieldName = "shift"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Entry Format"
        Me.GridColumn7.FieldName = "entry_format"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        '
        'EGI
        '
        Me.EGI.Enabled = False
        Me.EGI.Location = New System.Drawing.Point(36, 97)
        Me.EGI.Name = "EGI"
        Me.EGI.Properties.AdvancedModeOptions.Label = "EGI"
        Me.EGI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EGI.Size = New System.Drawing.Size(360, 34)
        Me.EGI.StyleController = Me.LayoutControl1
        Me.EGI.TabIndex = 902
        '
        'STATISTIC_TYPE
        '
        Me.STATISTIC_TYPE.EditValue = ""
        Me.STATISTIC_TYPE.EnterMoveNextControl = True
        Me.STATISTIC_TYPE.Location = New System.Drawing.Point(36, 249)
        Me.STATISTIC_TYPE.Name = "STATISTIC_TYPE"
        Me.STATISTIC_TYPE.Properties.AdvancedModeOptions.Label = "Statistic Type ( 292 )"
        Me.STATISTIC_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STATISTIC_TYPE.Properties.Appearance.Options.UseFont = True
        Me.STATISTIC_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STATISTIC_TYPE.Properties.NullText = ""
        Me.STATISTIC_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STATISTIC_TYPE.Properties.PopupView = Me.GridView1
        Me.STATISTIC_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATISTIC_TYPE.Size = New System.Drawing.Size(360, 34)
        Me.STATISTIC_TYPE.StyleController = Me.LayoutControl1
        Me.STATISTIC_TYPE.TabIndex = 901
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
        'DESC2
        '
        Me.DESC2.Enabled = False
        Me.DESC2.Location = New System.Drawing.Point(36, 211)
        Me.DESC2.Name = "DESC2"
        Me.DESC2.Properties.AdvancedModeOptions.Label = "Description 2"
        Me.DESC2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC2.Size = New System.Drawing.Size(360, 34)
        Me.DESC2.StyleController = Me.LayoutControl1
        Me.DESC2.TabIndex = 900
        '
        'DESC1
        '
        Me.DESC1.Enabled = False
        Me.DESC1.Location = New System.Drawing.Point(36, 173)
        Me.DESC1.Name = "DESC1"
        Me.DESC1.Properties.AdvancedModeOptions.Label = "Description 1"
        Me.DESC1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC1.Size = New System.Drawing.Size(360, 34)
        Me.DESC1.StyleController = Me.LayoutControl1
        Me.DESC1.TabIndex = 899
        '
        'PLANT_NUMBER
        '
        Me.PLANT_NUMBER.Enabled = False
        Me.PLANT_NUMBER.Location = New System.Drawing.Point(36, 135)
        Me.PLANT_NUMBER.Name = "PLANT_NUMBER"
        Me.PLANT_NUMBER.Properties.AdvancedModeOptions.Label = "Plant Number"
        Me.PLANT_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NUMBER.Size = New System.Drawing.Size(360, 34)
        Me.PLANT_NUMBER.StyleController = Me.LayoutControl1
        Me.PLANT_NUMBER.TabIndex = 898
        '
        'EGI1
        '
        Me.EGI1.Enabled = False
        Me.EGI1.Location = New System.Drawing.Point(36, 97)
        Me.EGI1.Name = "EGI1"
        Me.EGI1.Properties.AdvancedModeOptions.Label = "EGI"
        Me.EGI1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EGI1.Size = New System.Drawing.Size(358, 34)
        Me.EGI1.StyleController = Me.LayoutControl1
        Me.EGI1.TabIndex = 902
        '
        'PLANT_NUMBER1
        '
        Me.PLANT_NUMBER1.Enabled = False
        Me.PLANT_NUMBER1.Location = New System.Drawing.Point(36, 135)
        Me.PLANT_NUMBER1.Name = "PLANT_NUMBER1"
        Me.PLANT_NUMBER1.Properties.AdvancedModeOptions.Label = "Plant Number"
        Me.PLANT_NUMBER1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NUMBER1.Size = New System.Drawing.Size(358, 34)
        Me.PLANT_NUMBER1.StyleController = Me.LayoutControl1
        Me.PLANT_NUMBER1.TabIndex = 898
        '
        'DESC11
        '
        Me.DESC11.Enabled = False
        Me.DESC11.Location = New System.Drawing.Point(36, 173)
        Me.DESC11.Name = "DESC11"
        Me.DESC11.Properties.AdvancedModeOptions.Label = "Description 1"
        Me.DESC11.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC11.Size = New System.Drawing.Size(358, 34)
        Me.DESC11.StyleController = Me.LayoutControl1
        Me.DESC11.TabIndex = 899
        '
        'DESC21
        '
        Me.DESC21.Enabled = False
        Me.DESC21.Location = New System.Drawing.Point(36, 211)
        Me.DESC21.Name = "DESC21"
        Me.DESC21.Properties.AdvancedModeOptions.Label = "Description 2"
        Me.DESC21.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC21.Size = New System.Drawing.Size(358, 34)
        Me.DESC21.StyleController = Me.LayoutControl1
        Me.DESC21.TabIndex = 900
        '
        'EQUIP1
        '
        Me.EQUIP1.EditValue = ""
        Me.EQUIP1.EnterMoveNextControl = True
        Me.EQUIP1.Location = New System.Drawing.Point(36, 59)
        Me.EQUIP1.Name = "EQUIP1"
        Me.EQUIP1.Properties.AdvancedModeOptions.Label = "Equip ( 241 )"
        Me.EQUIP1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQUIP1.Properties.Appearance.Options.UseFont = True
        Me.EQUIP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQUIP1.Properties.NullText = ""
        Me.EQUIP1.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQUIP1.Properties.PopupView = Me.GridView101
        Me.EQUIP1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIP1.Size = New System.Drawing.Size(358, 34)
        Me.EQUIP1.StyleController = Me.LayoutControl1
        Me.EQUIP1.TabIndex = 896
        '
        'GridView101
        '
        Me.GridView101.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn161, Me.GridColumn171, Me.GridColumn181, Me.GridColumn191})
        Me.GridView101.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView101.Name = "GridView101"
        Me.GridView101.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView101.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView101.OptionsView.ShowAutoFilterRow = True
        Me.GridView101.OptionsView.ShowGroupPanel = False
        '
        'GridColumn161
        '
        Me.GridColumn161.Caption = "Equipment Number"
        Me.GridColumn161.FieldName = "equipment_number"
        Me.GridColumn161.MaxWidth = 100
        Me.GridColumn161.MinWidth = 100
        Me.GridColumn161.Name = "GridColumn161"
        Me.GridColumn161.OptionsColumn.AllowEdit = False
        Me.GridColumn161.Visible = True
        Me.GridColumn161.VisibleIndex = 0
        Me.GridColumn161.Width = 100
        '
        'GridColumn171
        '
        Me.GridColumn171.Caption = "Plant Number"
        Me.GridColumn171.FieldName = "plant_number"
        Me.GridColumn171.MaxWidth = 80
        Me.GridColumn171.MinWidth = 80
        Me.GridColumn171.Name = "GridColumn171"
        Me.GridColumn171.Visible = True
        Me.GridColumn171.VisibleIndex = 1
        Me.GridColumn171.Width = 80
        '
        'GridColumn181
        '
        Me.GridColumn181.Caption = "Description 1"
        Me.GridColumn181.FieldName = "desc1"
        Me.GridColumn181.MaxWidth = 300
        Me.GridColumn181.MinWidth = 300
        Me.GridColumn181.Name = "GridColumn181"
        Me.GridColumn181.Visible = True
        Me.GridColumn181.VisibleIndex = 2
        Me.GridColumn181.Width = 300
        '
        'GridColumn191
        '
        Me.GridColumn191.Caption = "Description 2"
        Me.GridColumn191.FieldName = "desc2"
        Me.GridColumn191.Name = "GridColumn191"
        Me.GridColumn191.Visible = True
        Me.GridColumn191.VisibleIndex = 3
        '
        'STATISTIC_TYPE1
        '
        Me.STATISTIC_TYPE1.EditValue = ""
        Me.STATISTIC_TYPE1.EnterMoveNextControl = True
        Me.STATISTIC_TYPE1.Location = New System.Drawing.Point(36, 287)
        Me.STATISTIC_TYPE1.Name = "STATISTIC_TYPE1"
        Me.STATISTIC_TYPE1.Properties.AdvancedModeOptions.Label = "Statistic Type ( 292 )"
        Me.STATISTIC_TYPE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STATISTIC_TYPE1.Properties.Appearance.Options.UseFont = True
        Me.STATISTIC_TYPE1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STATISTIC_TYPE1.Properties.NullText = ""
        Me.STATISTIC_TYPE1.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STATISTIC_TYPE1.Properties.PopupView = Me.GridView11
        Me.STATISTIC_TYPE1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATISTIC_TYPE1.Size = New System.Drawing.Size(358, 34)
        Me.STATISTIC_TYPE1.StyleController = Me.LayoutControl1
        Me.STATISTIC_TYPE1.TabIndex = 901
        '
        'GridView11
        '
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn110})
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView11.OptionsView.ShowAutoFilterRow = True
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'GridColumn110
        '
        Me.GridColumn110.Caption = "Description"
        Me.GridColumn110.FieldName = "keterangan"
        Me.GridColumn110.Name = "GridColumn110"
        Me.GridColumn110.OptionsColumn.AllowEdit = False
        Me.GridColumn110.Visible = True
        Me.GridColumn110.VisibleIndex = 0
        '
        'tombol_comfirm1
        '
        Me.tombol_comfirm1.ImageOptions.Image = CType(resources.GetObject("tombol_comfirm1.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_comfirm1.Location = New System.Drawing.Point(36, 349)
        Me.tombol_comfirm1.Name = "tombol_comfirm1"
        Me.tombol_comfirm1.Size = New System.Drawing.Size(358, 36)
        Me.tombol_comfirm1.StyleController = Me.LayoutControl1
        Me.tombol_comfirm1.TabIndex = 913
        Me.tombol_comfirm1.Text = "Confirm"
        '
        'chkReversal
        '
        Me.chkReversal.EditValue = True
        Me.chkReversal.Location = New System.Drawing.Point(36, 325)
        Me.chkReversal.Name = "chkReversal"
        Me.chkReversal.Properties.Caption = "Reverse Date Order"
        Me.chkReversal.Size = New System.Drawing.Size(358, 20)
        Me.chkReversal.StyleController = Me.LayoutControl1
        Me.chkReversal.TabIndex = 921
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1445, 919)
        Me.Root.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1425, 899)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.G1, Me.LayoutControlItem17, Me.G2, Me.LayoutControlItem35, Me.LayoutControlItem36})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1401, 852)
        Me.LayoutControlGroup1.Text = "Create Operating Statistic"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.D1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(388, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 161)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(104, 161)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1013, 161)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.D2
        Me.LayoutControlItem8.Location = New System.Drawing.Point(388, 161)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1013, 691)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'G1
        '
        Me.G1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem13, Me.LayoutControlItem16})
        Me.G1.Location = New System.Drawing.Point(0, 0)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(388, 368)
        Me.G1.Text = "Equipment Reference"
        Me.G1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.EGI
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PLANT_NUMBER
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.DESC1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.DESC2
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.EQUIP
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.STATISTIC_TYPE
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ENTRY_DATE
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.SHIFT
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.tombol_comfirm
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(364, 40)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.tombol_new
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 368)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(388, 40)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'G2
        '
        Me.G2.Enabled = False
        Me.G2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.SimpleSeparator1, Me.LayoutControlItem19, Me.LayoutControlItem22, Me.EmptySpaceItem2})
        Me.G2.Location = New System.Drawing.Point(0, 484)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(388, 368)
        Me.G2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.STATISTIC_VALUE
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CUMULATIVE_VALUE
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.METER_VALUE
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ENTRY_FORMAT
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(364, 38)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.tombol_proses
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(111, 40)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.tombol_modify
        Me.LayoutControlItem18.Location = New System.Drawing.Point(111, 152)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.tombol_reset_meter
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 193)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.tombol_reset_meter_cumulative
        Me.LayoutControlItem21.Location = New System.Drawing.Point(105, 193)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 192)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(364, 1)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.tombol_delete
        Me.LayoutControlItem19.Location = New System.Drawing.Point(287, 193)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(77, 40)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.tombol_opening_balance
        Me.LayoutControlItem22.Location = New System.Drawing.Point(189, 152)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(175, 40)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 233)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(364, 111)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.MAX_STATISTIC
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 408)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(388, 38)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.JUMLAH_STATISTIC
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 446)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(388, 38)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.G3, Me.LayoutControlItem23, Me.LayoutControlItem34, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1401, 852)
        Me.LayoutControlGroup2.Text = "View Operating Statistic"
        '
        'G3
        '
        Me.G3.CustomizationFormText = "Equipment Reference"
        Me.G3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem32, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem33})
        Me.G3.Location = New System.Drawing.Point(0, 0)
        Me.G3.Name = "G3"
        Me.G3.OptionsItemText.TextToControlDistance = 3
        Me.G3.Size = New System.Drawing.Size(386, 392)
        Me.G3.Text = "Equipment Reference"
        Me.G3.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.EGI1
        Me.LayoutControlItem24.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem24.Text = "LayoutControlItem6"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.PLANT_NUMBER1
        Me.LayoutControlItem25.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem25.Text = "LayoutControlItem3"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.DESC11
        Me.LayoutControlItem26.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem26.Text = "LayoutControlItem4"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.DESC21
        Me.LayoutControlItem27.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem27.Text = "LayoutControlItem5"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.EQUIP1
        Me.LayoutControlItem28.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem1"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.STATISTIC_TYPE1
        Me.LayoutControlItem29.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem29.Text = "LayoutControlItem2"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.tombol_comfirm1
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 290)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(362, 40)
        Me.LayoutControlItem32.Text = "LayoutControlItem16"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.chkReversal
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(362, 24)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.DAYS_FOR_AVERAGE
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.AVERAGE_STATISTIC
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(362, 38)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.D3
        Me.LayoutControlItem23.Location = New System.Drawing.Point(386, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1015, 852)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.SimpleButton1
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 392)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(386, 40)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 432)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(386, 420)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'CreateOperatingStatistic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1445, 919)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CreateOperatingStatistic"
        Me.Text = "CreateOperatingStatistic"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.JUMLAH_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAX_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AVERAGE_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DAYS_FOR_AVERAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D3View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQUIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ENTRY_FORMAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHIFT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.METER_VALUE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CUMULATIVE_VALUE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STATISTIC_VALUE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ENTRY_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ENTRY_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EGI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STATISTIC_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EGI1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NUMBER1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQUIP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STATISTIC_TYPE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReversal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
