Partial Class WorkGroup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkGroup))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tombol_refresh_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tombol_simpan_employee = New DevExpress.XtraEditors.SimpleButton()
        Me.START_DATE1 = New DevExpress.XtraEditors.DateEdit()
        Me.EMPLOYEE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_hapus_employee = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.TEAM_LEADER = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.START_DATE = New DevExpress.XtraEditors.DateEdit()
        Me.EFFECTIVE_DATE = New DevExpress.XtraEditors.DateEdit()
        Me.LOCATION_CODE = New DevExpress.XtraEditors.TextEdit()
        Me.LOCATION_NAME = New DevExpress.XtraEditors.TextEdit()
        Me.WORK_GROUP_CODE = New DevExpress.XtraEditors.TextEdit()
        Me.WORK_GROUP_NAME = New DevExpress.XtraEditors.TextEdit()
        Me.HARI7 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HARI6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HARI5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HARI4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.KODE = New DevExpress.XtraEditors.TextEdit()
        Me.HARI3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.KETERANGAN = New DevExpress.XtraEditors.TextEdit()
        Me.HARI2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.WORK_PLANNER_STATUS = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HARI1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LOCATION = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WORKS_ON_PUB_HOLS = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tombol_new_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.PRINTER = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_simpan_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.AVAILABILITY_CALCULATION_TYPE = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BREAKDOWN_ALLOWANCE = New DevExpress.XtraEditors.TextEdit()
        Me.ASSIGN_TO_OTHER = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_edit = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_tambah_employee = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.START_DATE1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.START_DATE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMPLOYEE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_hapus_employee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TEAM_LEADER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.START_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.START_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EFFECTIVE_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EFFECTIVE_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOCATION_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOCATION_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_GROUP_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_GROUP_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_PLANNER_STATUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARI1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOCATION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORKS_ON_PUB_HOLS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRINTER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AVAILABILITY_CALCULATION_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BREAKDOWN_ALLOWANCE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ASSIGN_TO_OTHER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(24, 87)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1367, 1034)
        Me.D1.TabIndex = 576
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'tombol_refresh_rev
        '
        Me.tombol_refresh_rev.AutoWidthInLayoutControl = True
        Me.tombol_refresh_rev.ImageOptions.Image = CType(resources.GetObject("tombol_refresh_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh_rev.Location = New System.Drawing.Point(149, 12)
        Me.tombol_refresh_rev.Name = "tombol_refresh_rev"
        Me.tombol_refresh_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_refresh_rev.Size = New System.Drawing.Size(80, 36)
        Me.tombol_refresh_rev.StyleController = Me.LayoutControl1
        Me.tombol_refresh_rev.TabIndex = 579
        Me.tombol_refresh_rev.Text = "Refresh"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan_employee)
        Me.LayoutControl1.Controls.Add(Me.START_DATE1)
        Me.LayoutControl1.Controls.Add(Me.EMPLOYEE)
        Me.LayoutControl1.Controls.Add(Me.D2)
        Me.LayoutControl1.Controls.Add(Me.TEAM_LEADER)
        Me.LayoutControl1.Controls.Add(Me.START_DATE)
        Me.LayoutControl1.Controls.Add(Me.EFFECTIVE_DATE)
        Me.LayoutControl1.Controls.Add(Me.LOCATION_CODE)
        Me.LayoutControl1.Controls.Add(Me.LOCATION_NAME)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP_CODE)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP_NAME)
        Me.LayoutControl1.Controls.Add(Me.HARI7)
        Me.LayoutControl1.Controls.Add(Me.HARI6)
        Me.LayoutControl1.Controls.Add(Me.HARI5)
        Me.LayoutControl1.Controls.Add(Me.HARI4)
        Me.LayoutControl1.Controls.Add(Me.KODE)
        Me.LayoutControl1.Controls.Add(Me.HARI3)
        Me.LayoutControl1.Controls.Add(Me.KETERANGAN)
        Me.LayoutControl1.Controls.Add(Me.HARI2)
        Me.LayoutControl1.Controls.Add(Me.WORK_PLANNER_STATUS)
        Me.LayoutControl1.Controls.Add(Me.HARI1)
        Me.LayoutControl1.Controls.Add(Me.LOCATION)
        Me.LayoutControl1.Controls.Add(Me.tombol_refresh_rev)
        Me.LayoutControl1.Controls.Add(Me.WORKS_ON_PUB_HOLS)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.tombol_new_rev)
        Me.LayoutControl1.Controls.Add(Me.PRINTER)
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan_rev)
        Me.LayoutControl1.Controls.Add(Me.AVAILABILITY_CALCULATION_TYPE)
        Me.LayoutControl1.Controls.Add(Me.BREAKDOWN_ALLOWANCE)
        Me.LayoutControl1.Controls.Add(Me.ASSIGN_TO_OTHER)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1415, 1145)
        Me.LayoutControl1.TabIndex = 857
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tombol_simpan_employee
        '
        Me.tombol_simpan_employee.AutoWidthInLayoutControl = True
        Me.tombol_simpan_employee.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_employee.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_employee.Location = New System.Drawing.Point(542, 296)
        Me.tombol_simpan_employee.Name = "tombol_simpan_employee"
        Me.tombol_simpan_employee.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_simpan_employee.Size = New System.Drawing.Size(66, 36)
        Me.tombol_simpan_employee.StyleController = Me.LayoutControl1
        Me.tombol_simpan_employee.TabIndex = 867
        Me.tombol_simpan_employee.Text = "Save"
        '
        'START_DATE1
        '
        Me.START_DATE1.EditValue = Nothing
        Me.START_DATE1.Location = New System.Drawing.Point(399, 296)
        Me.START_DATE1.Name = "START_DATE1"
        Me.START_DATE1.Properties.AdvancedModeOptions.Label = "Start Date"
        Me.START_DATE1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.START_DATE1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.START_DATE1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.START_DATE1.Size = New System.Drawing.Size(139, 34)
        Me.START_DATE1.StyleController = Me.LayoutControl1
        Me.START_DATE1.TabIndex = 866
        '
        'EMPLOYEE
        '
        Me.EMPLOYEE.EditValue = ""
        Me.EMPLOYEE.EnterMoveNextControl = True
        Me.EMPLOYEE.Location = New System.Drawing.Point(36, 296)
        Me.EMPLOYEE.Name = "EMPLOYEE"
        Me.EMPLOYEE.Properties.AdvancedModeOptions.Label = "Employee"
        Me.EMPLOYEE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMPLOYEE.Properties.Appearance.Options.UseFont = True
        Me.EMPLOYEE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EMPLOYEE.Properties.NullText = ""
        Me.EMPLOYEE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EMPLOYEE.Properties.PopupView = Me.GridView4
        Me.EMPLOYEE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EMPLOYEE.Size = New System.Drawing.Size(359, 34)
        Me.EMPLOYEE.StyleController = Me.LayoutControl1
        Me.EMPLOYEE.TabIndex = 865
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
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
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(36, 336)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_employee})
        Me.D2.Size = New System.Drawing.Size(1343, 773)
        Me.D2.TabIndex = 864
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View})
        '
        'D2View
        '
        Me.D2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.ShowAutoFilterRow = True
        Me.D2View.OptionsView.ShowFooter = True
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Name"
        Me.GridColumn8.FieldName = "keterangan"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Start Date"
        Me.GridColumn9.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn9.FieldName = "start_date"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Delete Employee"
        Me.GridColumn10.ColumnEdit = Me.tombol_hapus_employee
        Me.GridColumn10.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn10.ImageOptions.Image = CType(resources.GetObject("GridColumn10.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn10.MaxWidth = 50
        Me.GridColumn10.MinWidth = 50
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        Me.GridColumn10.Width = 50
        '
        'tombol_hapus_employee
        '
        Me.tombol_hapus_employee.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.tombol_hapus_employee.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.tombol_hapus_employee.Name = "tombol_hapus_employee"
        Me.tombol_hapus_employee.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'TEAM_LEADER
        '
        Me.TEAM_LEADER.EditValue = ""
        Me.TEAM_LEADER.EnterMoveNextControl = True
        Me.TEAM_LEADER.Location = New System.Drawing.Point(36, 213)
        Me.TEAM_LEADER.Name = "TEAM_LEADER"
        Me.TEAM_LEADER.Properties.AdvancedModeOptions.Label = "Team Leader"
        Me.TEAM_LEADER.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEAM_LEADER.Properties.Appearance.Options.UseFont = True
        Me.TEAM_LEADER.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TEAM_LEADER.Properties.NullText = ""
        Me.TEAM_LEADER.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.TEAM_LEADER.Properties.PopupView = Me.GridView3
        Me.TEAM_LEADER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TEAM_LEADER.Size = New System.Drawing.Size(638, 34)
        Me.TEAM_LEADER.StyleController = Me.LayoutControl1
        Me.TEAM_LEADER.TabIndex = 863
        '
        'GridView3
        '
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
        'START_DATE
        '
        Me.START_DATE.EditValue = Nothing
        Me.START_DATE.Location = New System.Drawing.Point(183, 175)
        Me.START_DATE.Name = "START_DATE"
        Me.START_DATE.Properties.AdvancedModeOptions.Label = "Start Date"
        Me.START_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.START_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.START_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.START_DATE.Size = New System.Drawing.Size(144, 34)
        Me.START_DATE.StyleController = Me.LayoutControl1
        Me.START_DATE.TabIndex = 862
        '
        'EFFECTIVE_DATE
        '
        Me.EFFECTIVE_DATE.EditValue = Nothing
        Me.EFFECTIVE_DATE.Location = New System.Drawing.Point(36, 175)
        Me.EFFECTIVE_DATE.Name = "EFFECTIVE_DATE"
        Me.EFFECTIVE_DATE.Properties.AdvancedModeOptions.Label = "Effective Date"
        Me.EFFECTIVE_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EFFECTIVE_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EFFECTIVE_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EFFECTIVE_DATE.Size = New System.Drawing.Size(143, 34)
        Me.EFFECTIVE_DATE.StyleController = Me.LayoutControl1
        Me.EFFECTIVE_DATE.TabIndex = 861
        '
        'LOCATION_CODE
        '
        Me.LOCATION_CODE.EditValue = ""
        Me.LOCATION_CODE.Enabled = False
        Me.LOCATION_CODE.EnterMoveNextControl = True
        Me.LOCATION_CODE.Location = New System.Drawing.Point(36, 137)
        Me.LOCATION_CODE.Name = "LOCATION_CODE"
        Me.LOCATION_CODE.Properties.AdvancedModeOptions.Label = "Location Code"
        Me.LOCATION_CODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LOCATION_CODE.Properties.MaxLength = 7
        Me.LOCATION_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LOCATION_CODE.Size = New System.Drawing.Size(143, 34)
        Me.LOCATION_CODE.StyleController = Me.LayoutControl1
        Me.LOCATION_CODE.TabIndex = 859
        '
        'LOCATION_NAME
        '
        Me.LOCATION_NAME.EditValue = ""
        Me.LOCATION_NAME.Enabled = False
        Me.LOCATION_NAME.EnterMoveNextControl = True
        Me.LOCATION_NAME.Location = New System.Drawing.Point(183, 137)
        Me.LOCATION_NAME.Name = "LOCATION_NAME"
        Me.LOCATION_NAME.Properties.AdvancedModeOptions.Label = "Location Name"
        Me.LOCATION_NAME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LOCATION_NAME.Size = New System.Drawing.Size(491, 34)
        Me.LOCATION_NAME.StyleController = Me.LayoutControl1
        Me.LOCATION_NAME.TabIndex = 860
        '
        'WORK_GROUP_CODE
        '
        Me.WORK_GROUP_CODE.EditValue = ""
        Me.WORK_GROUP_CODE.Enabled = False
        Me.WORK_GROUP_CODE.EnterMoveNextControl = True
        Me.WORK_GROUP_CODE.Location = New System.Drawing.Point(36, 99)
        Me.WORK_GROUP_CODE.Name = "WORK_GROUP_CODE"
        Me.WORK_GROUP_CODE.Properties.AdvancedModeOptions.Label = "Work Group Code"
        Me.WORK_GROUP_CODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.WORK_GROUP_CODE.Properties.MaxLength = 7
        Me.WORK_GROUP_CODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP_CODE.Size = New System.Drawing.Size(143, 34)
        Me.WORK_GROUP_CODE.StyleController = Me.LayoutControl1
        Me.WORK_GROUP_CODE.TabIndex = 857
        '
        'WORK_GROUP_NAME
        '
        Me.WORK_GROUP_NAME.EditValue = ""
        Me.WORK_GROUP_NAME.Enabled = False
        Me.WORK_GROUP_NAME.EnterMoveNextControl = True
        Me.WORK_GROUP_NAME.Location = New System.Drawing.Point(183, 99)
        Me.WORK_GROUP_NAME.Name = "WORK_GROUP_NAME"
        Me.WORK_GROUP_NAME.Properties.AdvancedModeOptions.Label = "Work Group Name"
        Me.WORK_GROUP_NAME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP_NAME.Size = New System.Drawing.Size(491, 34)
        Me.WORK_GROUP_NAME.StyleController = Me.LayoutControl1
        Me.WORK_GROUP_NAME.TabIndex = 858
        '
        'HARI7
        '
        Me.HARI7.EnterMoveNextControl = True
        Me.HARI7.Location = New System.Drawing.Point(350, 348)
        Me.HARI7.Name = "HARI7"
        Me.HARI7.Properties.AdvancedModeOptions.Label = "Saturday"
        Me.HARI7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI7.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI7.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI7.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI7.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI7.Size = New System.Drawing.Size(187, 34)
        Me.HARI7.StyleController = Me.LayoutControl1
        Me.HARI7.TabIndex = 856
        '
        'HARI6
        '
        Me.HARI6.EnterMoveNextControl = True
        Me.HARI6.Location = New System.Drawing.Point(350, 310)
        Me.HARI6.Name = "HARI6"
        Me.HARI6.Properties.AdvancedModeOptions.Label = "Friday"
        Me.HARI6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI6.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI6.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI6.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI6.Size = New System.Drawing.Size(187, 34)
        Me.HARI6.StyleController = Me.LayoutControl1
        Me.HARI6.TabIndex = 855
        '
        'HARI5
        '
        Me.HARI5.EnterMoveNextControl = True
        Me.HARI5.Location = New System.Drawing.Point(350, 272)
        Me.HARI5.Name = "HARI5"
        Me.HARI5.Properties.AdvancedModeOptions.Label = "Thursday"
        Me.HARI5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI5.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI5.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI5.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI5.Size = New System.Drawing.Size(187, 34)
        Me.HARI5.StyleController = Me.LayoutControl1
        Me.HARI5.TabIndex = 854
        '
        'HARI4
        '
        Me.HARI4.EnterMoveNextControl = True
        Me.HARI4.Location = New System.Drawing.Point(350, 234)
        Me.HARI4.Name = "HARI4"
        Me.HARI4.Properties.AdvancedModeOptions.Label = "Wednesday"
        Me.HARI4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI4.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI4.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI4.Size = New System.Drawing.Size(187, 34)
        Me.HARI4.StyleController = Me.LayoutControl1
        Me.HARI4.TabIndex = 853
        '
        'KODE
        '
        Me.KODE.EditValue = ""
        Me.KODE.EnterMoveNextControl = True
        Me.KODE.Location = New System.Drawing.Point(24, 87)
        Me.KODE.Name = "KODE"
        Me.KODE.Properties.AdvancedModeOptions.Label = "Work Group Code"
        Me.KODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.KODE.Properties.MaxLength = 7
        Me.KODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE.Size = New System.Drawing.Size(310, 34)
        Me.KODE.StyleController = Me.LayoutControl1
        Me.KODE.TabIndex = 841
        '
        'HARI3
        '
        Me.HARI3.EnterMoveNextControl = True
        Me.HARI3.Location = New System.Drawing.Point(350, 196)
        Me.HARI3.Name = "HARI3"
        Me.HARI3.Properties.AdvancedModeOptions.Label = "Tuesday"
        Me.HARI3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI3.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI3.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI3.Size = New System.Drawing.Size(187, 34)
        Me.HARI3.StyleController = Me.LayoutControl1
        Me.HARI3.TabIndex = 852
        '
        'KETERANGAN
        '
        Me.KETERANGAN.EditValue = ""
        Me.KETERANGAN.EnterMoveNextControl = True
        Me.KETERANGAN.Location = New System.Drawing.Point(24, 125)
        Me.KETERANGAN.Name = "KETERANGAN"
        Me.KETERANGAN.Properties.AdvancedModeOptions.Label = "Work Group Name"
        Me.KETERANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN.Size = New System.Drawing.Size(310, 34)
        Me.KETERANGAN.StyleController = Me.LayoutControl1
        Me.KETERANGAN.TabIndex = 842
        '
        'HARI2
        '
        Me.HARI2.EnterMoveNextControl = True
        Me.HARI2.Location = New System.Drawing.Point(350, 158)
        Me.HARI2.Name = "HARI2"
        Me.HARI2.Properties.AdvancedModeOptions.Label = "Monday"
        Me.HARI2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI2.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI2.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI2.Size = New System.Drawing.Size(187, 34)
        Me.HARI2.StyleController = Me.LayoutControl1
        Me.HARI2.TabIndex = 851
        '
        'WORK_PLANNER_STATUS
        '
        Me.WORK_PLANNER_STATUS.EnterMoveNextControl = True
        Me.WORK_PLANNER_STATUS.Location = New System.Drawing.Point(24, 163)
        Me.WORK_PLANNER_STATUS.Name = "WORK_PLANNER_STATUS"
        Me.WORK_PLANNER_STATUS.Properties.AdvancedModeOptions.Label = "Work Planner Status"
        Me.WORK_PLANNER_STATUS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_PLANNER_STATUS.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.WORK_PLANNER_STATUS.Properties.Items.AddRange(New Object() {"Active", "Inactive"})
        Me.WORK_PLANNER_STATUS.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.WORK_PLANNER_STATUS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_PLANNER_STATUS.Size = New System.Drawing.Size(310, 34)
        Me.WORK_PLANNER_STATUS.StyleController = Me.LayoutControl1
        Me.WORK_PLANNER_STATUS.TabIndex = 843
        '
        'HARI1
        '
        Me.HARI1.EnterMoveNextControl = True
        Me.HARI1.Location = New System.Drawing.Point(350, 120)
        Me.HARI1.Name = "HARI1"
        Me.HARI1.Properties.AdvancedModeOptions.Label = "Sunday"
        Me.HARI1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HARI1.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.HARI1.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.HARI1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.HARI1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARI1.Size = New System.Drawing.Size(187, 34)
        Me.HARI1.StyleController = Me.LayoutControl1
        Me.HARI1.TabIndex = 850
        '
        'LOCATION
        '
        Me.LOCATION.EditValue = ""
        Me.LOCATION.EnterMoveNextControl = True
        Me.LOCATION.Location = New System.Drawing.Point(24, 201)
        Me.LOCATION.Name = "LOCATION"
        Me.LOCATION.Properties.AdvancedModeOptions.Label = "Location ( 291 )"
        Me.LOCATION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOCATION.Properties.Appearance.Options.UseFont = True
        Me.LOCATION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LOCATION.Properties.NullText = ""
        Me.LOCATION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.LOCATION.Properties.PopupView = Me.GridView1
        Me.LOCATION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LOCATION.Size = New System.Drawing.Size(310, 34)
        Me.LOCATION.StyleController = Me.LayoutControl1
        Me.LOCATION.TabIndex = 844
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Code"
        Me.GridColumn16.FieldName = "kode"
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
        Me.GridColumn17.Caption = "Description"
        Me.GridColumn17.FieldName = "keterangan"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        '
        'WORKS_ON_PUB_HOLS
        '
        Me.WORKS_ON_PUB_HOLS.EnterMoveNextControl = True
        Me.WORKS_ON_PUB_HOLS.Location = New System.Drawing.Point(24, 391)
        Me.WORKS_ON_PUB_HOLS.Name = "WORKS_ON_PUB_HOLS"
        Me.WORKS_ON_PUB_HOLS.Properties.AdvancedModeOptions.Label = "Works on Pub Hols"
        Me.WORKS_ON_PUB_HOLS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORKS_ON_PUB_HOLS.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.WORKS_ON_PUB_HOLS.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.WORKS_ON_PUB_HOLS.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.WORKS_ON_PUB_HOLS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORKS_ON_PUB_HOLS.Size = New System.Drawing.Size(310, 34)
        Me.WORKS_ON_PUB_HOLS.StyleController = Me.LayoutControl1
        Me.WORKS_ON_PUB_HOLS.TabIndex = 849
        '
        'tombol_new_rev
        '
        Me.tombol_new_rev.AutoWidthInLayoutControl = True
        Me.tombol_new_rev.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev.Location = New System.Drawing.Point(82, 12)
        Me.tombol_new_rev.Name = "tombol_new_rev"
        Me.tombol_new_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_new_rev.Size = New System.Drawing.Size(63, 36)
        Me.tombol_new_rev.StyleController = Me.LayoutControl1
        Me.tombol_new_rev.TabIndex = 578
        Me.tombol_new_rev.Text = "New"
        '
        'PRINTER
        '
        Me.PRINTER.EditValue = ""
        Me.PRINTER.EnterMoveNextControl = True
        Me.PRINTER.Location = New System.Drawing.Point(24, 239)
        Me.PRINTER.Name = "PRINTER"
        Me.PRINTER.Properties.AdvancedModeOptions.Label = "Printer ( 290 )"
        Me.PRINTER.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRINTER.Properties.Appearance.Options.UseFont = True
        Me.PRINTER.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PRINTER.Properties.NullText = ""
        Me.PRINTER.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PRINTER.Properties.PopupView = Me.GridView2
        Me.PRINTER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PRINTER.Size = New System.Drawing.Size(310, 34)
        Me.PRINTER.StyleController = Me.LayoutControl1
        Me.PRINTER.TabIndex = 845
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Code"
        Me.GridColumn1.FieldName = "kode"
        Me.GridColumn1.MaxWidth = 100
        Me.GridColumn1.MinWidth = 100
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 100
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Description"
        Me.GridColumn2.FieldName = "keterangan"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'tombol_simpan_rev
        '
        Me.tombol_simpan_rev.AutoWidthInLayoutControl = True
        Me.tombol_simpan_rev.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_rev.Location = New System.Drawing.Point(12, 12)
        Me.tombol_simpan_rev.Name = "tombol_simpan_rev"
        Me.tombol_simpan_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_simpan_rev.Size = New System.Drawing.Size(66, 36)
        Me.tombol_simpan_rev.StyleController = Me.LayoutControl1
        Me.tombol_simpan_rev.TabIndex = 577
        Me.tombol_simpan_rev.Text = "Save"
        '
        'AVAILABILITY_CALCULATION_TYPE
        '
        Me.AVAILABILITY_CALCULATION_TYPE.EnterMoveNextControl = True
        Me.AVAILABILITY_CALCULATION_TYPE.Location = New System.Drawing.Point(24, 353)
        Me.AVAILABILITY_CALCULATION_TYPE.Name = "AVAILABILITY_CALCULATION_TYPE"
        Me.AVAILABILITY_CALCULATION_TYPE.Properties.AdvancedModeOptions.Label = "Availability Calculation Type"
        Me.AVAILABILITY_CALCULATION_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AVAILABILITY_CALCULATION_TYPE.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.AVAILABILITY_CALCULATION_TYPE.Properties.Items.AddRange(New Object() {"Allocated Employees", "Rostered Employees", "Work Group Resource Requirements"})
        Me.AVAILABILITY_CALCULATION_TYPE.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.AVAILABILITY_CALCULATION_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.AVAILABILITY_CALCULATION_TYPE.Size = New System.Drawing.Size(310, 34)
        Me.AVAILABILITY_CALCULATION_TYPE.StyleController = Me.LayoutControl1
        Me.AVAILABILITY_CALCULATION_TYPE.TabIndex = 848
        '
        'BREAKDOWN_ALLOWANCE
        '
        Me.BREAKDOWN_ALLOWANCE.EditValue = ""
        Me.BREAKDOWN_ALLOWANCE.EnterMoveNextControl = True
        Me.BREAKDOWN_ALLOWANCE.Location = New System.Drawing.Point(24, 277)
        Me.BREAKDOWN_ALLOWANCE.Name = "BREAKDOWN_ALLOWANCE"
        Me.BREAKDOWN_ALLOWANCE.Properties.AdvancedModeOptions.Label = "Breakdown Allowance %"
        Me.BREAKDOWN_ALLOWANCE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.BREAKDOWN_ALLOWANCE.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.BREAKDOWN_ALLOWANCE.Properties.MaskSettings.Set("mask", "n0")
        Me.BREAKDOWN_ALLOWANCE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BREAKDOWN_ALLOWANCE.Properties.UseMaskAsDisplayFormat = True
        Me.BREAKDOWN_ALLOWANCE.Size = New System.Drawing.Size(310, 34)
        Me.BREAKDOWN_ALLOWANCE.StyleController = Me.LayoutControl1
        Me.BREAKDOWN_ALLOWANCE.TabIndex = 846
        '
        'ASSIGN_TO_OTHER
        '
        Me.ASSIGN_TO_OTHER.EditValue = ""
        Me.ASSIGN_TO_OTHER.EnterMoveNextControl = True
        Me.ASSIGN_TO_OTHER.Location = New System.Drawing.Point(24, 315)
        Me.ASSIGN_TO_OTHER.Name = "ASSIGN_TO_OTHER"
        Me.ASSIGN_TO_OTHER.Properties.AdvancedModeOptions.Label = "Assign To Other %"
        Me.ASSIGN_TO_OTHER.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.ASSIGN_TO_OTHER.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.ASSIGN_TO_OTHER.Properties.MaskSettings.Set("mask", "n0")
        Me.ASSIGN_TO_OTHER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ASSIGN_TO_OTHER.Properties.UseMaskAsDisplayFormat = True
        Me.ASSIGN_TO_OTHER.Size = New System.Drawing.Size(310, 34)
        Me.ASSIGN_TO_OTHER.StyleController = Me.LayoutControl1
        Me.ASSIGN_TO_OTHER.TabIndex = 847
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.XTC, Me.LayoutControlItem13, Me.EmptySpaceItem4, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1415, 1145)
        Me.Root.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(0, 40)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup4
        Me.XTC.Size = New System.Drawing.Size(1395, 1085)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlGroup3, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1371, 1038)
        Me.LayoutControlGroup1.Text = "Input Work Group"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.KODE
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.KETERANGAN
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.WORK_PLANNER_STATUS
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LOCATION
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PRINTER
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BREAKDOWN_ALLOWANCE
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ASSIGN_TO_OTHER
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.AVAILABILITY_CALCULATION_TYPE
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.WORKS_ON_PUB_HOLS
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(314, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(215, 342)
        Me.LayoutControlGroup3.Text = "Default Working Week"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.HARI1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.HARI2
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.HARI3
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.HARI4
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.HARI5
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.HARI6
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.HARI7
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(191, 38)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 266)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(191, 31)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(529, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(842, 1038)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 342)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(529, 696)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1371, 1038)
        Me.LayoutControlGroup2.Text = "View Work Group"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.D1
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1371, 1038)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.EmptySpaceItem5, Me.LayoutControlGroup6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1371, 1038)
        Me.LayoutControlGroup4.Text = "Work Group Employee"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem26, Me.EmptySpaceItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(666, 176)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.WORK_GROUP_CODE
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(147, 38)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(147, 38)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(147, 38)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.WORK_GROUP_NAME
        Me.LayoutControlItem22.Location = New System.Drawing.Point(147, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(495, 38)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(495, 38)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(495, 38)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LOCATION_CODE
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(147, 38)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.LOCATION_NAME
        Me.LayoutControlItem24.Location = New System.Drawing.Point(147, 38)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(495, 38)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.EFFECTIVE_DATE
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(147, 38)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.TEAM_LEADER
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(642, 38)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.START_DATE
        Me.LayoutControlItem26.Location = New System.Drawing.Point(147, 76)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(148, 38)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(148, 38)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(148, 38)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(295, 76)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(347, 38)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(666, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(705, 176)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.EmptySpaceItem7})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1371, 862)
        Me.LayoutControlGroup6.Text = "Employees to be Costed in Work Group"
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.EMPLOYEE
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(363, 38)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(363, 38)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(363, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.D2
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1347, 777)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.START_DATE1
        Me.LayoutControlItem30.Location = New System.Drawing.Point(363, 0)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(143, 38)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(143, 38)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(143, 40)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.tombol_simpan_employee
        Me.LayoutControlItem31.Location = New System.Drawing.Point(506, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(576, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(771, 40)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.tombol_refresh_rev
        Me.LayoutControlItem13.Location = New System.Drawing.Point(137, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(221, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1174, 40)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.tombol_simpan_rev
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.tombol_new_rev
        Me.LayoutControlItem11.Location = New System.Drawing.Point(70, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(67, 40)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_edit, Me.tombol_hapus, Me.tombol_tambah_employee})
        Me.BM.MaxItemId = 53
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit3, Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit4, Me.RepositoryItemComboBox2})
        '
        'tombol_edit
        '
        Me.tombol_edit.Caption = "Edit"
        Me.tombol_edit.Id = 43
        Me.tombol_edit.ImageOptions.Image = CType(resources.GetObject("tombol_edit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_edit.ImageOptions.LargeImage = CType(resources.GetObject("tombol_edit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_edit.Name = "tombol_edit"
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Delete"
        Me.tombol_hapus.Id = 44
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        '
        'tombol_tambah_employee
        '
        Me.tombol_tambah_employee.Caption = "Add Employee"
        Me.tombol_tambah_employee.Id = 52
        Me.tombol_tambah_employee.ImageOptions.Image = CType(resources.GetObject("tombol_tambah_employee.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_tambah_employee.ImageOptions.LargeImage = CType(resources.GetObject("tombol_tambah_employee.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_tambah_employee.Name = "tombol_tambah_employee"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        '
        'RepositoryItemTextEdit4
        '
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'PU_Option
        '
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_tambah_employee)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'WorkGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1415, 1145)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "WorkGroup"
        Me.Text = "WorkGroupRev"
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.START_DATE1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.START_DATE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMPLOYEE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_hapus_employee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TEAM_LEADER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.START_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.START_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EFFECTIVE_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EFFECTIVE_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOCATION_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOCATION_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_GROUP_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_GROUP_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_PLANNER_STATUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARI1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOCATION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORKS_ON_PUB_HOLS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRINTER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AVAILABILITY_CALCULATION_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BREAKDOWN_ALLOWANCE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ASSIGN_TO_OTHER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
