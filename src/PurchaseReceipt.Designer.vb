<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseReceipt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseReceipt))
        Me.D3View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.D3KodeStok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3NamaBarang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3Jumlah = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3BagianUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D3NoBon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.G_TGL_SJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.G_NO_SJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D11View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1BBM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.D1Keterangan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ME1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.DARI_TANGGAL = New DevExpress.XtraEditors.DateEdit()
        Me.SD_TANGGAL = New DevExpress.XtraEditors.DateEdit()
        Me.WAREHOUSE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TDataPO = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TDataPOView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_view = New DevExpress.XtraEditors.SimpleButton()
        Me.SOPIR = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_new_bbm = New DevExpress.XtraEditors.SimpleButton()
        Me.NO_POL = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_proses = New DevExpress.XtraEditors.SimpleButton()
        Me.TERIMA_DARI = New DevExpress.XtraEditors.MemoEdit()
        Me.TGL_SJ = New DevExpress.XtraEditors.DateEdit()
        Me.NO_SJ = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.G1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_print = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_tambah_do = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_plot_do = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.D3View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D11View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ME1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.DARI_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DARI_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SD_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SD_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WAREHOUSE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDataPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDataPOView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOPIR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_POL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TERIMA_DARI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_SJ.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_SJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_SJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D3View
        '
        Me.D3View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.D3KodeStok, Me.D3NamaBarang, Me.D3Jumlah, Me.GridColumn4, Me.D3BagianUnit, Me.D3NoBon, Me.GridColumn59})
        Me.D3View.GridControl = Me.D2
        Me.D3View.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "jumlah", Me.D3Jumlah, "{0:n2}")})
        Me.D3View.Name = "D3View"
        Me.D3View.OptionsLayout.StoreFormatRules = True
        Me.D3View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D3View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D3View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D3View.OptionsView.ColumnAutoWidth = False
        Me.D3View.OptionsView.RowAutoHeight = True
        Me.D3View.OptionsView.ShowAutoFilterRow = True
        Me.D3View.OptionsView.ShowFooter = True
        '
        'D3KodeStok
        '
        Me.D3KodeStok.AppearanceCell.Options.UseTextOptions = True
        Me.D3KodeStok.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D3KodeStok.Caption = "Stock Code"
        Me.D3KodeStok.FieldName = "kode_stok"
        Me.D3KodeStok.Name = "D3KodeStok"
        Me.D3KodeStok.OptionsColumn.AllowEdit = False
        Me.D3KodeStok.Visible = True
        Me.D3KodeStok.VisibleIndex = 0
        Me.D3KodeStok.Width = 200
        '
        'D3NamaBarang
        '
        Me.D3NamaBarang.AppearanceCell.Options.UseTextOptions = True
        Me.D3NamaBarang.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D3NamaBarang.Caption = "Item Name"
        Me.D3NamaBarang.FieldName = "nama_barang1"
        Me.D3NamaBarang.Name = "D3NamaBarang"
        Me.D3NamaBarang.OptionsColumn.AllowEdit = False
        Me.D3NamaBarang.Visible = True
        Me.D3NamaBarang.VisibleIndex = 1
        Me.D3NamaBarang.Width = 300
        '
        'D3Jumlah
        '
        Me.D3Jumlah.AppearanceCell.Options.UseTextOptions = True
        Me.D3Jumlah.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D3Jumlah.Caption = "Purchase Receipt Qty"
        Me.D3Jumlah.DisplayFormat.FormatString = "n2"
        Me.D3Jumlah.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.D3Jumlah.FieldName = "jumlah"
        Me.D3Jumlah.Name = "D3Jumlah"
        Me.D3Jumlah.OptionsColumn.AllowEdit = False
        Me.D3Jumlah.Visible = True
        Me.D3Jumlah.VisibleIndex = 2
        Me.D3Jumlah.Width = 100
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Region"
        Me.GridColumn4.FieldName = "region"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'D3BagianUnit
        '
        Me.D3BagianUnit.AppearanceCell.Options.UseTextOptions = True
        Me.D3BagianUnit.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D3BagianUnit.Caption = "District"
        Me.D3BagianUnit.FieldName = "district"
        Me.D3BagianUnit.Name = "D3BagianUnit"
        Me.D3BagianUnit.OptionsColumn.AllowEdit = False
        Me.D3BagianUnit.Visible = True
        Me.D3BagianUnit.VisibleIndex = 5
        Me.D3BagianUnit.Width = 300
        '
        'D3NoBon
        '
        Me.D3NoBon.Caption = "Purchase Requisition No."
        Me.D3NoBon.FieldName = "no_bon"
        Me.D3NoBon.Name = "D3NoBon"
        Me.D3NoBon.OptionsColumn.AllowEdit = False
        Me.D3NoBon.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D3NoBon.Visible = True
        Me.D3NoBon.VisibleIndex = 6
        Me.D3NoBon.Width = 150
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Purchase Order OS"
        Me.GridColumn59.DisplayFormat.FormatString = "n2"
        Me.GridColumn59.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn59.FieldName = "os_po"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.OptionsColumn.AllowEdit = False
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 4
        Me.GridColumn59.Width = 100
        '
        'D2
        '
        GridLevelNode1.LevelTemplate = Me.D3View
        GridLevelNode1.RelationName = "Detail Purchase Receipt"
        Me.D2.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.D2.Location = New System.Drawing.Point(24, 47)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D2.Size = New System.Drawing.Size(1277, 728)
        Me.D2.TabIndex = 637
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View, Me.D3View})
        '
        'D2View
        '
        Me.D2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn55, Me.GridColumn56, Me.GridColumn3, Me.GridColumn57, Me.GridColumn21, Me.GridColumn19, Me.GridColumn60, Me.GridColumn63, Me.GridColumn24, Me.GridColumn25, Me.GridColumn40, Me.GridColumn68, Me.G_TGL_SJ, Me.G_NO_SJ})
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.ShowAutoFilterRow = True
        Me.D2View.OptionsView.ShowFooter = True
        '
        'GridColumn55
        '
        Me.GridColumn55.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn55.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn55.Caption = "Purchase Receipt No."
        Me.GridColumn55.FieldName = "no_bbm"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.ReadOnly = True
        Me.GridColumn55.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 0
        '
        'GridColumn56
        '
        Me.GridColumn56.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn56.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn56.Caption = "Purchase Order No."
        Me.GridColumn56.FieldName = "no_po"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.ReadOnly = True
        Me.GridColumn56.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Purchase Receipt Date"
        Me.GridColumn3.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "tanggal"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn57
        '
        Me.GridColumn57.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn57.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn57.Caption = "Creation Date"
        Me.GridColumn57.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn57.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn57.FieldName = "tanggal_input"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsColumn.AllowEdit = False
        Me.GridColumn57.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 3
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Creation Time"
        Me.GridColumn21.DisplayFormat.FormatString = "HH:mm:ss"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn21.FieldName = "jam_input"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 4
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Creation By"
        Me.GridColumn19.FieldName = "nk"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        '
        'GridColumn60
        '
        Me.GridColumn60.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn60.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn60.Caption = "Vendor Name"
        Me.GridColumn60.FieldName = "nama"
        Me.GridColumn60.MaxWidth = 250
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.OptionsColumn.AllowEdit = False
        Me.GridColumn60.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 8
        '
        'GridColumn63
        '
        Me.GridColumn63.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn63.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn63.Caption = "Warehouse"
        Me.GridColumn63.FieldName = "warehouse"
        Me.GridColumn63.MaxWidth = 250
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsColumn.AllowEdit = False
        Me.GridColumn63.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 9
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Deletion Date"
        Me.GridColumn24.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn24.FieldName = "tanggal_hapus"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 10
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Deletion Time"
        Me.GridColumn25.DisplayFormat.FormatString = "HH:mm:ss"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn25.FieldName = "jam_hapus"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 11
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Deleted By"
        Me.GridColumn40.FieldName = "nk_hapus"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 12
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "Reason for Deletion"
        Me.GridColumn68.FieldName = "alasan"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.OptionsColumn.AllowEdit = False
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 13
        '
        'G_TGL_SJ
        '
        Me.G_TGL_SJ.Caption = "Delivery Order Date"
        Me.G_TGL_SJ.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.G_TGL_SJ.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.G_TGL_SJ.FieldName = "tgl_sj"
        Me.G_TGL_SJ.Name = "G_TGL_SJ"
        Me.G_TGL_SJ.OptionsColumn.AllowEdit = False
        Me.G_TGL_SJ.Visible = True
        Me.G_TGL_SJ.VisibleIndex = 6
        '
        'G_NO_SJ
        '
        Me.G_NO_SJ.Caption = "Delivery Order No."
        Me.G_NO_SJ.FieldName = "no_sj"
        Me.G_NO_SJ.Name = "G_NO_SJ"
        Me.G_NO_SJ.OptionsColumn.AllowEdit = False
        Me.G_NO_SJ.Visible = True
        Me.G_NO_SJ.VisibleIndex = 7
        '
        'D11View
        '
        Me.D11View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74, Me.GridColumn75, Me.GridColumn58})
        Me.D11View.GridControl = Me.D1
        Me.D11View.Name = "D11View"
        Me.D11View.OptionsView.ColumnAutoWidth = False
        Me.D11View.OptionsView.ShowAutoFilterRow = True
        Me.D11View.OptionsView.ShowFooter = True
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "Purchase Receipt No."
        Me.GridColumn70.FieldName = "no_bbm"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.OptionsColumn.AllowEdit = False
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 0
        Me.GridColumn70.Width = 220
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Purchase Receipt Date"
        Me.GridColumn71.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn71.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn71.FieldName = "tanggal"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.OptionsColumn.AllowEdit = False
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 1
        Me.GridColumn71.Width = 100
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "Purchase Receipt Qty"
        Me.GridColumn72.FieldName = "jumlah"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.OptionsColumn.AllowEdit = False
        Me.GridColumn72.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 2
        Me.GridColumn72.Width = 100
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "Reason for Deletion"
        Me.GridColumn73.FieldName = "alasan"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.OptionsColumn.AllowEdit = False
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 4
        Me.GridColumn73.Width = 400
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "Deletion Date"
        Me.GridColumn74.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn74.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn74.FieldName = "tanggal_hapus"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.OptionsColumn.AllowEdit = False
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 5
        Me.GridColumn74.Width = 121
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "Deleted By"
        Me.GridColumn75.FieldName = "nk_hapus"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.OptionsColumn.AllowEdit = False
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 6
        Me.GridColumn75.Width = 100
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Unit of Measure"
        Me.GridColumn58.FieldName = "satuan"
        Me.GridColumn58.MaxWidth = 80
        Me.GridColumn58.MinWidth = 80
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.OptionsColumn.AllowEdit = False
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 3
        '
        'D1
        '
        GridLevelNode2.LevelTemplate = Me.D11View
        GridLevelNode2.RelationName = "Detail Purchse Receipt"
        Me.D1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.D1.Location = New System.Drawing.Point(327, 47)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ME1})
        Me.D1.Size = New System.Drawing.Size(974, 728)
        Me.D1.TabIndex = 339
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View, Me.D11View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn16, Me.D1BBM, Me.D1Keterangan, Me.GridColumn2, Me.GridColumn26, Me.GridColumn17})
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.RowAutoHeight = True
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn11.Caption = "Item Code"
        Me.GridColumn11.FieldName = "kode"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 90
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn12.Caption = "Item Name"
        Me.GridColumn12.FieldName = "nama_barang"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 93
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn13.Caption = "Purchase Order Qty"
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "jumlah"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 2
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn14.Caption = "Unit of Measure"
        Me.GridColumn14.FieldName = "satuan"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn16.Caption = "Purchase Order OS"
        Me.GridColumn16.DisplayFormat.FormatString = "n2"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "os"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 4
        '
        'D1BBM
        '
        Me.D1BBM.AppearanceCell.Options.UseTextOptions = True
        Me.D1BBM.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D1BBM.Caption = "Purchase Receipt Qty"
        Me.D1BBM.DisplayFormat.FormatString = "n2"
        Me.D1BBM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.D1BBM.FieldName = "bbm"
        Me.D1BBM.Name = "D1BBM"
        Me.D1BBM.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D1BBM.Visible = True
        Me.D1BBM.VisibleIndex = 5
        Me.D1BBM.Width = 100
        '
        'D1Keterangan
        '
        Me.D1Keterangan.AppearanceCell.Options.UseTextOptions = True
        Me.D1Keterangan.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.D1Keterangan.Caption = "Note"
        Me.D1Keterangan.ColumnEdit = Me.ME1
        Me.D1Keterangan.FieldName = "keterangan"
        Me.D1Keterangan.Name = "D1Keterangan"
        Me.D1Keterangan.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.D1Keterangan.Visible = True
        Me.D1Keterangan.VisibleIndex = 6
        Me.D1Keterangan.Width = 91
        '
        'ME1
        '
        Me.ME1.Name = "ME1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Region"
        Me.GridColumn2.FieldName = "region"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 7
        '
        'GridColumn26
        '
        Me.GridColumn26.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn26.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn26.Caption = "District"
        Me.GridColumn26.FieldName = "district"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 8
        Me.GridColumn26.Width = 90
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Is Close"
        Me.GridColumn17.FieldName = "close_po"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 9
        '
        'LC
        '
        Me.LC.Controls.Add(Me.DARI_TANGGAL)
        Me.LC.Controls.Add(Me.SD_TANGGAL)
        Me.LC.Controls.Add(Me.WAREHOUSE)
        Me.LC.Controls.Add(Me.TDataPO)
        Me.LC.Controls.Add(Me.D2)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.tombol_view)
        Me.LC.Controls.Add(Me.SOPIR)
        Me.LC.Controls.Add(Me.tombol_new_bbm)
        Me.LC.Controls.Add(Me.NO_POL)
        Me.LC.Controls.Add(Me.tombol_proses)
        Me.LC.Controls.Add(Me.TERIMA_DARI)
        Me.LC.Controls.Add(Me.TGL_SJ)
        Me.LC.Controls.Add(Me.NO_SJ)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(900, 283, 650, 453)
        Me.LC.Root = Me.LayoutControlGroup1
        Me.LC.Size = New System.Drawing.Size(1325, 799)
        Me.LC.TabIndex = 341
        Me.LC.Text = "LayoutControl2"
        '
        'DARI_TANGGAL
        '
        Me.DARI_TANGGAL.EditValue = Nothing
        Me.DARI_TANGGAL.Location = New System.Drawing.Point(36, 59)
        Me.DARI_TANGGAL.Name = "DARI_TANGGAL"
        Me.DARI_TANGGAL.Properties.AdvancedModeOptions.Label = "From Date"
        Me.DARI_TANGGAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DARI_TANGGAL.Properties.Appearance.Options.UseFont = True
        Me.DARI_TANGGAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DARI_TANGGAL.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DARI_TANGGAL.Properties.MaskSettings.Set("mask", "")
        Me.DARI_TANGGAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DARI_TANGGAL.Size = New System.Drawing.Size(275, 34)
        Me.DARI_TANGGAL.StyleController = Me.LC
        Me.DARI_TANGGAL.TabIndex = 849
        '
        'SD_TANGGAL
        '
        Me.SD_TANGGAL.EditValue = Nothing
        Me.SD_TANGGAL.Location = New System.Drawing.Point(36, 97)
        Me.SD_TANGGAL.Name = "SD_TANGGAL"
        Me.SD_TANGGAL.Properties.AdvancedModeOptions.Label = "To Date"
        Me.SD_TANGGAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SD_TANGGAL.Properties.Appearance.Options.UseFont = True
        Me.SD_TANGGAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SD_TANGGAL.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SD_TANGGAL.Properties.MaskSettings.Set("mask", "")
        Me.SD_TANGGAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.SD_TANGGAL.Size = New System.Drawing.Size(275, 34)
        Me.SD_TANGGAL.StyleController = Me.LC
        Me.SD_TANGGAL.TabIndex = 848
        '
        'WAREHOUSE
        '
        Me.WAREHOUSE.EditValue = ""
        Me.WAREHOUSE.EnterMoveNextControl = True
        Me.WAREHOUSE.Location = New System.Drawing.Point(36, 135)
        Me.WAREHOUSE.Name = "WAREHOUSE"
        Me.WAREHOUSE.Properties.AdvancedModeOptions.Label = "Warehouse ( 286 )"
        Me.WAREHOUSE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WAREHOUSE.Properties.Appearance.Options.UseFont = True
        Me.WAREHOUSE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WAREHOUSE.Properties.NullText = ""
        Me.WAREHOUSE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WAREHOUSE.Properties.PopupView = Me.GridView2
        Me.WAREHOUSE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.WAREHOUSE.Size = New System.Drawing.Size(275, 34)
        Me.WAREHOUSE.StyleController = Me.LC
        Me.WAREHOUSE.TabIndex = 847
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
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
        'TDataPO
        '
        Me.TDataPO.EditValue = ""
        Me.TDataPO.Location = New System.Drawing.Point(36, 277)
        Me.TDataPO.Name = "TDataPO"
        Me.TDataPO.Properties.AdvancedModeOptions.Label = "Purchase Order ( 298 )"
        Me.TDataPO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDataPO.Properties.Appearance.Options.UseFont = True
        Me.TDataPO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TDataPO.Properties.NullText = ""
        Me.TDataPO.Properties.PopupFormSize = New System.Drawing.Size(1500, 0)
        Me.TDataPO.Properties.PopupView = Me.TDataPOView
        Me.TDataPO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.TDataPO.Size = New System.Drawing.Size(275, 34)
        Me.TDataPO.StyleController = Me.LC
        Me.TDataPO.TabIndex = 634
        '
        'TDataPOView
        '
        Me.TDataPOView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23, Me.GridColumn27, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn45, Me.GridColumn50})
        Me.TDataPOView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TDataPOView.Name = "TDataPOView"
        Me.TDataPOView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TDataPOView.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.TDataPOView.OptionsView.ColumnAutoWidth = False
        Me.TDataPOView.OptionsView.ShowAutoFilterRow = True
        Me.TDataPOView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Purchase Order No."
        Me.GridColumn23.FieldName = "no_po"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Purchase Order Date"
        Me.GridColumn27.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn27.FieldName = "tanggal"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 1
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Vendor Code"
        Me.GridColumn37.FieldName = "kodesup"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Vendor Name"
        Me.GridColumn38.FieldName = "nama"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        Me.GridColumn38.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 3
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Term of Payment ( Day )"
        Me.GridColumn39.FieldName = "pembayaran"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 4
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "VAT"
        Me.GridColumn45.FieldName = "ppn"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.AllowEdit = False
        Me.GridColumn45.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 5
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Is Verified"
        Me.GridColumn50.FieldName = "ver_po"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 6
        '
        'tombol_view
        '
        Me.tombol_view.ImageOptions.Image = CType(resources.GetObject("tombol_view.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view.Location = New System.Drawing.Point(36, 173)
        Me.tombol_view.Name = "tombol_view"
        Me.tombol_view.Size = New System.Drawing.Size(275, 36)
        Me.tombol_view.StyleController = Me.LC
        Me.tombol_view.TabIndex = 426
        Me.tombol_view.Text = "Search"
        '
        'SOPIR
        '
        Me.SOPIR.EditValue = ""
        Me.SOPIR.Enabled = False
        Me.SOPIR.Location = New System.Drawing.Point(36, 689)
        Me.SOPIR.Name = "SOPIR"
        Me.SOPIR.Properties.AdvancedModeOptions.Label = "Driver Name"
        Me.SOPIR.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SOPIR.Properties.Appearance.Options.UseFont = True
        Me.SOPIR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.SOPIR.Size = New System.Drawing.Size(275, 34)
        Me.SOPIR.StyleController = Me.LC
        Me.SOPIR.TabIndex = 465
        '
        'tombol_new_bbm
        '
        Me.tombol_new_bbm.Appearance.Options.UseTextOptions = True
        Me.tombol_new_bbm.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tombol_new_bbm.Enabled = False
        Me.tombol_new_bbm.ImageOptions.Image = CType(resources.GetObject("tombol_new_bbm.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_bbm.Location = New System.Drawing.Point(24, 225)
        Me.tombol_new_bbm.Name = "tombol_new_bbm"
        Me.tombol_new_bbm.Size = New System.Drawing.Size(299, 36)
        Me.tombol_new_bbm.StyleController = Me.LC
        Me.tombol_new_bbm.TabIndex = 457
        Me.tombol_new_bbm.Text = "New Search"
        '
        'NO_POL
        '
        Me.NO_POL.EditValue = ""
        Me.NO_POL.Enabled = False
        Me.NO_POL.Location = New System.Drawing.Point(36, 651)
        Me.NO_POL.Name = "NO_POL"
        Me.NO_POL.Properties.AdvancedModeOptions.Label = "Vehicle Number"
        Me.NO_POL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NO_POL.Properties.Appearance.Options.UseFont = True
        Me.NO_POL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.NO_POL.Size = New System.Drawing.Size(275, 34)
        Me.NO_POL.StyleController = Me.LC
        Me.NO_POL.TabIndex = 463
        '
        'tombol_proses
        '
        Me.tombol_proses.ImageOptions.Image = CType(resources.GetObject("tombol_proses.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_proses.Location = New System.Drawing.Point(36, 727)
        Me.tombol_proses.Name = "tombol_proses"
        Me.tombol_proses.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_proses.Size = New System.Drawing.Size(275, 36)
        Me.tombol_proses.StyleController = Me.LC
        Me.tombol_proses.TabIndex = 456
        Me.tombol_proses.Text = "Save"
        '
        'TERIMA_DARI
        '
        Me.TERIMA_DARI.Enabled = False
        Me.TERIMA_DARI.Location = New System.Drawing.Point(36, 315)
        Me.TERIMA_DARI.Name = "TERIMA_DARI"
        Me.TERIMA_DARI.Properties.AdvancedModeOptions.Label = "Vendor Name"
        Me.TERIMA_DARI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TERIMA_DARI.Properties.Appearance.Options.UseFont = True
        Me.TERIMA_DARI.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.TERIMA_DARI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.TERIMA_DARI.Size = New System.Drawing.Size(275, 256)
        Me.TERIMA_DARI.StyleController = Me.LC
        Me.TERIMA_DARI.TabIndex = 425
        '
        'TGL_SJ
        '
        Me.TGL_SJ.EditValue = Nothing
        Me.TGL_SJ.Enabled = False
        Me.TGL_SJ.Location = New System.Drawing.Point(36, 613)
        Me.TGL_SJ.Name = "TGL_SJ"
        Me.TGL_SJ.Properties.AdvancedModeOptions.Label = "Delivery Order Date"
        Me.TGL_SJ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TGL_SJ.Properties.Appearance.Options.UseFont = True
        Me.TGL_SJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TGL_SJ.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TGL_SJ.Properties.MaskSettings.Set("mask", "")
        Me.TGL_SJ.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.TGL_SJ.Size = New System.Drawing.Size(275, 34)
        Me.TGL_SJ.StyleController = Me.LC
        Me.TGL_SJ.TabIndex = 461
        '
        'NO_SJ
        '
        Me.NO_SJ.EditValue = ""
        Me.NO_SJ.Enabled = False
        Me.NO_SJ.Location = New System.Drawing.Point(36, 575)
        Me.NO_SJ.Name = "NO_SJ"
        Me.NO_SJ.Properties.AdvancedModeOptions.Label = "Delivery Order No."
        Me.NO_SJ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NO_SJ.Properties.Appearance.Options.UseFont = True
        Me.NO_SJ.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.NO_SJ.Size = New System.Drawing.Size(275, 34)
        Me.NO_SJ.StyleController = Me.LC
        Me.NO_SJ.TabIndex = 460
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.XTC})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1325, 799)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(0, 0)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup6
        Me.XTC.Size = New System.Drawing.Size(1305, 779)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlItem19, Me.G1, Me.LayoutControlItem14})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1281, 732)
        Me.LayoutControlGroup6.Text = "Create Purchase Receipt"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem2})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(303, 514)
        Me.LayoutControlGroup5.Text = "Group Input Data BBM"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TERIMA_DARI
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(279, 260)
        Me.LayoutControlItem5.Text = "Terima Dari"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.NO_SJ
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 298)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem9.Text = "No. SJ"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TGL_SJ
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem10.Text = "Tanggal SJ"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.NO_POL
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 374)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem11.Text = "No. Polisi"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SOPIR
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 412)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem12.Text = "Nama Sopir"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.tombol_proses
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 450)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(279, 40)
        Me.LayoutControlItem13.Text = "Tombol Proses"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TDataPO
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.D1
        Me.LayoutControlItem19.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(978, 732)
        Me.LayoutControlItem19.Text = "Grid ( Data PO )"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'G1
        '
        Me.G1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem17})
        Me.G1.Location = New System.Drawing.Point(0, 0)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(303, 178)
        Me.G1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.DARI_TANGGAL
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SD_TANGGAL
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.WAREHOUSE
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(279, 38)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.tombol_view
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(279, 40)
        Me.LayoutControlItem17.Text = "Tombol View Data"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.tombol_new_bbm
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(303, 40)
        Me.LayoutControlItem14.Text = "Tombol New BBM"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1281, 732)
        Me.LayoutControlGroup2.Text = "View Purchase Receipt"
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.D2
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(1281, 732)
        Me.LayoutControlItem32.Text = "Grid ( View BBM )"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_hapus, Me.tombol_print, Me.tombol_tambah_do, Me.tombol_plot_do})
        Me.BM.MaxItemId = 55
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemTextEdit2, Me.RepositoryItemComboBox1})
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Hapus BBM"
        Me.tombol_hapus.Id = 44
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        '
        'tombol_print
        '
        Me.tombol_print.Caption = "Print BBM"
        Me.tombol_print.Id = 52
        Me.tombol_print.ImageOptions.Image = CType(resources.GetObject("tombol_print.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_print.ImageOptions.LargeImage = CType(resources.GetObject("tombol_print.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_print.Name = "tombol_print"
        '
        'tombol_tambah_do
        '
        Me.tombol_tambah_do.Caption = "Tambah No. DO / SJ"
        Me.tombol_tambah_do.Id = 53
        Me.tombol_tambah_do.ImageOptions.Image = CType(resources.GetObject("tombol_tambah_do.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_tambah_do.ImageOptions.LargeImage = CType(resources.GetObject("tombol_tambah_do.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_tambah_do.Name = "tombol_tambah_do"
        '
        'tombol_plot_do
        '
        Me.tombol_plot_do.Caption = "Ploting DO / SJ"
        Me.tombol_plot_do.Id = 54
        Me.tombol_plot_do.ImageOptions.Image = CType(resources.GetObject("tombol_plot_do.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_plot_do.ImageOptions.LargeImage = CType(resources.GetObject("tombol_plot_do.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_plot_do.Name = "tombol_plot_do"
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
        'PU_Option
        '
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_print), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_tambah_do), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_plot_do)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'PurchaseReceipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1325, 799)
        Me.Controls.Add(Me.LC)
        Me.Name = "PurchaseReceipt"
        Me.Text = "PurchaseReceipt"
        CType(Me.D3View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D11View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ME1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.DARI_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DARI_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SD_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SD_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WAREHOUSE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDataPO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDataPOView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOPIR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_POL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TERIMA_DARI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_SJ.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_SJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_SJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents D2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D3View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents D3KodeStok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3NamaBarang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3Jumlah As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3BagianUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D3NoBon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents G_TGL_SJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents G_NO_SJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D11View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn74 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn75 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1BBM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents D1Keterangan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ME1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TDataPO As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents TDataPOView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_view As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SOPIR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tombol_new_bbm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NO_POL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tombol_proses As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TERIMA_DARI As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TGL_SJ As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NO_SJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_print As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_tambah_do As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_plot_do As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents WAREHOUSE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SD_TANGGAL As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DARI_TANGGAL As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XTC As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents G1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
End Class
