<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseOrderView
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderView))
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.D2KodeBarang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2NamaBarang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2Jumlah = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2Harga = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RE_Harga = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.D2Disc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2Satuan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2NamaBarang1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2IDBon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2IDPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2ClosePO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2OSPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D3View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.D3Tanggal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3Jam = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3UserInput = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3Keterangan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.Dt1 = New DevExpress.XtraEditors.DateEdit()
        Me.Dt2 = New DevExpress.XtraEditors.DateEdit()
        Me.tombol_view_data = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.PUP_Del = New DevExpress.XtraBars.BarButtonItem()
        Me.PUP_Print = New DevExpress.XtraBars.BarButtonItem()
        Me.PUP = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D3View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.Dt1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dt2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D2View
        '
        Me.D2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.D2KodeBarang, Me.D2NamaBarang, Me.D2Jumlah, Me.D2Harga, Me.D2Disc, Me.D2Satuan, Me.D2NamaBarang1, Me.D2IDBon, Me.D2IDPO, Me.D2ClosePO, Me.D2OSPO})
        Me.D2View.GridControl = Me.D1
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.RowAutoHeight = True
        Me.D2View.OptionsView.ShowAutoFilterRow = True
        Me.D2View.OptionsView.ShowFooter = True
        Me.D2View.OptionsView.ShowGroupPanel = False
        '
        'D2KodeBarang
        '
        Me.D2KodeBarang.Caption = "Item Code"
        Me.D2KodeBarang.FieldName = "kode_barang"
        Me.D2KodeBarang.Name = "D2KodeBarang"
        Me.D2KodeBarang.OptionsColumn.AllowEdit = False
        Me.D2KodeBarang.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2KodeBarang.Visible = True
        Me.D2KodeBarang.VisibleIndex = 0
        '
        'D2NamaBarang
        '
        Me.D2NamaBarang.AppearanceCell.Options.UseTextOptions = True
        Me.D2NamaBarang.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D2NamaBarang.Caption = "Item Name"
        Me.D2NamaBarang.FieldName = "nama_barang"
        Me.D2NamaBarang.Name = "D2NamaBarang"
        Me.D2NamaBarang.OptionsColumn.AllowEdit = False
        Me.D2NamaBarang.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2NamaBarang.Visible = True
        Me.D2NamaBarang.VisibleIndex = 1
        '
        'D2Jumlah
        '
        Me.D2Jumlah.Caption = "Qty"
        Me.D2Jumlah.DisplayFormat.FormatString = "n2"
        Me.D2Jumlah.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.D2Jumlah.FieldName = "jumlah"
        Me.D2Jumlah.Name = "D2Jumlah"
        Me.D2Jumlah.OptionsColumn.AllowEdit = False
        Me.D2Jumlah.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2Jumlah.Visible = True
        Me.D2Jumlah.VisibleIndex = 2
        '
        'D2Harga
        '
        Me.D2Harga.Caption = "Price"
        Me.D2Harga.ColumnEdit = Me.RE_Harga
        Me.D2Harga.FieldName = "harga"
        Me.D2Harga.Name = "D2Harga"
        Me.D2Harga.OptionsColumn.ReadOnly = True
        Me.D2Harga.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2Harga.Visible = True
        Me.D2Harga.VisibleIndex = 3
        '
        'RE_Harga
        '
        Me.RE_Harga.AutoHeight = False
        Me.RE_Harga.EditFormat.FormatString = "n6"
        Me.RE_Harga.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RE_Harga.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RE_Harga.MaskSettings.Set("mask", "n2")
        Me.RE_Harga.Name = "RE_Harga"
        Me.RE_Harga.ReadOnly = True
        Me.RE_Harga.UseMaskAsDisplayFormat = True
        '
        'D2Disc
        '
        Me.D2Disc.Caption = "Discount"
        Me.D2Disc.DisplayFormat.FormatString = "n2"
        Me.D2Disc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.D2Disc.FieldName = "disc"
        Me.D2Disc.Name = "D2Disc"
        Me.D2Disc.OptionsColumn.AllowEdit = False
        Me.D2Disc.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2Disc.Visible = True
        Me.D2Disc.VisibleIndex = 4
        '
        'D2Satuan
        '
        Me.D2Satuan.Caption = "Unit of Measure"
        Me.D2Satuan.FieldName = "satuan"
        Me.D2Satuan.Name = "D2Satuan"
        Me.D2Satuan.OptionsColumn.AllowEdit = False
        Me.D2Satuan.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2Satuan.Visible = True
        Me.D2Satuan.VisibleIndex = 5
        '
        'D2NamaBarang1
        '
        Me.D2NamaBarang1.AppearanceCell.Options.UseTextOptions = True
        Me.D2NamaBarang1.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D2NamaBarang1.Caption = "Item Name #"
        Me.D2NamaBarang1.FieldName = "nama_barang1"
        Me.D2NamaBarang1.Name = "D2NamaBarang1"
        Me.D2NamaBarang1.OptionsColumn.AllowEdit = False
        Me.D2NamaBarang1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2NamaBarang1.Visible = True
        Me.D2NamaBarang1.VisibleIndex = 6
        '
        'D2IDBon
        '
        Me.D2IDBon.Caption = "Purchase Requisition ID"
        Me.D2IDBon.FieldName = "id_bon"
        Me.D2IDBon.Name = "D2IDBon"
        Me.D2IDBon.OptionsColumn.AllowEdit = False
        Me.D2IDBon.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2IDBon.Visible = True
        Me.D2IDBon.VisibleIndex = 7
        '
        'D2IDPO
        '
        Me.D2IDPO.Caption = "Purchase Order ID"
        Me.D2IDPO.FieldName = "id_po"
        Me.D2IDPO.Name = "D2IDPO"
        Me.D2IDPO.OptionsColumn.AllowEdit = False
        Me.D2IDPO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2IDPO.Visible = True
        Me.D2IDPO.VisibleIndex = 8
        '
        'D2ClosePO
        '
        Me.D2ClosePO.Caption = "Is Close"
        Me.D2ClosePO.FieldName = "close_po"
        Me.D2ClosePO.Name = "D2ClosePO"
        Me.D2ClosePO.OptionsColumn.AllowEdit = False
        Me.D2ClosePO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D2ClosePO.Visible = True
        Me.D2ClosePO.VisibleIndex = 9
        '
        'D2OSPO
        '
        Me.D2OSPO.Caption = "Purchase Order OS"
        Me.D2OSPO.DisplayFormat.FormatString = "n2"
        Me.D2OSPO.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.D2OSPO.FieldName = "os_po"
        Me.D2OSPO.Name = "D2OSPO"
        Me.D2OSPO.OptionsColumn.AllowEdit = False
        Me.D2OSPO.Visible = True
        Me.D2OSPO.VisibleIndex = 10
        '
        'D1
        '
        GridLevelNode1.LevelTemplate = Me.D2View
        GridLevelNode1.RelationName = "Purchase Order Detail"
        GridLevelNode2.LevelTemplate = Me.D3View
        GridLevelNode2.RelationName = "Purchase Order History"
        Me.D1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.D1.Location = New System.Drawing.Point(12, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RE_Harga})
        Me.D1.Size = New System.Drawing.Size(1434, 690)
        Me.D1.TabIndex = 698
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D3View, Me.D1View, Me.D2View})
        '
        'D3View
        '
        Me.D3View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.D3Tanggal, Me.D3Jam, Me.D3UserInput, Me.D3Keterangan, Me.GridColumn52, Me.GridColumn9, Me.GridColumn11})
        Me.D3View.GridControl = Me.D1
        Me.D3View.Name = "D3View"
        Me.D3View.OptionsLayout.StoreFormatRules = True
        Me.D3View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D3View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D3View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D3View.OptionsView.ColumnAutoWidth = False
        Me.D3View.OptionsView.ShowAutoFilterRow = True
        Me.D3View.OptionsView.ShowFooter = True
        Me.D3View.OptionsView.ShowGroupPanel = False
        '
        'D3Tanggal
        '
        Me.D3Tanggal.Caption = "Transaction Date"
        Me.D3Tanggal.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.D3Tanggal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.D3Tanggal.FieldName = "tanggal"
        Me.D3Tanggal.MinWidth = 13
        Me.D3Tanggal.Name = "D3Tanggal"
        Me.D3Tanggal.OptionsColumn.AllowEdit = False
        Me.D3Tanggal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D3Tanggal.Visible = True
        Me.D3Tanggal.VisibleIndex = 0
        Me.D3Tanggal.Width = 80
        '
        'D3Jam
        '
        Me.D3Jam.Caption = "Transaction Time"
        Me.D3Jam.DisplayFormat.FormatString = "HH:mm:ss"
        Me.D3Jam.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.D3Jam.FieldName = "jam"
        Me.D3Jam.Name = "D3Jam"
        Me.D3Jam.OptionsColumn.AllowEdit = False
        Me.D3Jam.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D3Jam.Visible = True
        Me.D3Jam.VisibleIndex = 1
        Me.D3Jam.Width = 80
        '
        'D3UserInput
        '
        Me.D3UserInput.Caption = "User Transaction"
        Me.D3UserInput.FieldName = "nk"
        Me.D3UserInput.Name = "D3UserInput"
        Me.D3UserInput.OptionsColumn.AllowEdit = False
        Me.D3UserInput.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D3UserInput.Visible = True
        Me.D3UserInput.VisibleIndex = 2
        Me.D3UserInput.Width = 133
        '
        'D3Keterangan
        '
        Me.D3Keterangan.Caption = "Description"
        Me.D3Keterangan.FieldName = "keterangan"
        Me.D3Keterangan.Name = "D3Keterangan"
        Me.D3Keterangan.OptionsColumn.AllowEdit = False
        Me.D3Keterangan.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D3Keterangan.Visible = True
        Me.D3Keterangan.VisibleIndex = 3
        Me.D3Keterangan.Width = 267
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Reason to Close Purchase Order"
        Me.GridColumn52.FieldName = "alasan"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 4
        Me.GridColumn52.Width = 267
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Qty"
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "qty"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 5
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Purchase Order ID"
        Me.GridColumn11.FieldName = "id_po"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn10, Me.GridColumn70, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn44})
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
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn1.Caption = "Purchase Order No."
        Me.GridColumn1.FieldName = "no_po"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 137
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn2.Caption = "Purchase Order Date"
        Me.GridColumn2.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "tanggal"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 4
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn3.Caption = "Estimated Shipping Date"
        Me.GridColumn3.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "t_kirim"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 5
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn4.Caption = "Estimated Arrival Date"
        Me.GridColumn4.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn4.FieldName = "eta"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 6
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn5.Caption = "Term of Payment ( Day )"
        Me.GridColumn5.FieldName = "pembayaran"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn6.Caption = "Delivery Destination"
        Me.GridColumn6.FieldName = "tujuan"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn7.Caption = "VAT"
        Me.GridColumn7.FieldName = "ppn"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 50
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn8.Caption = "Note"
        Me.GridColumn8.FieldName = "nb"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 9
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn10.Caption = "Vendor Name"
        Me.GridColumn10.FieldName = "nama"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        Me.GridColumn10.Width = 158
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "Is Verified"
        Me.GridColumn70.FieldName = "ver_po"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.OptionsColumn.AllowEdit = False
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 0
        Me.GridColumn70.Width = 74
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Subtotal"
        Me.GridColumn22.DisplayFormat.FormatString = "n2"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "subtotal"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 10
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Total Discount"
        Me.GridColumn23.DisplayFormat.FormatString = "n2"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn23.FieldName = "total_disc"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 11
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Total VAT"
        Me.GridColumn24.DisplayFormat.FormatString = "n2"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn24.FieldName = "total_ppn"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 12
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Grand Total"
        Me.GridColumn44.DisplayFormat.FormatString = "n2"
        Me.GridColumn44.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn44.FieldName = "grandtotal"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 13
        '
        'LC
        '
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.Dt1)
        Me.LC.Controls.Add(Me.Dt2)
        Me.LC.Controls.Add(Me.tombol_view_data)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.Root = Me.LayoutControlGroup9
        Me.LC.Size = New System.Drawing.Size(1458, 754)
        Me.LC.TabIndex = 342
        Me.LC.Text = "LayoutControl8"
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
        Me.Dt1.Properties.NullValuePrompt = "Dari Tanggal"
        Me.Dt1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.Dt1.Size = New System.Drawing.Size(168, 34)
        Me.Dt1.StyleController = Me.LC
        Me.Dt1.TabIndex = 438
        '
        'Dt2
        '
        Me.Dt2.EditValue = Nothing
        Me.Dt2.Location = New System.Drawing.Point(184, 12)
        Me.Dt2.Name = "Dt2"
        Me.Dt2.Properties.AdvancedModeOptions.Label = "To Date"
        Me.Dt2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt2.Properties.Appearance.Options.UseFont = True
        Me.Dt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Dt2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Dt2.Properties.MaskSettings.Set("mask", "")
        Me.Dt2.Properties.NullValuePrompt = "S / D Tanggal"
        Me.Dt2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.Dt2.Size = New System.Drawing.Size(166, 34)
        Me.Dt2.StyleController = Me.LC
        Me.Dt2.TabIndex = 440
        '
        'tombol_view_data
        '
        Me.tombol_view_data.AutoWidthInLayoutControl = True
        Me.tombol_view_data.ImageOptions.Image = CType(resources.GetObject("tombol_view_data.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view_data.Location = New System.Drawing.Point(354, 12)
        Me.tombol_view_data.Name = "tombol_view_data"
        Me.tombol_view_data.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_view_data.Size = New System.Drawing.Size(75, 36)
        Me.tombol_view_data.StyleController = Me.LC
        Me.tombol_view_data.TabIndex = 442
        Me.tombol_view_data.Text = "Search"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem48, Me.EmptySpaceItem1, Me.LayoutControlItem6})
        Me.LayoutControlGroup9.Name = "Root"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1458, 754)
        Me.LayoutControlGroup9.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Dt1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(172, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Dari Tanggal"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Dt2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(170, 26)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(170, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(170, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "S / D Tanggal"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.tombol_view_data
        Me.LayoutControlItem48.Location = New System.Drawing.Point(342, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(79, 40)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(421, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1017, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.D1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1438, 694)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BM
        '
        Me.BM.DockControls.Add(Me.barDockControlTop)
        Me.BM.DockControls.Add(Me.barDockControlBottom)
        Me.BM.DockControls.Add(Me.barDockControlLeft)
        Me.BM.DockControls.Add(Me.barDockControlRight)
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PUP_Del, Me.PUP_Print})
        Me.BM.MaxItemId = 9
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BM
        Me.barDockControlTop.Size = New System.Drawing.Size(1458, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 754)
        Me.barDockControlBottom.Manager = Me.BM
        Me.barDockControlBottom.Size = New System.Drawing.Size(1458, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BM
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 754)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1458, 0)
        Me.barDockControlRight.Manager = Me.BM
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 754)
        '
        'PUP_Del
        '
        Me.PUP_Del.Caption = "Delete Purchase Order"
        Me.PUP_Del.Id = 0
        Me.PUP_Del.ImageOptions.Image = CType(resources.GetObject("PUP_Del.ImageOptions.Image"), System.Drawing.Image)
        Me.PUP_Del.ImageOptions.LargeImage = CType(resources.GetObject("PUP_Del.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PUP_Del.Name = "PUP_Del"
        '
        'PUP_Print
        '
        Me.PUP_Print.Caption = "Print Purchase Order"
        Me.PUP_Print.Id = 1
        Me.PUP_Print.ImageOptions.Image = CType(resources.GetObject("PUP_Print.ImageOptions.Image"), System.Drawing.Image)
        Me.PUP_Print.ImageOptions.LargeImage = CType(resources.GetObject("PUP_Print.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PUP_Print.Name = "PUP_Print"
        '
        'PUP
        '
        Me.PUP.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PUP_Del), New DevExpress.XtraBars.LinkPersistInfo(Me.PUP_Print)})
        Me.PUP.Manager = Me.BM
        Me.PUP.Name = "PUP"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1067, 623)
        Me.LayoutControlGroup1.Text = "Exel Mode"
        '
        'PurchaseOrderView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1458, 754)
        Me.Controls.Add(Me.LC)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PurchaseOrderView"
        Me.Text = "PurchaseOrderView"
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RE_Harga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D3View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.Dt1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dt2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents D2KodeBarang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2NamaBarang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2Jumlah As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2Harga As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RE_Harga As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents D2Disc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2Satuan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2NamaBarang1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2IDBon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2IDPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2ClosePO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2OSPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents D3Tanggal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3Jam As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3UserInput As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3Keterangan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Dt1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Dt2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tombol_view_data As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PUP_Del As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PUP_Print As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PUP As DevExpress.XtraBars.PopupMenu
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
End Class
