<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ItemMaster
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemMaster))
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.TYPE1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MNEMONIC = New DevExpress.XtraEditors.TextEdit()
        Me.PART_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TJenis = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TJenisView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TSatuan = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TSatuanView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GBarang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TSIMPAN = New DevExpress.XtraEditors.SimpleButton()
        Me.TTAMBAH = New DevExpress.XtraEditors.SimpleButton()
        Me.Tombol_Save_Layout = New DevExpress.XtraEditors.SimpleButton()
        Me.Tombol_Reset_Layout = New DevExpress.XtraEditors.SimpleButton()
        Me.KODE_BARANG = New DevExpress.XtraEditors.TextEdit()
        Me.NAMA_BARANG = New DevExpress.XtraEditors.TextEdit()
        Me.STOK_MIN = New DevExpress.XtraEditors.TextEdit()
        Me.STOK_MAX = New DevExpress.XtraEditors.TextEdit()
        Me.AKTIF_NON = New DevExpress.XtraEditors.RadioGroup()
        Me.KETERANGAN = New DevExpress.XtraEditors.MemoEdit()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_edit = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.TYPE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MNEMONIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PART_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TJenis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TJenisView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSatuan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSatuanView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STOK_MIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STOK_MAX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AKTIF_NON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LC
        '
        Me.LC.Controls.Add(Me.TYPE1)
        Me.LC.Controls.Add(Me.MNEMONIC)
        Me.LC.Controls.Add(Me.PART_NUMBER)
        Me.LC.Controls.Add(Me.SimpleButton1)
        Me.LC.Controls.Add(Me.TJenis)
        Me.LC.Controls.Add(Me.TSatuan)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.TSIMPAN)
        Me.LC.Controls.Add(Me.TTAMBAH)
        Me.LC.Controls.Add(Me.Tombol_Save_Layout)
        Me.LC.Controls.Add(Me.Tombol_Reset_Layout)
        Me.LC.Controls.Add(Me.KODE_BARANG)
        Me.LC.Controls.Add(Me.NAMA_BARANG)
        Me.LC.Controls.Add(Me.STOK_MIN)
        Me.LC.Controls.Add(Me.STOK_MAX)
        Me.LC.Controls.Add(Me.AKTIF_NON)
        Me.LC.Controls.Add(Me.KETERANGAN)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.Root = Me.LayoutControlGroup6
        Me.LC.Size = New System.Drawing.Size(1369, 687)
        Me.LC.TabIndex = 70
        Me.LC.Text = "LayoutControl5"
        '
        'TYPE1
        '
        Me.TYPE1.EnterMoveNextControl = True
        Me.TYPE1.Location = New System.Drawing.Point(24, 216)
        Me.TYPE1.Name = "TYPE1"
        Me.TYPE1.Properties.AdvancedModeOptions.Label = "Type"
        Me.TYPE1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TYPE1.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.TYPE1.Properties.Items.AddRange(New Object() {"G - Goods", "V - Service"})
        Me.TYPE1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.TYPE1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TYPE1.Size = New System.Drawing.Size(308, 34)
        Me.TYPE1.StyleController = Me.LC
        Me.TYPE1.TabIndex = 827
        '
        'MNEMONIC
        '
        Me.MNEMONIC.Location = New System.Drawing.Point(24, 436)
        Me.MNEMONIC.Name = "MNEMONIC"
        Me.MNEMONIC.Properties.AdvancedModeOptions.Label = "Mnemonic"
        Me.MNEMONIC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MNEMONIC.Properties.Appearance.Options.UseFont = True
        Me.MNEMONIC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MNEMONIC.Size = New System.Drawing.Size(308, 34)
        Me.MNEMONIC.StyleController = Me.LC
        Me.MNEMONIC.TabIndex = 684
        '
        'PART_NUMBER
        '
        Me.PART_NUMBER.Location = New System.Drawing.Point(24, 398)
        Me.PART_NUMBER.Name = "PART_NUMBER"
        Me.PART_NUMBER.Properties.AdvancedModeOptions.Label = "Part Number"
        Me.PART_NUMBER.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PART_NUMBER.Properties.Appearance.Options.UseFont = True
        Me.PART_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PART_NUMBER.Size = New System.Drawing.Size(308, 34)
        Me.PART_NUMBER.StyleController = Me.LC
        Me.PART_NUMBER.TabIndex = 683
        '
        'SimpleButton1
        '
        Me.SimpleButton1.AutoWidthInLayoutControl = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(79, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.SimpleButton1.Size = New System.Drawing.Size(80, 36)
        Me.SimpleButton1.StyleController = Me.LC
        Me.SimpleButton1.TabIndex = 682
        Me.SimpleButton1.Text = "Refresh"
        '
        'TJenis
        '
        Me.TJenis.EditValue = ""
        Me.TJenis.Location = New System.Drawing.Point(24, 140)
        Me.TJenis.Name = "TJenis"
        Me.TJenis.Properties.AdvancedModeOptions.Label = "Item Category"
        Me.TJenis.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TJenis.Properties.Appearance.Options.UseFont = True
        Me.TJenis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TJenis.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.TJenis.Properties.NullText = ""
        Me.TJenis.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.TJenis.Properties.PopupView = Me.TJenisView
        Me.TJenis.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TJenis.Size = New System.Drawing.Size(308, 34)
        Me.TJenis.StyleController = Me.LC
        Me.TJenis.TabIndex = 676
        '
        'TJenisView
        '
        Me.TJenisView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23, Me.GridColumn12})
        Me.TJenisView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TJenisView.Name = "TJenisView"
        Me.TJenisView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TJenisView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.TJenisView.OptionsView.ColumnAutoWidth = False
        Me.TJenisView.OptionsView.ShowAutoFilterRow = True
        Me.TJenisView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Kode"
        Me.GridColumn23.FieldName = "kode0"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Jenis Barang"
        Me.GridColumn12.FieldName = "jenis"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        '
        'TSatuan
        '
        Me.TSatuan.EditValue = ""
        Me.TSatuan.Location = New System.Drawing.Point(24, 178)
        Me.TSatuan.Name = "TSatuan"
        Me.TSatuan.Properties.AdvancedModeOptions.Label = "UOM"
        Me.TSatuan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSatuan.Properties.Appearance.Options.UseFont = True
        Me.TSatuan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TSatuan.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.TSatuan.Properties.NullText = ""
        Me.TSatuan.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.TSatuan.Properties.PopupView = Me.TSatuanView
        Me.TSatuan.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TSatuan.Size = New System.Drawing.Size(308, 34)
        Me.TSatuan.StyleController = Me.LC
        Me.TSatuan.TabIndex = 675
        '
        'TSatuanView
        '
        Me.TSatuanView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn22})
        Me.TSatuanView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TSatuanView.Name = "TSatuanView"
        Me.TSatuanView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TSatuanView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.TSatuanView.OptionsView.ColumnAutoWidth = False
        Me.TSatuanView.OptionsView.ShowAutoFilterRow = True
        Me.TSatuanView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Satuan"
        Me.GridColumn22.FieldName = "satuan"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(348, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1009, 623)
        Me.D1.TabIndex = 63
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GBarang, Me.GridColumn3, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn9, Me.GridColumn2, Me.GridColumn4, Me.GridColumn8, Me.GridColumn10})
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.RowAutoHeight = True
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Item Master Code"
        Me.GridColumn1.FieldName = "kode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 125
        '
        'GBarang
        '
        Me.GBarang.AppearanceCell.Options.UseTextOptions = True
        Me.GBarang.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GBarang.Caption = "Item Master"
        Me.GBarang.FieldName = "mb"
        Me.GBarang.Name = "GBarang"
        Me.GBarang.OptionsColumn.AllowEdit = False
        Me.GBarang.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GBarang.Visible = True
        Me.GBarang.VisibleIndex = 1
        Me.GBarang.Width = 131
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Item Category"
        Me.GridColumn3.FieldName = "jenis"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 178
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Minimum Stock Level"
        Me.GridColumn5.FieldName = "stok_min"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 59
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Maximum Stock Level"
        Me.GridColumn6.FieldName = "stok_max"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 64
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "UOM"
        Me.GridColumn7.FieldName = "satuan"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 49
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Is Active"
        Me.GridColumn9.FieldName = "status"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 6
        Me.GridColumn9.Width = 97
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Part Number"
        Me.GridColumn2.FieldName = "part_number"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 8
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Mnemonic"
        Me.GridColumn4.FieldName = "mnemonic"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 9
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Description"
        Me.GridColumn8.FieldName = "keterangan"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 10
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Type"
        Me.GridColumn10.FieldName = "tipe"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 7
        '
        'TSIMPAN
        '
        Me.TSIMPAN.ImageOptions.Image = CType(resources.GetObject("TSIMPAN.ImageOptions.Image"), System.Drawing.Image)
        Me.TSIMPAN.Location = New System.Drawing.Point(24, 627)
        Me.TSIMPAN.Name = "TSIMPAN"
        Me.TSIMPAN.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.TSIMPAN.Size = New System.Drawing.Size(308, 36)
        Me.TSIMPAN.StyleController = Me.LC
        Me.TSIMPAN.TabIndex = 19
        Me.TSIMPAN.Text = "Save"
        '
        'TTAMBAH
        '
        Me.TTAMBAH.AutoWidthInLayoutControl = True
        Me.TTAMBAH.ImageOptions.Image = CType(resources.GetObject("TTAMBAH.ImageOptions.Image"), System.Drawing.Image)
        Me.TTAMBAH.Location = New System.Drawing.Point(12, 12)
        Me.TTAMBAH.Name = "TTAMBAH"
        Me.TTAMBAH.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.TTAMBAH.Size = New System.Drawing.Size(63, 36)
        Me.TTAMBAH.StyleController = Me.LC
        Me.TTAMBAH.TabIndex = 18
        Me.TTAMBAH.Text = "New"
        '
        'Tombol_Save_Layout
        '
        Me.Tombol_Save_Layout.Appearance.Options.UseTextOptions = True
        Me.Tombol_Save_Layout.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Tombol_Save_Layout.AutoWidthInLayoutControl = True
        Me.Tombol_Save_Layout.ImageOptions.Image = CType(resources.GetObject("Tombol_Save_Layout.ImageOptions.Image"), System.Drawing.Image)
        Me.Tombol_Save_Layout.Location = New System.Drawing.Point(163, 12)
        Me.Tombol_Save_Layout.Name = "Tombol_Save_Layout"
        Me.Tombol_Save_Layout.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.Tombol_Save_Layout.Size = New System.Drawing.Size(102, 36)
        Me.Tombol_Save_Layout.StyleController = Me.LC
        Me.Tombol_Save_Layout.TabIndex = 624
        Me.Tombol_Save_Layout.Text = "Save Layout"
        '
        'Tombol_Reset_Layout
        '
        Me.Tombol_Reset_Layout.Appearance.Options.UseTextOptions = True
        Me.Tombol_Reset_Layout.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Tombol_Reset_Layout.AutoWidthInLayoutControl = True
        Me.Tombol_Reset_Layout.ImageOptions.Image = CType(resources.GetObject("Tombol_Reset_Layout.ImageOptions.Image"), System.Drawing.Image)
        Me.Tombol_Reset_Layout.Location = New System.Drawing.Point(269, 12)
        Me.Tombol_Reset_Layout.Name = "Tombol_Reset_Layout"
        Me.Tombol_Reset_Layout.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.Tombol_Reset_Layout.Size = New System.Drawing.Size(106, 36)
        Me.Tombol_Reset_Layout.StyleController = Me.LC
        Me.Tombol_Reset_Layout.TabIndex = 625
        Me.Tombol_Reset_Layout.Text = "Reset Layout"
        '
        'KODE_BARANG
        '
        Me.KODE_BARANG.Enabled = False
        Me.KODE_BARANG.Location = New System.Drawing.Point(24, 64)
        Me.KODE_BARANG.Name = "KODE_BARANG"
        Me.KODE_BARANG.Properties.AdvancedModeOptions.Label = "Item Code"
        Me.KODE_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KODE_BARANG.Properties.Appearance.Options.UseFont = True
        Me.KODE_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE_BARANG.Size = New System.Drawing.Size(308, 34)
        Me.KODE_BARANG.StyleController = Me.LC
        Me.KODE_BARANG.TabIndex = 35
        '
        'NAMA_BARANG
        '
        Me.NAMA_BARANG.Location = New System.Drawing.Point(24, 102)
        Me.NAMA_BARANG.Name = "NAMA_BARANG"
        Me.NAMA_BARANG.Properties.AdvancedModeOptions.Label = "Item Name"
        Me.NAMA_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NAMA_BARANG.Properties.Appearance.Options.UseFont = True
        Me.NAMA_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NAMA_BARANG.Size = New System.Drawing.Size(308, 34)
        Me.NAMA_BARANG.StyleController = Me.LC
        Me.NAMA_BARANG.TabIndex = 36
        '
        'STOK_MIN
        '
        Me.STOK_MIN.EditValue = "0"
        Me.STOK_MIN.Location = New System.Drawing.Point(24, 360)
        Me.STOK_MIN.Name = "STOK_MIN"
        Me.STOK_MIN.Properties.AdvancedModeOptions.Label = "Minimum Stock Level"
        Me.STOK_MIN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOK_MIN.Properties.Appearance.Options.UseFont = True
        Me.STOK_MIN.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.STOK_MIN.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.STOK_MIN.Properties.MaskSettings.Set("mask", "n0")
        Me.STOK_MIN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STOK_MIN.Size = New System.Drawing.Size(308, 34)
        Me.STOK_MIN.StyleController = Me.LC
        Me.STOK_MIN.TabIndex = 154
        '
        'STOK_MAX
        '
        Me.STOK_MAX.EditValue = "0"
        Me.STOK_MAX.Location = New System.Drawing.Point(24, 322)
        Me.STOK_MAX.Name = "STOK_MAX"
        Me.STOK_MAX.Properties.AdvancedModeOptions.Label = "Maximum Stock Level"
        Me.STOK_MAX.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOK_MAX.Properties.Appearance.Options.UseFont = True
        Me.STOK_MAX.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.STOK_MAX.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.STOK_MAX.Properties.MaskSettings.Set("mask", "n0")
        Me.STOK_MAX.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STOK_MAX.Size = New System.Drawing.Size(308, 34)
        Me.STOK_MAX.StyleController = Me.LC
        Me.STOK_MAX.TabIndex = 156
        '
        'AKTIF_NON
        '
        Me.AKTIF_NON.Location = New System.Drawing.Point(24, 254)
        Me.AKTIF_NON.Name = "AKTIF_NON"
        Me.AKTIF_NON.Properties.Columns = 1
        Me.AKTIF_NON.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Active"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Inactive")})
        Me.AKTIF_NON.Size = New System.Drawing.Size(308, 64)
        Me.AKTIF_NON.StyleController = Me.LC
        Me.AKTIF_NON.TabIndex = 126
        '
        'KETERANGAN
        '
        Me.KETERANGAN.Location = New System.Drawing.Point(24, 474)
        Me.KETERANGAN.MenuManager = Me.BM
        Me.KETERANGAN.Name = "KETERANGAN"
        Me.KETERANGAN.Properties.AdvancedModeOptions.Label = "Description"
        Me.KETERANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN.Size = New System.Drawing.Size(308, 149)
        Me.KETERANGAN.StyleController = Me.LC
        Me.KETERANGAN.TabIndex = 685
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_edit, Me.tombol_hapus})
        Me.BM.MaxItemId = 54
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemTextEdit2, Me.RepositoryItemComboBox1})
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
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem29, Me.LayoutControlItem12, Me.LayoutControlItem6, Me.EmptySpaceItem2})
        Me.LayoutControlGroup6.Name = "Root"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1369, 687)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Input Data Master Barang"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem18, Me.LayoutControlItem3, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem2})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 3
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(336, 627)
        Me.LayoutControlGroup7.Text = "Master Barang"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.KODE_BARANG
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem1.CustomizationFormText = "Kode Barang"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Kode Barang"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.STOK_MIN
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem4.CustomizationFormText = "Stok Min"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem4.Text = "Stok Min"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.STOK_MAX
        Me.LayoutControlItem5.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem5.CustomizationFormText = "Stok Max"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem5.Text = "Stok Max"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.AKTIF_NON
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem7.CustomizationFormText = "Aktif / Non"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 68)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(130, 68)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(312, 68)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Aktif / Non"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.TSatuan
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem18.Text = "Satuan"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TJenis
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem3.Text = "Jenis Barang"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TSIMPAN
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 563)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(312, 40)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.PART_NUMBER
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 334)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.MNEMONIC
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 372)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.KETERANGAN
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 410)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(312, 153)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.TYPE1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.NAMA_BARANG
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem2.CustomizationFormText = "Nama Barang"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem2.Text = "Nama Barang"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.D1
        Me.LayoutControlItem11.Location = New System.Drawing.Point(336, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(1013, 627)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TTAMBAH
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(67, 40)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.SimpleButton1
        Me.LayoutControlItem29.Location = New System.Drawing.Point(67, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.Tombol_Save_Layout
        Me.LayoutControlItem12.Location = New System.Drawing.Point(151, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.Tombol_Reset_Layout
        Me.LayoutControlItem6.Location = New System.Drawing.Point(257, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(367, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(982, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'PU_Option
        '
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'ItemMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1369, 687)
        Me.Controls.Add(Me.LC)
        Me.Name = "ItemMaster"
        Me.Text = "ItemMaster"
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.TYPE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MNEMONIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PART_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TJenis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TJenisView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSatuan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSatuanView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STOK_MIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STOK_MAX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AKTIF_NON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TJenis As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents TJenisView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TSatuan As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents TSatuanView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GBarang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TSIMPAN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TTAMBAH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Tombol_Save_Layout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Tombol_Reset_Layout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KODE_BARANG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NAMA_BARANG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents STOK_MIN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents STOK_MAX As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AKTIF_NON As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Private WithEvents tombol_edit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents MNEMONIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PART_NUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KETERANGAN As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TYPE1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
End Class
