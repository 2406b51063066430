Partial Class PurchaseOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrder))
        Me.RE_Harga = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RE_Jenis_pph = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ME1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.tombol_refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.TOP1 = New DevExpress.XtraEditors.TextEdit()
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TMataUang = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TMataUangView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PPN = New DevExpress.XtraEditors.CheckEdit()
        Me.TSupplier = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TSupplierView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Tombol_Reset_Layout = New DevExpress.XtraEditors.SimpleButton()
        Me.Tombol_Save_Layout = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_proses = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_baru = New DevExpress.XtraEditors.SimpleButton()
        Me.TUJUAN_KIRIM = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NB = New DevExpress.XtraEditors.MemoEdit()
        Me.SYARAT_PEMBAYARAN = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NILAI_TUKAR = New DevExpress.XtraEditors.TextEdit()
        Me.PERIODE = New DevExpress.XtraEditors.DateEdit()
        Me.tombol_view_bon = New DevExpress.XtraEditors.SimpleButton()
        Me.NO_PO = New DevExpress.XtraEditors.TextEdit()
        Me.ETD = New DevExpress.XtraEditors.DateEdit()
        Me.TGL_PO = New DevExpress.XtraEditors.DateEdit()
        Me.ETA = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tombol_proses_pembelian = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_info_harga = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.G1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PUP = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RE_Jenis_pph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ME1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.TOP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMataUang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMataUangView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PPN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSupplierView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TUJUAN_KIRIM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SYARAT_PEMBAYARAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NILAI_TUKAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PERIODE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PERIODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_PO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ETD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ETD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_PO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_PO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ETA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ETA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PUP, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RE_Jenis_pph
        '
        Me.RE_Jenis_pph.AutoHeight = False
        Me.RE_Jenis_pph.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RE_Jenis_pph.Items.AddRange(New Object() {"-", "PPh 22", "PPh 23"})
        Me.RE_Jenis_pph.Name = "RE_Jenis_pph"
        Me.RE_Jenis_pph.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ME1
        '
        Me.ME1.Name = "ME1"
        '
        'LC
        '
        Me.LC.Controls.Add(Me.tombol_refresh)
        Me.LC.Controls.Add(Me.TOP1)
        Me.LC.Controls.Add(Me.D2)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.TMataUang)
        Me.LC.Controls.Add(Me.PPN)
        Me.LC.Controls.Add(Me.TSupplier)
        Me.LC.Controls.Add(Me.Tombol_Reset_Layout)
        Me.LC.Controls.Add(Me.Tombol_Save_Layout)
        Me.LC.Controls.Add(Me.tombol_proses)
        Me.LC.Controls.Add(Me.tombol_baru)
        Me.LC.Controls.Add(Me.TUJUAN_KIRIM)
        Me.LC.Controls.Add(Me.NB)
        Me.LC.Controls.Add(Me.SYARAT_PEMBAYARAN)
        Me.LC.Controls.Add(Me.NILAI_TUKAR)
        Me.LC.Controls.Add(Me.PERIODE)
        Me.LC.Controls.Add(Me.tombol_view_bon)
        Me.LC.Controls.Add(Me.NO_PO)
        Me.LC.Controls.Add(Me.ETD)
        Me.LC.Controls.Add(Me.TGL_PO)
        Me.LC.Controls.Add(Me.ETA)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1176, 358, 650, 492)
        Me.LC.Root = Me.Root
        Me.LC.Size = New System.Drawing.Size(2324, 902)
        Me.LC.TabIndex = 5
        Me.LC.Text = "LayoutControl1"
        '
        'tombol_refresh
        '
        Me.tombol_refresh.AutoWidthInLayoutControl = True
        Me.tombol_refresh.ImageOptions.Image = CType(resources.GetObject("tombol_refresh.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh.Location = New System.Drawing.Point(636, 12)
        Me.tombol_refresh.Name = "tombol_refresh"
        Me.tombol_refresh.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_refresh.Size = New System.Drawing.Size(80, 36)
        Me.tombol_refresh.StyleController = Me.LC
        Me.tombol_refresh.TabIndex = 692
        Me.tombol_refresh.Text = "Refresh"
        '
        'TOP1
        '
        Me.TOP1.EditValue = ""
        Me.TOP1.Location = New System.Drawing.Point(24, 217)
        Me.TOP1.Name = "TOP1"
        Me.TOP1.Properties.AdvancedModeOptions.Label = "Term of Payment ( Day )"
        Me.TOP1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOP1.Properties.Appearance.Options.UseFont = True
        Me.TOP1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TOP1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TOP1.Properties.MaskSettings.Set("mask", "n0")
        Me.TOP1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TOP1.Size = New System.Drawing.Size(274, 34)
        Me.TOP1.StyleController = Me.LC
        Me.TOP1.TabIndex = 408
        '
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(326, 88)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RE_Harga, Me.RE_Jenis_pph})
        Me.D2.Size = New System.Drawing.Size(1974, 790)
        Me.D2.TabIndex = 360
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View})
        '
        'D2View
        '
        Me.D2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.BandedGridColumn4, Me.BandedGridColumn6, Me.GridColumn11, Me.BandedGridColumn7, Me.BandedGridColumn8, Me.BandedGridColumn10, Me.GridColumn78})
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn1.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn1.Caption = "Item Code"
        Me.BandedGridColumn1.FieldName = "kode"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.VisibleIndex = 0
        Me.BandedGridColumn1.Width = 90
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn2.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn2.Caption = "Item Name"
        Me.BandedGridColumn2.FieldName = "nama_barang"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.VisibleIndex = 1
        Me.BandedGridColumn2.Width = 250
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn3.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn3.Caption = "Purchase Order Qty"
        Me.BandedGridColumn3.DisplayFormat.FormatString = "n2"
        Me.BandedGridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn3.FieldName = "qty"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.VisibleIndex = 2
        Me.BandedGridColumn3.Width = 117
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn4.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn4.Caption = "Unit of Measure"
        Me.BandedGridColumn4.FieldName = "satuan"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn4.Visible = True
        Me.BandedGridColumn4.VisibleIndex = 3
        Me.BandedGridColumn4.Width = 90
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn6.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn6.Caption = "Unit Price ( Net of VAT )"
        Me.BandedGridColumn6.ColumnEdit = Me.RE_Harga
        Me.BandedGridColumn6.FieldName = "harga"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn6.Visible = True
        Me.BandedGridColumn6.VisibleIndex = 4
        Me.BandedGridColumn6.Width = 131
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Unit Price ( Gross of VAT )"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "harga_inc_ppn"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 5
        Me.GridColumn11.Width = 177
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn7.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn7.Caption = "Discount per Unit"
        Me.BandedGridColumn7.DisplayFormat.FormatString = "n2"
        Me.BandedGridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn7.FieldName = "disc"
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        Me.BandedGridColumn7.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn7.Visible = True
        Me.BandedGridColumn7.VisibleIndex = 6
        Me.BandedGridColumn7.Width = 90
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn8.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn8.Caption = "Total Amount"
        Me.BandedGridColumn8.DisplayFormat.FormatString = "n2"
        Me.BandedGridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn8.FieldName = "jml_currency"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn8.Visible = True
        Me.BandedGridColumn8.VisibleIndex = 7
        Me.BandedGridColumn8.Width = 90
        '
        'BandedGridColumn10
        '
        Me.BandedGridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn10.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BandedGridColumn10.Caption = "Purchase Requisition ID"
        Me.BandedGridColumn10.FieldName = "id_bon"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        Me.BandedGridColumn10.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn10.Visible = True
        Me.BandedGridColumn10.VisibleIndex = 8
        Me.BandedGridColumn10.Width = 164
        '
        'GridColumn78
        '
        Me.GridColumn78.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn78.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn78.Caption = "Item Name #"
        Me.GridColumn78.FieldName = "nama_barang1"
        Me.GridColumn78.Name = "GridColumn78"
        Me.GridColumn78.OptionsColumn.AllowEdit = False
        Me.GridColumn78.Visible = True
        Me.GridColumn78.VisibleIndex = 9
        Me.GridColumn78.Width = 250
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(326, 88)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.Size = New System.Drawing.Size(1974, 790)
        Me.D1.TabIndex = 357
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn5, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn7, Me.GridColumn74, Me.GridColumn75, Me.GridColumn76, Me.GridColumn9, Me.GridColumn4})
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
        Me.GridColumn1.Caption = "Item Code"
        Me.GridColumn1.FieldName = "kode_barang"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 84
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn2.Caption = "Item Name"
        Me.GridColumn2.FieldName = "nama_barang"
        Me.GridColumn2.MaxWidth = 250
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 130
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Purchase Requisition Qty"
        Me.GridColumn3.DisplayFormat.FormatString = "n2"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "qty_bon"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 5
        Me.GridColumn3.Width = 92
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Purchase Requisition OS"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "os_bon"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        Me.GridColumn5.Width = 92
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Purchase Requisition Date"
        Me.GridColumn71.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn71.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn71.FieldName = "tanggal"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.OptionsColumn.AllowEdit = False
        Me.GridColumn71.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 0
        Me.GridColumn71.Width = 84
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "Region"
        Me.GridColumn72.FieldName = "region"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.OptionsColumn.AllowEdit = False
        Me.GridColumn72.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 8
        Me.GridColumn72.Width = 92
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "District"
        Me.GridColumn73.FieldName = "district"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.OptionsColumn.AllowEdit = False
        Me.GridColumn73.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 9
        Me.GridColumn73.Width = 92
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Warehouse"
        Me.GridColumn7.FieldName = "warehouse"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "Order Status"
        Me.GridColumn74.FieldName = "status_order"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.OptionsColumn.AllowEdit = False
        Me.GridColumn74.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 10
        Me.GridColumn74.Width = 92
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "UOM"
        Me.GridColumn75.FieldName = "satuan"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.OptionsColumn.AllowEdit = False
        Me.GridColumn75.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 4
        Me.GridColumn75.Width = 92
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "Estimated Date of Use"
        Me.GridColumn76.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn76.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn76.FieldName = "est_tanggal"
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.OptionsColumn.AllowEdit = False
        Me.GridColumn76.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn76.Visible = True
        Me.GridColumn76.VisibleIndex = 11
        Me.GridColumn76.Width = 92
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Purchase Requisition No."
        Me.GridColumn9.FieldName = "no_bon"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 84
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Purchase Requisition Status"
        Me.GridColumn4.FieldName = "status_bon"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 12
        '
        'TMataUang
        '
        Me.TMataUang.EditValue = ""
        Me.TMataUang.Location = New System.Drawing.Point(24, 255)
        Me.TMataUang.Name = "TMataUang"
        Me.TMataUang.Properties.AdvancedModeOptions.Label = "Currency ( 296 )"
        Me.TMataUang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMataUang.Properties.Appearance.Options.UseFont = True
        Me.TMataUang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMataUang.Properties.NullText = ""
        Me.TMataUang.Properties.NullValuePrompt = "Pilih Mata uang"
        Me.TMataUang.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.TMataUang.Properties.PopupView = Me.TMataUangView
        Me.TMataUang.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TMataUang.Size = New System.Drawing.Size(274, 34)
        Me.TMataUang.StyleController = Me.LC
        Me.TMataUang.TabIndex = 679
        '
        'TMataUangView
        '
        Me.TMataUangView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18, Me.GridColumn19})
        Me.TMataUangView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TMataUangView.Name = "TMataUangView"
        Me.TMataUangView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TMataUangView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.TMataUangView.OptionsView.ColumnAutoWidth = False
        Me.TMataUangView.OptionsView.ShowAutoFilterRow = True
        Me.TMataUangView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Code"
        Me.GridColumn18.FieldName = "kode"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Description"
        Me.GridColumn19.FieldName = "keterangan"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        '
        'PPN
        '
        Me.PPN.AutoSizeInLayoutControl = True
        Me.PPN.Location = New System.Drawing.Point(12, 12)
        Me.PPN.Name = "PPN"
        Me.PPN.Properties.Caption = "VAT"
        Me.PPN.Size = New System.Drawing.Size(42, 20)
        Me.PPN.StyleController = Me.LC
        Me.PPN.TabIndex = 630
        '
        'TSupplier
        '
        Me.TSupplier.EditValue = ""
        Me.TSupplier.Location = New System.Drawing.Point(24, 141)
        Me.TSupplier.Name = "TSupplier"
        Me.TSupplier.Properties.AdvancedModeOptions.Label = "Vendor Name ( 295 )"
        Me.TSupplier.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSupplier.Properties.Appearance.Options.UseFont = True
        Me.TSupplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TSupplier.Properties.NullText = ""
        Me.TSupplier.Properties.PopupFormSize = New System.Drawing.Size(1200, 0)
        Me.TSupplier.Properties.PopupView = Me.TSupplierView
        Me.TSupplier.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ME1})
        Me.TSupplier.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TSupplier.Size = New System.Drawing.Size(274, 34)
        Me.TSupplier.StyleController = Me.LC
        Me.TSupplier.TabIndex = 5
        '
        'TSupplierView
        '
        Me.TSupplierView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn22, Me.GridColumn23})
        Me.TSupplierView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TSupplierView.Name = "TSupplierView"
        Me.TSupplierView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TSupplierView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.TSupplierView.OptionsView.ColumnAutoWidth = False
        Me.TSupplierView.OptionsView.RowAutoHeight = True
        Me.TSupplierView.OptionsView.ShowAutoFilterRow = True
        Me.TSupplierView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn8.Caption = "Vendor Code"
        Me.GridColumn8.FieldName = "kodesup"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn12.Caption = "Vendor Name"
        Me.GridColumn12.ColumnEdit = Me.ME1
        Me.GridColumn12.FieldName = "nama"
        Me.GridColumn12.MaxWidth = 250
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn13.Caption = "Vendor Address"
        Me.GridColumn13.ColumnEdit = Me.ME1
        Me.GridColumn13.FieldName = "alamat"
        Me.GridColumn13.MaxWidth = 250
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 2
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn14.Caption = "Phone"
        Me.GridColumn14.ColumnEdit = Me.ME1
        Me.GridColumn14.FieldName = "telp1"
        Me.GridColumn14.MaxWidth = 150
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Term of Payment ( Day )"
        Me.GridColumn22.FieldName = "top"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 4
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "VAT"
        Me.GridColumn23.FieldName = "ppn"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 5
        '
        'Tombol_Reset_Layout
        '
        Me.Tombol_Reset_Layout.Appearance.Options.UseTextOptions = True
        Me.Tombol_Reset_Layout.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Tombol_Reset_Layout.AutoWidthInLayoutControl = True
        Me.Tombol_Reset_Layout.ImageOptions.Image = CType(resources.GetObject("Tombol_Reset_Layout.ImageOptions.Image"), System.Drawing.Image)
        Me.Tombol_Reset_Layout.Location = New System.Drawing.Point(826, 12)
        Me.Tombol_Reset_Layout.Name = "Tombol_Reset_Layout"
        Me.Tombol_Reset_Layout.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.Tombol_Reset_Layout.Size = New System.Drawing.Size(106, 36)
        Me.Tombol_Reset_Layout.StyleController = Me.LC
        Me.Tombol_Reset_Layout.TabIndex = 627
        Me.Tombol_Reset_Layout.Text = "Reset Layout"
        '
        'Tombol_Save_Layout
        '
        Me.Tombol_Save_Layout.Appearance.Options.UseTextOptions = True
        Me.Tombol_Save_Layout.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Tombol_Save_Layout.AutoWidthInLayoutControl = True
        Me.Tombol_Save_Layout.ImageOptions.Image = CType(resources.GetObject("Tombol_Save_Layout.ImageOptions.Image"), System.Drawing.Image)
        Me.Tombol_Save_Layout.Location = New System.Drawing.Point(720, 12)
        Me.Tombol_Save_Layout.Name = "Tombol_Save_Layout"
        Me.Tombol_Save_Layout.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.Tombol_Save_Layout.Size = New System.Drawing.Size(102, 36)
        Me.Tombol_Save_Layout.StyleController = Me.LC
        Me.Tombol_Save_Layout.TabIndex = 626
        Me.Tombol_Save_Layout.Text = "Save Layout"
        '
        'tombol_proses
        '
        Me.tombol_proses.AutoWidthInLayoutControl = True
        Me.tombol_proses.ImageOptions.Image = CType(resources.GetObject("tombol_proses.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_proses.Location = New System.Drawing.Point(413, 12)
        Me.tombol_proses.Name = "tombol_proses"
        Me.tombol_proses.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_proses.Size = New System.Drawing.Size(74, 36)
        Me.tombol_proses.StyleController = Me.LC
        Me.tombol_proses.TabIndex = 429
        Me.tombol_proses.Text = "Submit"
        '
        'tombol_baru
        '
        Me.tombol_baru.AutoWidthInLayoutControl = True
        Me.tombol_baru.ImageOptions.Image = CType(resources.GetObject("tombol_baru.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_baru.Location = New System.Drawing.Point(491, 12)
        Me.tombol_baru.Name = "tombol_baru"
        Me.tombol_baru.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_baru.Size = New System.Drawing.Size(141, 36)
        Me.tombol_baru.StyleController = Me.LC
        Me.tombol_baru.TabIndex = 402
        Me.tombol_baru.Text = "New Purchase Order"
        '
        'TUJUAN_KIRIM
        '
        Me.TUJUAN_KIRIM.EditValue = ""
        Me.TUJUAN_KIRIM.Location = New System.Drawing.Point(24, 331)
        Me.TUJUAN_KIRIM.Name = "TUJUAN_KIRIM"
        Me.TUJUAN_KIRIM.Properties.AdvancedModeOptions.Label = "Delivery Destination ( 297 )"
        Me.TUJUAN_KIRIM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TUJUAN_KIRIM.Properties.Appearance.Options.UseFont = True
        Me.TUJUAN_KIRIM.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TUJUAN_KIRIM.Properties.AppearanceDropDown.Options.UseFont = True
        Me.TUJUAN_KIRIM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TUJUAN_KIRIM.Properties.Items.AddRange(New Object() {})
        Me.TUJUAN_KIRIM.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TUJUAN_KIRIM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TUJUAN_KIRIM.Size = New System.Drawing.Size(274, 34)
        Me.TUJUAN_KIRIM.StyleController = Me.LC
        Me.TUJUAN_KIRIM.TabIndex = 595
        '
        'NB
        '
        Me.NB.Location = New System.Drawing.Point(24, 445)
        Me.NB.Name = "NB"
        Me.NB.Properties.AdvancedModeOptions.Label = "Note"
        Me.NB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Properties.Appearance.Options.UseFont = True
        Me.NB.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.NB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NB.Size = New System.Drawing.Size(274, 433)
        Me.NB.StyleController = Me.LC
        Me.NB.TabIndex = 428
        '
        'SYARAT_PEMBAYARAN
        '
        Me.SYARAT_PEMBAYARAN.EditValue = ""
        Me.SYARAT_PEMBAYARAN.Location = New System.Drawing.Point(24, 179)
        Me.SYARAT_PEMBAYARAN.Name = "SYARAT_PEMBAYARAN"
        Me.SYARAT_PEMBAYARAN.Properties.AdvancedModeOptions.Label = "Payment Terms"
        Me.SYARAT_PEMBAYARAN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SYARAT_PEMBAYARAN.Properties.Appearance.Options.UseFont = True
        Me.SYARAT_PEMBAYARAN.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SYARAT_PEMBAYARAN.Properties.AppearanceDropDown.Options.UseFont = True
        Me.SYARAT_PEMBAYARAN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SYARAT_PEMBAYARAN.Properties.Items.AddRange(New Object() {"CAD ( Cash After Delivery )", "CBD ( Cash Before Delivery )", "COD ( Cash On Delivery )", "Cash", "Credit", "LC ( Letter of Credit )"})
        Me.SYARAT_PEMBAYARAN.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SYARAT_PEMBAYARAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SYARAT_PEMBAYARAN.Size = New System.Drawing.Size(274, 34)
        Me.SYARAT_PEMBAYARAN.StyleController = Me.LC
        Me.SYARAT_PEMBAYARAN.TabIndex = 593
        '
        'NILAI_TUKAR
        '
        Me.NILAI_TUKAR.EditValue = "1"
        Me.NILAI_TUKAR.Location = New System.Drawing.Point(24, 293)
        Me.NILAI_TUKAR.Name = "NILAI_TUKAR"
        Me.NILAI_TUKAR.Properties.AdvancedModeOptions.Label = "Exchange Rate"
        Me.NILAI_TUKAR.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NILAI_TUKAR.Properties.Appearance.Options.UseFont = True
        Me.NILAI_TUKAR.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NILAI_TUKAR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.NILAI_TUKAR.Properties.MaskSettings.Set("mask", "n2")
        Me.NILAI_TUKAR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NILAI_TUKAR.Size = New System.Drawing.Size(274, 34)
        Me.NILAI_TUKAR.StyleController = Me.LC
        Me.NILAI_TUKAR.TabIndex = 426
        '
        'PERIODE
        '
        Me.PERIODE.EditValue = Nothing
        Me.PERIODE.Location = New System.Drawing.Point(58, 12)
        Me.PERIODE.Name = "PERIODE"
        Me.PERIODE.Properties.AdvancedModeOptions.Label = "Purchase Requisition Period"
        Me.PERIODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PERIODE.Properties.Appearance.Options.UseFont = True
        Me.PERIODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PERIODE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PERIODE.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.PERIODE.Properties.MaskSettings.Set("mask", "")
        Me.PERIODE.Properties.NullValuePrompt = "Periode Bon"
        Me.PERIODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PERIODE.Size = New System.Drawing.Size(181, 34)
        Me.PERIODE.StyleController = Me.LC
        Me.PERIODE.TabIndex = 436
        '
        'tombol_view_bon
        '
        Me.tombol_view_bon.Appearance.Options.UseTextOptions = True
        Me.tombol_view_bon.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tombol_view_bon.AutoWidthInLayoutControl = True
        Me.tombol_view_bon.ImageOptions.Image = CType(resources.GetObject("tombol_view_bon.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view_bon.Location = New System.Drawing.Point(243, 12)
        Me.tombol_view_bon.Name = "tombol_view_bon"
        Me.tombol_view_bon.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_view_bon.Size = New System.Drawing.Size(166, 36)
        Me.tombol_view_bon.StyleController = Me.LC
        Me.tombol_view_bon.TabIndex = 437
        Me.tombol_view_bon.Text = "View Purchase Requisition"
        '
        'NO_PO
        '
        Me.NO_PO.EditValue = ""
        Me.NO_PO.Enabled = False
        Me.NO_PO.Location = New System.Drawing.Point(24, 65)
        Me.NO_PO.Name = "NO_PO"
        Me.NO_PO.Properties.AdvancedModeOptions.Label = "Purchase Order No."
        Me.NO_PO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NO_PO.Properties.Appearance.Options.UseFont = True
        Me.NO_PO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NO_PO.Size = New System.Drawing.Size(274, 34)
        Me.NO_PO.StyleController = Me.LC
        Me.NO_PO.TabIndex = 404
        '
        'ETD
        '
        Me.ETD.EditValue = Nothing
        Me.ETD.Location = New System.Drawing.Point(24, 369)
        Me.ETD.Name = "ETD"
        Me.ETD.Properties.AdvancedModeOptions.Label = "Estimated Shipping Date"
        Me.ETD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ETD.Properties.Appearance.Options.UseFont = True
        Me.ETD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ETD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ETD.Properties.MaskSettings.Set("mask", "")
        Me.ETD.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ETD.Size = New System.Drawing.Size(274, 34)
        Me.ETD.StyleController = Me.LC
        Me.ETD.TabIndex = 405
        '
        'TGL_PO
        '
        Me.TGL_PO.EditValue = Nothing
        Me.TGL_PO.Enabled = False
        Me.TGL_PO.Location = New System.Drawing.Point(24, 103)
        Me.TGL_PO.Name = "TGL_PO"
        Me.TGL_PO.Properties.AdvancedModeOptions.Label = "Purchase Order Date"
        Me.TGL_PO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TGL_PO.Properties.Appearance.Options.UseFont = True
        Me.TGL_PO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TGL_PO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TGL_PO.Properties.MaskSettings.Set("mask", "")
        Me.TGL_PO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TGL_PO.Size = New System.Drawing.Size(274, 34)
        Me.TGL_PO.StyleController = Me.LC
        Me.TGL_PO.TabIndex = 396
        '
        'ETA
        '
        Me.ETA.EditValue = Nothing
        Me.ETA.Location = New System.Drawing.Point(24, 407)
        Me.ETA.Name = "ETA"
        Me.ETA.Properties.AdvancedModeOptions.Label = "Estimated Arrival Date"
        Me.ETA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ETA.Properties.Appearance.Options.UseFont = True
        Me.ETA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ETA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ETA.Properties.MaskSettings.Set("mask", "")
        Me.ETA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ETA.Size = New System.Drawing.Size(274, 34)
        Me.ETA.StyleController = Me.LC
        Me.ETA.TabIndex = 418
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_proses_pembelian, Me.tombol_info_harga, Me.tombol_hapus})
        Me.BarManager1.MaxItemId = 3
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(2324, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 902)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(2324, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 902)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(2324, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 902)
        '
        'tombol_proses_pembelian
        '
        Me.tombol_proses_pembelian.Caption = "Process this Item"
        Me.tombol_proses_pembelian.Id = 0
        Me.tombol_proses_pembelian.ImageOptions.Image = CType(resources.GetObject("tombol_proses_pembelian.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_proses_pembelian.ImageOptions.LargeImage = CType(resources.GetObject("tombol_proses_pembelian.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_proses_pembelian.Name = "tombol_proses_pembelian"
        '
        'tombol_info_harga
        '
        Me.tombol_info_harga.Caption = "Price History Information"
        Me.tombol_info_harga.Id = 1
        Me.tombol_info_harga.ImageOptions.Image = CType(resources.GetObject("tombol_info_harga.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_info_harga.ImageOptions.LargeImage = CType(resources.GetObject("tombol_info_harga.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_info_harga.Name = "tombol_info_harga"
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Delete Item"
        Me.tombol_hapus.Id = 2
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.G1, Me.LayoutControlItem2, Me.LayoutControlItem21, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.LayoutControlItem1, Me.LayoutControlItem22, Me.LayoutControlItem36, Me.XTC, Me.LayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(2324, 902)
        Me.Root.TextVisible = False
        '
        'G1
        '
        Me.G1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem20, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.LayoutControlItem17, Me.LayoutControlItem19, Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.G1.Location = New System.Drawing.Point(0, 41)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(302, 841)
        Me.G1.Text = "Input PO"
        Me.G1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.NO_PO
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "No. PO"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TGL_PO
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem4.Text = "Tanggal PO"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.NB
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 380)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(278, 437)
        Me.LayoutControlItem20.Text = "Catatan"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.TSupplier
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem15.Text = "Nama Supplier"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SYARAT_PEMBAYARAN
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem8.Text = "Syarat Pembayaran"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.TMataUang
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem17.Text = "Currency"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.NILAI_TUKAR
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem19.Text = "Kurs"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.TUJUAN_KIRIM
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem16.Text = "Tujuan Kirim"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ETD
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem5.Text = "ETD ( Delivery )"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ETA
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem6.Text = "ETA ( Arrival )"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TOP1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(278, 38)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.tombol_view_bon
        Me.LayoutControlItem2.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(170, 40)
        Me.LayoutControlItem2.Text = "Tombol View Bon"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.tombol_baru
        Me.LayoutControlItem21.Location = New System.Drawing.Point(479, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(145, 40)
        Me.LayoutControlItem21.Text = "Tombol Baru"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.Tombol_Save_Layout
        Me.LayoutControlItem24.Location = New System.Drawing.Point(708, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem24.Text = "Tombol Save Layout"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.Tombol_Reset_Layout
        Me.LayoutControlItem25.Location = New System.Drawing.Point(814, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem25.Text = "Tombol Reset Layout"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(924, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1380, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(46, 40)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2258, 1)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PERIODE
        Me.LayoutControlItem1.Location = New System.Drawing.Point(46, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(185, 26)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(185, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(185, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Periode Bon"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.tombol_proses
        Me.LayoutControlItem22.Location = New System.Drawing.Point(401, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem22.Text = "Tombol Proses"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.PPN
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(46, 41)
        Me.LayoutControlItem36.Text = "Check Box PPN"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(302, 41)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup1
        Me.XTC.Size = New System.Drawing.Size(2002, 841)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1978, 794)
        Me.LayoutControlGroup2.Text = "List Purchase Order"
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.D2
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(1978, 794)
        Me.LayoutControlItem33.Text = "Grid ( Data Input PO )"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1978, 794)
        Me.LayoutControlGroup1.Text = "View Purchase Requisition"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.D1
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(1978, 794)
        Me.LayoutControlItem26.Text = "Grid ( Data Bon Permintaan )"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.tombol_refresh
        Me.LayoutControlItem9.Location = New System.Drawing.Point(624, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PUP
        '
        Me.PUP.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_info_harga), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_proses_pembelian), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus)})
        Me.PUP.Manager = Me.BarManager1
        Me.PUP.Name = "PUP"
        '
        'PurchaseOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2324, 902)
        Me.Controls.Add(Me.LC)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PurchaseOrder"
        Me.Text = "PurchaseOrder"
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RE_Jenis_pph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ME1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.TOP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMataUang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMataUangView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PPN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSupplierView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TUJUAN_KIRIM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SYARAT_PEMBAYARAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NILAI_TUKAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PERIODE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PERIODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_PO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ETD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ETD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_PO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_PO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ETA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ETA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PUP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
