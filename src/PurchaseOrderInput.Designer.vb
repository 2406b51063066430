<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PurchaseOrderInput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderInput))
        Me.RE_Harga = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.ID_BON = New DevExpress.XtraEditors.TextEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KODE_BARANG = New DevExpress.XtraEditors.TextEdit()
        Me.NAMA_BARANG = New DevExpress.XtraEditors.MemoEdit()
        Me.tombol_copy = New DevExpress.XtraEditors.SimpleButton()
        Me.NAMA_BARANG1 = New DevExpress.XtraEditors.MemoEdit()
        Me.QTY_BON = New DevExpress.XtraEditors.TextEdit()
        Me.JML_PROSES = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_input_grid = New DevExpress.XtraEditors.SimpleButton()
        Me.KEKURANGAN = New DevExpress.XtraEditors.TextEdit()
        Me.DISC = New DevExpress.XtraEditors.TextEdit()
        Me.SATUAN = New DevExpress.XtraEditors.TextEdit()
        Me.HARGA_SAT = New DevExpress.XtraEditors.TextEdit()
        Me.JML_ORDER = New DevExpress.XtraEditors.TextEdit()
        Me.HARGA_SAT_INC_PPn = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.ID_BON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_BARANG1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QTY_BON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JML_PROSES.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KEKURANGAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DISC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SATUAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARGA_SAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JML_ORDER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HARGA_SAT_INC_PPn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RE_Harga
        '
        Me.RE_Harga.AutoHeight = False
        Me.RE_Harga.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RE_Harga.MaskSettings.Set("mask", "n2")
        Me.RE_Harga.Name = "RE_Harga"
        Me.RE_Harga.UseMaskAsDisplayFormat = True
        '
        'LC
        '
        Me.LC.Controls.Add(Me.ID_BON)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.KODE_BARANG)
        Me.LC.Controls.Add(Me.NAMA_BARANG)
        Me.LC.Controls.Add(Me.tombol_copy)
        Me.LC.Controls.Add(Me.NAMA_BARANG1)
        Me.LC.Controls.Add(Me.QTY_BON)
        Me.LC.Controls.Add(Me.JML_PROSES)
        Me.LC.Controls.Add(Me.tombol_input_grid)
        Me.LC.Controls.Add(Me.KEKURANGAN)
        Me.LC.Controls.Add(Me.DISC)
        Me.LC.Controls.Add(Me.SATUAN)
        Me.LC.Controls.Add(Me.HARGA_SAT)
        Me.LC.Controls.Add(Me.JML_ORDER)
        Me.LC.Controls.Add(Me.HARGA_SAT_INC_PPn)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1073, 380, 650, 489)
        Me.LC.Root = Me.Root
        Me.LC.Size = New System.Drawing.Size(1242, 815)
        Me.LC.TabIndex = 456
        Me.LC.Text = "LayoutControl1"
        '
        'ID_BON
        '
        Me.ID_BON.EditValue = ""
        Me.ID_BON.Enabled = False
        Me.ID_BON.Location = New System.Drawing.Point(24, 25)
        Me.ID_BON.Name = "ID_BON"
        Me.ID_BON.Properties.AdvancedModeOptions.Label = "Purchase Requisition ID"
        Me.ID_BON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_BON.Properties.Appearance.Options.UseFont = True
        Me.ID_BON.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ID_BON.Size = New System.Drawing.Size(280, 34)
        Me.ID_BON.StyleController = Me.LC
        Me.ID_BON.TabIndex = 455
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(320, 13)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RE_Harga})
        Me.D1.Size = New System.Drawing.Size(910, 790)
        Me.D1.TabIndex = 452
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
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
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Vendor Code"
        Me.GridColumn1.FieldName = "kodesup"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Vendor Name"
        Me.GridColumn2.FieldName = "nama"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 116
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Item Code"
        Me.GridColumn3.FieldName = "kode_barang"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 103
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Item Name"
        Me.GridColumn4.FieldName = "nama_barang"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 183
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Item Name #"
        Me.GridColumn5.FieldName = "nama_barang1"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 122
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Currency"
        Me.GridColumn6.FieldName = "mu"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 84
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Price"
        Me.GridColumn7.ColumnEdit = Me.RE_Harga
        Me.GridColumn7.FieldName = "harga"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 81
        '
        'KODE_BARANG
        '
        Me.KODE_BARANG.EditValue = ""
        Me.KODE_BARANG.Enabled = False
        Me.KODE_BARANG.Location = New System.Drawing.Point(24, 64)
        Me.KODE_BARANG.Name = "KODE_BARANG"
        Me.KODE_BARANG.Properties.AdvancedModeOptions.Label = "Item Code"
        Me.KODE_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KODE_BARANG.Properties.Appearance.Options.UseFont = True
        Me.KODE_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE_BARANG.Size = New System.Drawing.Size(280, 34)
        Me.KODE_BARANG.StyleController = Me.LC
        Me.KODE_BARANG.TabIndex = 457
        '
        'NAMA_BARANG
        '
        Me.NAMA_BARANG.Enabled = False
        Me.NAMA_BARANG.Location = New System.Drawing.Point(24, 102)
        Me.NAMA_BARANG.Name = "NAMA_BARANG"
        Me.NAMA_BARANG.Properties.AdvancedModeOptions.Label = "Item Name "
        Me.NAMA_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NAMA_BARANG.Properties.Appearance.Options.UseFont = True
        Me.NAMA_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NAMA_BARANG.Size = New System.Drawing.Size(280, 141)
        Me.NAMA_BARANG.StyleController = Me.LC
        Me.NAMA_BARANG.TabIndex = 454
        '
        'tombol_copy
        '
        Me.tombol_copy.Appearance.Options.UseTextOptions = True
        Me.tombol_copy.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tombol_copy.ImageOptions.Image = CType(resources.GetObject("tombol_copy.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_copy.Location = New System.Drawing.Point(24, 247)
        Me.tombol_copy.Name = "tombol_copy"
        Me.tombol_copy.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_copy.Size = New System.Drawing.Size(280, 22)
        Me.tombol_copy.StyleController = Me.LC
        Me.tombol_copy.TabIndex = 479
        Me.tombol_copy.Text = "Copy Item Name"
        '
        'NAMA_BARANG1
        '
        Me.NAMA_BARANG1.Location = New System.Drawing.Point(24, 273)
        Me.NAMA_BARANG1.Name = "NAMA_BARANG1"
        Me.NAMA_BARANG1.Properties.AdvancedModeOptions.Label = "Item Name #"
        Me.NAMA_BARANG1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NAMA_BARANG1.Properties.Appearance.Options.UseFont = True
        Me.NAMA_BARANG1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NAMA_BARANG1.Size = New System.Drawing.Size(280, 174)
        Me.NAMA_BARANG1.StyleController = Me.LC
        Me.NAMA_BARANG1.TabIndex = 461
        '
        'QTY_BON
        '
        Me.QTY_BON.EditValue = ""
        Me.QTY_BON.Enabled = False
        Me.QTY_BON.Location = New System.Drawing.Point(24, 451)
        Me.QTY_BON.Name = "QTY_BON"
        Me.QTY_BON.Properties.AdvancedModeOptions.Label = "Purchase Requisition Qty"
        Me.QTY_BON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY_BON.Properties.Appearance.Options.UseFont = True
        Me.QTY_BON.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QTY_BON.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.QTY_BON.Properties.MaskSettings.Set("mask", "n2")
        Me.QTY_BON.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.QTY_BON.Size = New System.Drawing.Size(280, 34)
        Me.QTY_BON.StyleController = Me.LC
        Me.QTY_BON.TabIndex = 464
        '
        'JML_PROSES
        '
        Me.JML_PROSES.EditValue = ""
        Me.JML_PROSES.Enabled = False
        Me.JML_PROSES.Location = New System.Drawing.Point(24, 489)
        Me.JML_PROSES.Name = "JML_PROSES"
        Me.JML_PROSES.Properties.AdvancedModeOptions.Label = "Purchase Order Qty"
        Me.JML_PROSES.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JML_PROSES.Properties.Appearance.Options.UseFont = True
        Me.JML_PROSES.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.JML_PROSES.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.JML_PROSES.Properties.MaskSettings.Set("mask", "n2")
        Me.JML_PROSES.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.JML_PROSES.Size = New System.Drawing.Size(280, 34)
        Me.JML_PROSES.StyleController = Me.LC
        Me.JML_PROSES.TabIndex = 466
        '
        'tombol_input_grid
        '
        Me.tombol_input_grid.ImageOptions.Image = CType(resources.GetObject("tombol_input_grid.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_input_grid.Location = New System.Drawing.Point(24, 755)
        Me.tombol_input_grid.Name = "tombol_input_grid"
        Me.tombol_input_grid.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_input_grid.Size = New System.Drawing.Size(280, 36)
        Me.tombol_input_grid.StyleController = Me.LC
        Me.tombol_input_grid.TabIndex = 452
        Me.tombol_input_grid.Text = "Submit"
        '
        'KEKURANGAN
        '
        Me.KEKURANGAN.EditValue = ""
        Me.KEKURANGAN.Enabled = False
        Me.KEKURANGAN.Location = New System.Drawing.Point(24, 527)
        Me.KEKURANGAN.Name = "KEKURANGAN"
        Me.KEKURANGAN.Properties.AdvancedModeOptions.Label = "Purchase Requisition OS"
        Me.KEKURANGAN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KEKURANGAN.Properties.Appearance.Options.UseFont = True
        Me.KEKURANGAN.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.KEKURANGAN.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.KEKURANGAN.Properties.MaskSettings.Set("mask", "n2")
        Me.KEKURANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KEKURANGAN.Size = New System.Drawing.Size(280, 34)
        Me.KEKURANGAN.StyleController = Me.LC
        Me.KEKURANGAN.TabIndex = 468
        '
        'DISC
        '
        Me.DISC.EditValue = ""
        Me.DISC.Location = New System.Drawing.Point(24, 717)
        Me.DISC.Name = "DISC"
        Me.DISC.Properties.AdvancedModeOptions.Label = "Discount per Unit"
        Me.DISC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DISC.Properties.Appearance.Options.UseFont = True
        Me.DISC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DISC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DISC.Properties.MaskSettings.Set("mask", "n2")
        Me.DISC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DISC.Size = New System.Drawing.Size(280, 34)
        Me.DISC.StyleController = Me.LC
        Me.DISC.TabIndex = 476
        '
        'SATUAN
        '
        Me.SATUAN.EditValue = ""
        Me.SATUAN.Enabled = False
        Me.SATUAN.Location = New System.Drawing.Point(24, 565)
        Me.SATUAN.Name = "SATUAN"
        Me.SATUAN.Properties.AdvancedModeOptions.Label = "Unit of Measure"
        Me.SATUAN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SATUAN.Properties.Appearance.Options.UseFont = True
        Me.SATUAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SATUAN.Size = New System.Drawing.Size(280, 34)
        Me.SATUAN.StyleController = Me.LC
        Me.SATUAN.TabIndex = 470
        '
        'HARGA_SAT
        '
        Me.HARGA_SAT.EditValue = ""
        Me.HARGA_SAT.Location = New System.Drawing.Point(24, 641)
        Me.HARGA_SAT.Name = "HARGA_SAT"
        Me.HARGA_SAT.Properties.AdvancedModeOptions.Label = "Unit Price ( Net of VAT )"
        Me.HARGA_SAT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HARGA_SAT.Properties.Appearance.Options.UseFont = True
        Me.HARGA_SAT.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HARGA_SAT.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.HARGA_SAT.Properties.MaskSettings.Set("mask", "")
        Me.HARGA_SAT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARGA_SAT.Size = New System.Drawing.Size(280, 34)
        Me.HARGA_SAT.StyleController = Me.LC
        Me.HARGA_SAT.TabIndex = 474
        '
        'JML_ORDER
        '
        Me.JML_ORDER.EditValue = ""
        Me.JML_ORDER.Location = New System.Drawing.Point(24, 603)
        Me.JML_ORDER.Name = "JML_ORDER"
        Me.JML_ORDER.Properties.AdvancedModeOptions.Label = "Qty"
        Me.JML_ORDER.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JML_ORDER.Properties.Appearance.Options.UseFont = True
        Me.JML_ORDER.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.JML_ORDER.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.JML_ORDER.Properties.MaskSettings.Set("mask", "n2")
        Me.JML_ORDER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.JML_ORDER.Size = New System.Drawing.Size(280, 34)
        Me.JML_ORDER.StyleController = Me.LC
        Me.JML_ORDER.TabIndex = 472
        '
        'HARGA_SAT_INC_PPn
        '
        Me.HARGA_SAT_INC_PPn.EditValue = ""
        Me.HARGA_SAT_INC_PPn.Location = New System.Drawing.Point(24, 679)
        Me.HARGA_SAT_INC_PPn.Name = "HARGA_SAT_INC_PPn"
        Me.HARGA_SAT_INC_PPn.Properties.AdvancedModeOptions.Label = "Unit Price ( Gross of VAT )"
        Me.HARGA_SAT_INC_PPn.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HARGA_SAT_INC_PPn.Properties.Appearance.Options.UseFont = True
        Me.HARGA_SAT_INC_PPn.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HARGA_SAT_INC_PPn.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.HARGA_SAT_INC_PPn.Properties.MaskSettings.Set("mask", "")
        Me.HARGA_SAT_INC_PPn.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HARGA_SAT_INC_PPn.Size = New System.Drawing.Size(280, 34)
        Me.HARGA_SAT_INC_PPn.StyleController = Me.LC
        Me.HARGA_SAT_INC_PPn.TabIndex = 474
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem16, Me.SimpleSeparator1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1242, 815)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem21, Me.LayoutControlItem15, Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 1)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(308, 794)
        Me.LayoutControlGroup2.Text = "Input Data PO"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.KODE_BARANG
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 39)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem2.Text = "Kode Barang"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.NAMA_BARANG
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 145)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(14, 145)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(284, 145)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Nama Barang"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tombol_copy
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 222)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(284, 26)
        Me.LayoutControlItem5.Text = "Tombol Copy"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.NAMA_BARANG1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(284, 178)
        Me.LayoutControlItem6.Text = "Nama Barang #"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.QTY_BON
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 426)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem7.Text = "Qty Bon"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.JML_PROSES
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 464)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem8.Text = "Jumlah PO"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.KEKURANGAN
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 502)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem9.Text = "Kekurangan"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SATUAN
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 540)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem10.Text = "Satuan"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.JML_ORDER
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 578)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem11.Text = "Jumlah Order"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.HARGA_SAT
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 616)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem12.Text = "Harga Sat"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.DISC
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 692)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem13.Text = "Disc Satuan Idr"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.HARGA_SAT_INC_PPn
        Me.LayoutControlItem21.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem21.CustomizationFormText = "Harga Sat"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 654)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem21.Text = "Harga Sat Inc PPn"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.tombol_input_grid
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 730)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(284, 40)
        Me.LayoutControlItem15.Text = "Tombol Input Grid"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ID_BON
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(284, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(284, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(284, 39)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.D1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(308, 1)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(914, 794)
        Me.LayoutControlItem16.Text = "Grid ( Informasi Harga )"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1222, 1)
        '
        'PurchaseOrderInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1242, 815)
        Me.Controls.Add(Me.LC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PurchaseOrderInput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Order"
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.ID_BON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_BARANG1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QTY_BON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JML_PROSES.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KEKURANGAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DISC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SATUAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARGA_SAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JML_ORDER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HARGA_SAT_INC_PPn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RE_Harga As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ID_BON As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KODE_BARANG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NAMA_BARANG As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tombol_copy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NAMA_BARANG1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents QTY_BON As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JML_PROSES As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tombol_input_grid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KEKURANGAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DISC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SATUAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HARGA_SAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JML_ORDER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HARGA_SAT_INC_PPn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
