Partial Class BonPermintaan
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BonPermintaan))
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.tmbol_cetak_asli = New DevExpress.XtraEditors.SimpleButton()
        Me.NO_BON_CETAK = New DevExpress.XtraEditors.TextEdit()
        Me.NamaLaporan = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AVAILABLE = New DevExpress.XtraEditors.TextEdit()
        Me.SOH = New DevExpress.XtraEditors.TextEdit()
        Me.ITEM_MASTER = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WAREHOUSE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DISTRICT = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.REGION = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SD_TANGGAL = New DevExpress.XtraEditors.DateEdit()
        Me.DARI_TANGGAL = New DevExpress.XtraEditors.DateEdit()
        Me.TGL_ESTIMASI = New DevExpress.XtraEditors.DateEdit()
        Me.tombol_view_data = New DevExpress.XtraEditors.SimpleButton()
        Me.PC = New DevExpress.XtraEditors.PanelControl()
        Me.tombol_refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_proses = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_input_grid = New DevExpress.XtraEditors.SimpleButton()
        Me.REMARKS = New DevExpress.XtraEditors.MemoEdit()
        Me.QTY = New DevExpress.XtraEditors.TextEdit()
        Me.TSATUAN = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_cetak = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.NO_BON_CETAK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NamaLaporan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AVAILABLE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITEM_MASTER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WAREHOUSE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DISTRICT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REGION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SD_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SD_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DARI_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DARI_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_ESTIMASI.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_ESTIMASI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REMARKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSATUAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(24, 127)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D2.Size = New System.Drawing.Size(1762, 592)
        Me.D2.TabIndex = 342
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View})
        '
        'D2View
        '
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.RowAutoHeight = True
        Me.D2View.OptionsView.ShowAutoFilterRow = True
        Me.D2View.OptionsView.ShowFooter = True
        '
        'LC
        '
        Me.LC.Controls.Add(Me.tmbol_cetak_asli)
        Me.LC.Controls.Add(Me.NO_BON_CETAK)
        Me.LC.Controls.Add(Me.NamaLaporan)
        Me.LC.Controls.Add(Me.AVAILABLE)
        Me.LC.Controls.Add(Me.SOH)
        Me.LC.Controls.Add(Me.ITEM_MASTER)
        Me.LC.Controls.Add(Me.WAREHOUSE)
        Me.LC.Controls.Add(Me.DISTRICT)
        Me.LC.Controls.Add(Me.REGION)
        Me.LC.Controls.Add(Me.SD_TANGGAL)
        Me.LC.Controls.Add(Me.DARI_TANGGAL)
        Me.LC.Controls.Add(Me.TGL_ESTIMASI)
        Me.LC.Controls.Add(Me.D2)
        Me.LC.Controls.Add(Me.tombol_view_data)
        Me.LC.Controls.Add(Me.PC)
        Me.LC.Controls.Add(Me.tombol_refresh)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.tombol_proses)
        Me.LC.Controls.Add(Me.tombol_input_grid)
        Me.LC.Controls.Add(Me.REMARKS)
        Me.LC.Controls.Add(Me.QTY)
        Me.LC.Controls.Add(Me.TSATUAN)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1143, 259, 650, 549))
        Me.LC.Root = Me.LayoutControlGroup9
        Me.LC.Size = New System.Drawing.Size(1810, 743)
        Me.LC.TabIndex = 6
        Me.LC.Text = "LayoutControl10"
        '
        'tmbol_cetak_asli
        '
        Me.tmbol_cetak_asli.Appearance.Options.UseTextOptions = True
        Me.tmbol_cetak_asli.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tmbol_cetak_asli.AutoWidthInLayoutControl = True
        Me.tmbol_cetak_asli.Enabled = False
        Me.tmbol_cetak_asli.ImageOptions.Image = CType(resources.GetObject("tmbol_cetak_asli.ImageOptions.Image"), System.Drawing.Image)
        Me.tmbol_cetak_asli.Location = New System.Drawing.Point(226, 87)
        Me.tmbol_cetak_asli.Name = "tmbol_cetak_asli"
        Me.tmbol_cetak_asli.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tmbol_cetak_asli.Size = New System.Drawing.Size(64, 36)
        Me.tmbol_cetak_asli.StyleController = Me.LC
        Me.tmbol_cetak_asli.TabIndex = 857
        Me.tmbol_cetak_asli.Text = "Print"
        '
        'NO_BON_CETAK
        '
        Me.NO_BON_CETAK.EditValue = ""
        Me.NO_BON_CETAK.Enabled = False
        Me.NO_BON_CETAK.Location = New System.Drawing.Point(24, 87)
        Me.NO_BON_CETAK.Name = "NO_BON_CETAK"
        Me.NO_BON_CETAK.Properties.AdvancedModeOptions.Label = "Purchase Requisition No. "
        Me.NO_BON_CETAK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NO_BON_CETAK.Properties.Appearance.Options.UseFont = True
        Me.NO_BON_CETAK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NO_BON_CETAK.Size = New System.Drawing.Size(198, 34)
        Me.NO_BON_CETAK.StyleController = Me.LC
        Me.NO_BON_CETAK.TabIndex = 856
        '
        'NamaLaporan
        '
        Me.NamaLaporan.EditValue = ""
        Me.NamaLaporan.EnterMoveNextControl = True
        Me.NamaLaporan.Location = New System.Drawing.Point(24, 87)
        Me.NamaLaporan.Name = "NamaLaporan"
        Me.NamaLaporan.Properties.AdvancedModeOptions.Label = "Report Name"
        Me.NamaLaporan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NamaLaporan.Properties.Appearance.Options.UseFont = True
        Me.NamaLaporan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.NamaLaporan.Properties.NullText = ""
        Me.NamaLaporan.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.NamaLaporan.Properties.PopupView = Me.GridView5
        Me.NamaLaporan.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NamaLaporan.Size = New System.Drawing.Size(298, 34)
        Me.NamaLaporan.StyleController = Me.LC
        Me.NamaLaporan.TabIndex = 855
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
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
        'AVAILABLE
        '
        Me.AVAILABLE.EditValue = ""
        Me.AVAILABLE.Enabled = False
        Me.AVAILABLE.Location = New System.Drawing.Point(255, 595)
        Me.AVAILABLE.Name = "AVAILABLE"
        Me.AVAILABLE.Properties.AdvancedModeOptions.Label = "Available Stock"
        Me.AVAILABLE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AVAILABLE.Properties.Appearance.Options.UseFont = True
        Me.AVAILABLE.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AVAILABLE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.AVAILABLE.Properties.MaskSettings.Set("mask", "n2")
        Me.AVAILABLE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.AVAILABLE.Size = New System.Drawing.Size(106, 34)
        Me.AVAILABLE.StyleController = Me.LC
        Me.AVAILABLE.TabIndex = 854
        '
        'SOH
        '
        Me.SOH.EditValue = ""
        Me.SOH.Enabled = False
        Me.SOH.Location = New System.Drawing.Point(146, 595)
        Me.SOH.Name = "SOH"
        Me.SOH.Properties.AdvancedModeOptions.Label = "Stock On Hand"
        Me.SOH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SOH.Properties.Appearance.Options.UseFont = True
        Me.SOH.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SOH.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.SOH.Properties.MaskSettings.Set("mask", "n2")
        Me.SOH.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SOH.Size = New System.Drawing.Size(105, 34)
        Me.SOH.StyleController = Me.LC
        Me.SOH.TabIndex = 853
        '
        'ITEM_MASTER
        '
        Me.ITEM_MASTER.EditValue = ""
        Me.ITEM_MASTER.EnterMoveNextControl = True
        Me.ITEM_MASTER.Location = New System.Drawing.Point(36, 213)
        Me.ITEM_MASTER.Name = "ITEM_MASTER"
        Me.ITEM_MASTER.Properties.AdvancedModeOptions.Label = "Item Master ( 274 )"
        Me.ITEM_MASTER.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITEM_MASTER.Properties.Appearance.Options.UseFont = True
        Me.ITEM_MASTER.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ITEM_MASTER.Properties.NullText = ""
        Me.ITEM_MASTER.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ITEM_MASTER.Properties.PopupView = Me.GridView3
        Me.ITEM_MASTER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ITEM_MASTER.Size = New System.Drawing.Size(325, 34)
        Me.ITEM_MASTER.StyleController = Me.LC
        Me.ITEM_MASTER.TabIndex = 851
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.GridColumn22})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Code"
        Me.GridColumn20.FieldName = "kode"
        Me.GridColumn20.MaxWidth = 100
        Me.GridColumn20.MinWidth = 100
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        Me.GridColumn20.Width = 100
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Description"
        Me.GridColumn22.FieldName = "mb"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 1
        '
        'WAREHOUSE
        '
        Me.WAREHOUSE.EditValue = ""
        Me.WAREHOUSE.EnterMoveNextControl = True
        Me.WAREHOUSE.Location = New System.Drawing.Point(36, 175)
        Me.WAREHOUSE.Name = "WAREHOUSE"
        Me.WAREHOUSE.Properties.AdvancedModeOptions.Label = "Warehouse ( 286 )"
        Me.WAREHOUSE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WAREHOUSE.Properties.Appearance.Options.UseFont = True
        Me.WAREHOUSE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.WAREHOUSE.Properties.NullText = ""
        Me.WAREHOUSE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WAREHOUSE.Properties.PopupView = Me.GridView2
        Me.WAREHOUSE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WAREHOUSE.Size = New System.Drawing.Size(325, 34)
        Me.WAREHOUSE.StyleController = Me.LC
        Me.WAREHOUSE.TabIndex = 846
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Description"
        Me.GridColumn19.FieldName = "keterangan"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'DISTRICT
        '
        Me.DISTRICT.EditValue = ""
        Me.DISTRICT.EnterMoveNextControl = True
        Me.DISTRICT.Location = New System.Drawing.Point(36, 137)
        Me.DISTRICT.Name = "DISTRICT"
        Me.DISTRICT.Properties.AdvancedModeOptions.Label = "District ( 237 )"
        Me.DISTRICT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DISTRICT.Properties.Appearance.Options.UseFont = True
        Me.DISTRICT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DISTRICT.Properties.NullText = ""
        Me.DISTRICT.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.DISTRICT.Properties.PopupView = Me.GridView1
        Me.DISTRICT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DISTRICT.Size = New System.Drawing.Size(325, 34)
        Me.DISTRICT.StyleController = Me.LC
        Me.DISTRICT.TabIndex = 845
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Description"
        Me.GridColumn18.FieldName = "keterangan"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        '
        'REGION
        '
        Me.REGION.EditValue = ""
        Me.REGION.EnterMoveNextControl = True
        Me.REGION.Location = New System.Drawing.Point(36, 99)
        Me.REGION.Name = "REGION"
        Me.REGION.Properties.AdvancedModeOptions.Label = "Region ( 251 )"
        Me.REGION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REGION.Properties.Appearance.Options.UseFont = True
        Me.REGION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.REGION.Properties.NullText = ""
        Me.REGION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.REGION.Properties.PopupView = Me.GridView4
        Me.REGION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REGION.Size = New System.Drawing.Size(325, 34)
        Me.REGION.StyleController = Me.LC
        Me.REGION.TabIndex = 844
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Description"
        Me.GridColumn17.FieldName = "keterangan"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        '
        'SD_TANGGAL
        '
        Me.SD_TANGGAL.EditValue = Nothing
        Me.SD_TANGGAL.Location = New System.Drawing.Point(454, 87)
        Me.SD_TANGGAL.Name = "SD_TANGGAL"
        Me.SD_TANGGAL.Properties.AdvancedModeOptions.Label = "To Date"
        Me.SD_TANGGAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SD_TANGGAL.Properties.Appearance.Options.UseFont = True
        Me.SD_TANGGAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SD_TANGGAL.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SD_TANGGAL.Properties.MaskSettings.Set("mask", "")
        Me.SD_TANGGAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SD_TANGGAL.Size = New System.Drawing.Size(124, 34)
        Me.SD_TANGGAL.StyleController = Me.LC
        Me.SD_TANGGAL.TabIndex = 129
        '
        'DARI_TANGGAL
        '
        Me.DARI_TANGGAL.EditValue = Nothing
        Me.DARI_TANGGAL.Location = New System.Drawing.Point(326, 87)
        Me.DARI_TANGGAL.Name = "DARI_TANGGAL"
        Me.DARI_TANGGAL.Properties.AdvancedModeOptions.Label = "From Date"
        Me.DARI_TANGGAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DARI_TANGGAL.Properties.Appearance.Options.UseFont = True
        Me.DARI_TANGGAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DARI_TANGGAL.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DARI_TANGGAL.Properties.MaskSettings.Set("mask", "")
        Me.DARI_TANGGAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DARI_TANGGAL.Size = New System.Drawing.Size(124, 34)
        Me.DARI_TANGGAL.StyleController = Me.LC
        Me.DARI_TANGGAL.TabIndex = 126
        '
        'TGL_ESTIMASI
        '
        Me.TGL_ESTIMASI.EditValue = Nothing
        Me.TGL_ESTIMASI.Location = New System.Drawing.Point(36, 633)
        Me.TGL_ESTIMASI.Name = "TGL_ESTIMASI"
        Me.TGL_ESTIMASI.Properties.AdvancedModeOptions.Label = "Estimated Date Of Use"
        Me.TGL_ESTIMASI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TGL_ESTIMASI.Properties.Appearance.Options.UseFont = True
        Me.TGL_ESTIMASI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.TGL_ESTIMASI.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TGL_ESTIMASI.Properties.MaskSettings.Set("mask", "")
        Me.TGL_ESTIMASI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TGL_ESTIMASI.Size = New System.Drawing.Size(325, 34)
        Me.TGL_ESTIMASI.StyleController = Me.LC
        Me.TGL_ESTIMASI.TabIndex = 690
        '
        'tombol_view_data
        '
        Me.tombol_view_data.Appearance.Options.UseTextOptions = True
        Me.tombol_view_data.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tombol_view_data.AutoWidthInLayoutControl = True
        Me.tombol_view_data.ImageOptions.Image = CType(resources.GetObject("tombol_view_data.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view_data.Location = New System.Drawing.Point(582, 87)
        Me.tombol_view_data.Name = "tombol_view_data"
        Me.tombol_view_data.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_view_data.Size = New System.Drawing.Size(90, 36)
        Me.tombol_view_data.StyleController = Me.LC
        Me.tombol_view_data.TabIndex = 395
        Me.tombol_view_data.Text = "View Data"
        '
        'PC
        '
        Me.PC.Location = New System.Drawing.Point(24, 127)
        Me.PC.Name = "PC"
        Me.PC.Size = New System.Drawing.Size(1762, 592)
        Me.PC.TabIndex = 858
        '
        'tombol_refresh
        '
        Me.tombol_refresh.AutoWidthInLayoutControl = True
        Me.tombol_refresh.ImageOptions.Image = CType(resources.GetObject("tombol_refresh.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh.Location = New System.Drawing.Point(111, 12)
        Me.tombol_refresh.Name = "tombol_refresh"
        Me.tombol_refresh.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_refresh.Size = New System.Drawing.Size(109, 36)
        Me.tombol_refresh.StyleController = Me.LC
        Me.tombol_refresh.TabIndex = 684
        Me.tombol_refresh.Text = "Refresh ( F5 )"
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(377, 87)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.Size = New System.Drawing.Size(1409, 632)
        Me.D1.TabIndex = 340
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn54, Me.GridColumn26, Me.GridColumn27})
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Item Master Code"
        Me.GridColumn47.FieldName = "kode_barang"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.AllowEdit = False
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 0
        Me.GridColumn47.Width = 118
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Item Master"
        Me.GridColumn48.FieldName = "nama_barang"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.OptionsColumn.AllowEdit = False
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 1
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Qty"
        Me.GridColumn49.DisplayFormat.FormatString = "n2"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "qty"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.AllowEdit = False
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 2
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Unit Of Measure"
        Me.GridColumn50.FieldName = "sat"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 3
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Estimated Date Of Use"
        Me.GridColumn51.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn51.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn51.FieldName = "est_tanggal"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 4
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Remarks"
        Me.GridColumn54.FieldName = "keterangan"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 5
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Stock On Hand"
        Me.GridColumn26.FieldName = "soh"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 6
        Me.GridColumn26.Width = 126
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Available Stock"
        Me.GridColumn27.FieldName = "available"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 7
        Me.GridColumn27.Width = 111
        '
        'tombol_proses
        '
        Me.tombol_proses.AutoWidthInLayoutControl = True
        Me.tombol_proses.ImageOptions.Image = CType(resources.GetObject("tombol_proses.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_proses.Location = New System.Drawing.Point(12, 12)
        Me.tombol_proses.Name = "tombol_proses"
        Me.tombol_proses.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_proses.Size = New System.Drawing.Size(95, 36)
        Me.tombol_proses.StyleController = Me.LC
        Me.tombol_proses.TabIndex = 394
        Me.tombol_proses.Text = "Save ( F2 )"
        '
        'tombol_input_grid
        '
        Me.tombol_input_grid.ImageOptions.Image = CType(resources.GetObject("tombol_input_grid.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_input_grid.Location = New System.Drawing.Point(36, 671)
        Me.tombol_input_grid.Name = "tombol_input_grid"
        Me.tombol_input_grid.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_input_grid.Size = New System.Drawing.Size(325, 36)
        Me.tombol_input_grid.StyleController = Me.LC
        Me.tombol_input_grid.TabIndex = 393
        Me.tombol_input_grid.Text = "Input Grid ( F1 )"
        '
        'REMARKS
        '
        Me.REMARKS.Location = New System.Drawing.Point(36, 251)
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.Properties.AdvancedModeOptions.Label = "Remarks"
        Me.REMARKS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REMARKS.Properties.Appearance.Options.UseFont = True
        Me.REMARKS.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.REMARKS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REMARKS.Size = New System.Drawing.Size(325, 302)
        Me.REMARKS.StyleController = Me.LC
        Me.REMARKS.TabIndex = 386
        '
        'QTY
        '
        Me.QTY.EditValue = ""
        Me.QTY.Location = New System.Drawing.Point(36, 595)
        Me.QTY.Name = "QTY"
        Me.QTY.Properties.AdvancedModeOptions.Label = "Qty"
        Me.QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY.Properties.Appearance.Options.UseFont = True
        Me.QTY.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QTY.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.QTY.Properties.MaskSettings.Set("mask", "n2")
        Me.QTY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.QTY.Size = New System.Drawing.Size(106, 34)
        Me.QTY.StyleController = Me.LC
        Me.QTY.TabIndex = 405
        '
        'TSATUAN
        '
        Me.TSATUAN.EditValue = ""
        Me.TSATUAN.Enabled = False
        Me.TSATUAN.Location = New System.Drawing.Point(36, 557)
        Me.TSATUAN.Name = "TSATUAN"
        Me.TSATUAN.Properties.AdvancedModeOptions.Label = "Unit Of Measure"
        Me.TSATUAN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSATUAN.Properties.Appearance.Options.UseFont = True
        Me.TSATUAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TSATUAN.Size = New System.Drawing.Size(325, 34)
        Me.TSATUAN.StyleController = Me.LC
        Me.TSATUAN.TabIndex = 382
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.XTC, Me.LayoutControlItem21, Me.LayoutControlItem45, Me.EmptySpaceItem2})
        Me.LayoutControlGroup9.Name = "Root"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1810, 743)
        Me.LayoutControlGroup9.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(0, 40)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup1
        Me.XTC.Size = New System.Drawing.Size(1790, 683)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup12, Me.LayoutControlGroup1, Me.LayoutControlGroup4})
        Me.XTC.Text = "Tab Control"
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13, Me.LayoutControlItem23})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(1766, 636)
        Me.LayoutControlGroup12.Text = "Input Purchase Requisition"
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem16, Me.LayoutControlItem20, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem18, Me.LayoutControlItem4, Me.LayoutControlItem27, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(353, 636)
        Me.LayoutControlGroup13.Text = "Input Data Bon Permintaan"
        Me.LayoutControlGroup13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TSATUAN
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 458)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem7.Text = "Satuan"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.QTY
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 496)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem11.Text = "Qty Permintaan"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.REMARKS
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(329, 306)
        Me.LayoutControlItem16.Text = "Keterangan"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.tombol_input_grid
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 572)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(329, 40)
        Me.LayoutControlItem20.Text = "Tombol Input Grid"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.REGION
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.DISTRICT
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.WAREHOUSE
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ITEM_MASTER
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.TGL_ESTIMASI
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 534)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(329, 38)
        Me.LayoutControlItem27.Text = "Tgl Estimasi"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SOH
        Me.LayoutControlItem8.Location = New System.Drawing.Point(110, 496)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(109, 38)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.AVAILABLE
        Me.LayoutControlItem9.Location = New System.Drawing.Point(219, 496)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(110, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.D1
        Me.LayoutControlItem23.Location = New System.Drawing.Point(353, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1413, 636)
        Me.LayoutControlItem23.Text = "Grid ( Input Bon Permintaan )"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem17, Me.LayoutControlItem24, Me.EmptySpaceItem4, Me.LayoutControlItem30, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1766, 636)
        Me.LayoutControlGroup1.Text = "View Purchase Requisition"
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.D2
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(1766, 596)
        Me.LayoutControlItem32.Text = "Grid ( View Data )"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.DARI_TANGGAL
        Me.LayoutControlItem17.Location = New System.Drawing.Point(302, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(128, 38)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(128, 38)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(128, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.SD_TANGGAL
        Me.LayoutControlItem24.Location = New System.Drawing.Point(430, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(128, 38)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(128, 38)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(128, 40)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(652, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1114, 40)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.tombol_view_data
        Me.LayoutControlItem30.Location = New System.Drawing.Point(558, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem30.Text = "Tombol View Data"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.NamaLaporan
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(302, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(302, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(302, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItem12})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1766, 636)
        Me.LayoutControlGroup4.Text = "Preview"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.NO_BON_CETAK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(202, 38)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(202, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(202, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.tmbol_cetak_asli
        Me.LayoutControlItem10.Location = New System.Drawing.Point(202, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(68, 40)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(270, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1496, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.PC
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1766, 596)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.tombol_proses
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem21.Text = "Tombol Proses"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.tombol_refresh
        Me.LayoutControlItem45.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(113, 40)
        Me.LayoutControlItem45.Text = "Tombol Refresh"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(212, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1578, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_hapus, Me.tombol_cetak})
        Me.BM.MaxItemId = 58
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemTextEdit2, Me.RepositoryItemComboBox1})
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Delete Purchase Requisition"
        Me.tombol_hapus.Id = 55
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        '
        'tombol_cetak
        '
        Me.tombol_cetak.Caption = "Print Purchase Requisition"
        Me.tombol_cetak.Id = 56
        Me.tombol_cetak.ImageOptions.Image = CType(resources.GetObject("tombol_cetak.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_cetak.ImageOptions.LargeImage = CType(resources.GetObject("tombol_cetak.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_cetak.Name = "tombol_cetak"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'PU_Option
        '
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_cetak)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'BonPermintaan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1810, 743)
        Me.Controls.Add(Me.LC)
        Me.Name = "BonPermintaan"
        Me.Text = "BonPermintaan"
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.NO_BON_CETAK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NamaLaporan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AVAILABLE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITEM_MASTER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WAREHOUSE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DISTRICT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REGION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SD_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SD_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DARI_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DARI_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_ESTIMASI.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_ESTIMASI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REMARKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSATUAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
