<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PurchaseOrderInfo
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderInfo))
        Me.D11View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RE_Harga = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.Dt1 = New DevExpress.XtraEditors.DateEdit()
        Me.Dt2 = New DevExpress.XtraEditors.DateEdit()
        Me.tombol_cari_data = New DevExpress.XtraEditors.SimpleButton()
        Me.NAMA_BARANG = New DevExpress.XtraEditors.MemoEdit()
        Me.KODE_BARANG = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.D11View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.Dt1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dt2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D11View
        '
        Me.D11View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.D11View.GridControl = Me.D1
        Me.D11View.Name = "D11View"
        Me.D11View.OptionsLayout.StoreFormatRules = True
        Me.D11View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D11View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D11View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D11View.OptionsView.ColumnAutoWidth = False
        Me.D11View.OptionsView.ShowAutoFilterRow = True
        Me.D11View.OptionsView.ShowFooter = True
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Currency"
        Me.GridColumn7.FieldName = "mu"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Transaction Date"
        Me.GridColumn11.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn11.FieldName = "tanggal"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        Me.GridColumn11.Width = 104
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Price"
        Me.GridColumn12.ColumnEdit = Me.RE_Harga
        Me.GridColumn12.FieldName = "harga"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        Me.GridColumn12.Width = 150
        '
        'RE_Harga
        '
        Me.RE_Harga.AutoHeight = False
        Me.RE_Harga.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RE_Harga.MaskSettings.Set("mask", "n2")
        Me.RE_Harga.Name = "RE_Harga"
        Me.RE_Harga.UseMaskAsDisplayFormat = True
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Discount"
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "disc"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 3
        Me.GridColumn13.Width = 90
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Item name #"
        Me.GridColumn14.FieldName = "nama_barang1"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        Me.GridColumn14.Width = 421
        '
        'D1
        '
        GridLevelNode1.LevelTemplate = Me.D11View
        GridLevelNode1.RelationName = "Trancsaction Detail"
        Me.D1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.D1.Location = New System.Drawing.Point(292, 53)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RE_Harga})
        Me.D1.Size = New System.Drawing.Size(913, 752)
        Me.D1.TabIndex = 448
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View, Me.D11View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Vendor Code"
        Me.GridColumn1.FieldName = "kodesup"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Vendor Name"
        Me.GridColumn2.FieldName = "nama"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 208
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Currency"
        Me.GridColumn3.FieldName = "mu"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Minimum Price"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "min"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 87
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Average Price"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "avg"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 97
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Maximum Price"
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "max"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 83
        '
        'LC
        '
        Me.LC.Controls.Add(Me.Dt1)
        Me.LC.Controls.Add(Me.Dt2)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.tombol_cari_data)
        Me.LC.Controls.Add(Me.NAMA_BARANG)
        Me.LC.Controls.Add(Me.KODE_BARANG)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1279, 244, 650, 674)
        Me.LC.Root = Me.Root
        Me.LC.Size = New System.Drawing.Size(1217, 817)
        Me.LC.TabIndex = 450
        Me.LC.Text = "LayoutControl1"
        '
        'Dt1
        '
        Me.Dt1.EditValue = Nothing
        Me.Dt1.Location = New System.Drawing.Point(12, 12)
        Me.Dt1.Name = "Dt1"
        Me.Dt1.Properties.AdvancedModeOptions.Label = "From Date"
        Me.Dt1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt1.Properties.Appearance.Options.UseFont = True
        Me.Dt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Dt1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Dt1.Properties.MaskSettings.Set("mask", "")
        Me.Dt1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.Dt1.Size = New System.Drawing.Size(134, 34)
        Me.Dt1.StyleController = Me.LC
        Me.Dt1.TabIndex = 700
        '
        'Dt2
        '
        Me.Dt2.EditValue = Nothing
        Me.Dt2.Location = New System.Drawing.Point(150, 12)
        Me.Dt2.Name = "Dt2"
        Me.Dt2.Properties.AdvancedModeOptions.Label = "To Date"
        Me.Dt2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt2.Properties.Appearance.Options.UseFont = True
        Me.Dt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Dt2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Dt2.Properties.MaskSettings.Set("mask", "")
        Me.Dt2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.Dt2.Size = New System.Drawing.Size(120, 34)
        Me.Dt2.StyleController = Me.LC
        Me.Dt2.TabIndex = 701
        '
        'tombol_cari_data
        '
        Me.tombol_cari_data.AutoWidthInLayoutControl = True
        Me.tombol_cari_data.ImageOptions.Image = CType(resources.GetObject("tombol_cari_data.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_cari_data.Location = New System.Drawing.Point(274, 12)
        Me.tombol_cari_data.Name = "tombol_cari_data"
        Me.tombol_cari_data.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_cari_data.Size = New System.Drawing.Size(75, 36)
        Me.tombol_cari_data.StyleController = Me.LC
        Me.tombol_cari_data.TabIndex = 452
        Me.tombol_cari_data.Text = "Search"
        '
        'NAMA_BARANG
        '
        Me.NAMA_BARANG.Enabled = False
        Me.NAMA_BARANG.Location = New System.Drawing.Point(24, 103)
        Me.NAMA_BARANG.Name = "NAMA_BARANG"
        Me.NAMA_BARANG.Properties.AdvancedModeOptions.Label = "Item Name"
        Me.NAMA_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NAMA_BARANG.Properties.Appearance.Options.UseFont = True
        Me.NAMA_BARANG.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.NAMA_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NAMA_BARANG.Size = New System.Drawing.Size(252, 690)
        Me.NAMA_BARANG.StyleController = Me.LC
        Me.NAMA_BARANG.TabIndex = 454
        '
        'KODE_BARANG
        '
        Me.KODE_BARANG.EditValue = ""
        Me.KODE_BARANG.Enabled = False
        Me.KODE_BARANG.Location = New System.Drawing.Point(24, 65)
        Me.KODE_BARANG.Name = "KODE_BARANG"
        Me.KODE_BARANG.Properties.AdvancedModeOptions.Label = "Item Code"
        Me.KODE_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KODE_BARANG.Properties.Appearance.Options.UseFont = True
        Me.KODE_BARANG.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.KODE_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE_BARANG.Size = New System.Drawing.Size(252, 34)
        Me.KODE_BARANG.StyleController = Me.LC
        Me.KODE_BARANG.TabIndex = 455
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.SimpleSeparator1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1217, 817)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(280, 756)
        Me.LayoutControlGroup1.Text = "Data Barang"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.NAMA_BARANG
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(256, 694)
        Me.LayoutControlItem2.Text = "Nama Barang"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.KODE_BARANG
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(256, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(256, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(256, 38)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Kode Barang"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tombol_cari_data
        Me.LayoutControlItem5.Location = New System.Drawing.Point(262, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(79, 40)
        Me.LayoutControlItem5.Text = "Tombol Cari Data"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.D1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(280, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(917, 756)
        Me.LayoutControlItem6.Text = "Grid ( Informasi Harga Supplier )"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(341, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(856, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Dt1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(138, 38)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(138, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Dari Tanggal"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Dt2
        Me.LayoutControlItem8.Location = New System.Drawing.Point(138, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(124, 38)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(124, 38)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "S / D Tanggal"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 40)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1197, 1)
        '
        'PurchaseOrderInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1217, 817)
        Me.Controls.Add(Me.LC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PurchaseOrderInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Order Information"
        CType(Me.D11View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.Dt1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dt2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Dt1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Dt2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D11View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RE_Harga As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_cari_data As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NAMA_BARANG As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents KODE_BARANG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
End Class
