<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorMaster))
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.chkSKB = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPPN = New DevExpress.XtraEditors.CheckEdit()
        Me.NO_NPWP = New DevExpress.XtraEditors.TextEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EMAIL = New DevExpress.XtraEditors.TextEdit()
        Me.NO_FAX = New DevExpress.XtraEditors.TextEdit()
        Me.NO_TELP = New DevExpress.XtraEditors.TextEdit()
        Me.CONTACT_PERSON = New DevExpress.XtraEditors.TextEdit()
        Me.ALAMAT_SUPPLIER = New DevExpress.XtraEditors.TextEdit()
        Me.NAMA_SUPPLIER = New DevExpress.XtraEditors.TextEdit()
        Me.KODE = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_reset_layout_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_save_layout_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_refresh_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_new_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_simpan_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.KETERANGAN = New DevExpress.XtraEditors.MemoEdit()
        Me.TGL_KONTRAK = New DevExpress.XtraEditors.DateEdit()
        Me.IS_ACTIVE = New DevExpress.XtraEditors.CheckEdit()
        Me.TOP = New DevExpress.XtraEditors.TextEdit()
        Me.MASA_BERLAKU_SKB = New DevExpress.XtraEditors.DateEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Layout_Group_Input_Data = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_edit = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.chkSKB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPPN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_NPWP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMAIL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_FAX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_TELP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACT_PERSON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALAMAT_SUPPLIER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_SUPPLIER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_KONTRAK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TGL_KONTRAK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IS_ACTIVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MASA_BERLAKU_SKB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MASA_BERLAKU_SKB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Group_Input_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LC
        '
        Me.LC.Controls.Add(Me.chkSKB)
        Me.LC.Controls.Add(Me.chkPPN)
        Me.LC.Controls.Add(Me.NO_NPWP)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.EMAIL)
        Me.LC.Controls.Add(Me.NO_FAX)
        Me.LC.Controls.Add(Me.NO_TELP)
        Me.LC.Controls.Add(Me.CONTACT_PERSON)
        Me.LC.Controls.Add(Me.ALAMAT_SUPPLIER)
        Me.LC.Controls.Add(Me.NAMA_SUPPLIER)
        Me.LC.Controls.Add(Me.KODE)
        Me.LC.Controls.Add(Me.tombol_reset_layout_rev)
        Me.LC.Controls.Add(Me.tombol_save_layout_rev)
        Me.LC.Controls.Add(Me.tombol_refresh_rev)
        Me.LC.Controls.Add(Me.tombol_new_rev)
        Me.LC.Controls.Add(Me.tombol_simpan_rev)
        Me.LC.Controls.Add(Me.KETERANGAN)
        Me.LC.Controls.Add(Me.TGL_KONTRAK)
        Me.LC.Controls.Add(Me.IS_ACTIVE)
        Me.LC.Controls.Add(Me.TOP)
        Me.LC.Controls.Add(Me.MASA_BERLAKU_SKB)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(969, 392, 650, 400)
        Me.LC.OptionsPrint.AppearanceItem.BorderColor = System.Drawing.Color.Black
        Me.LC.OptionsPrint.AppearanceItem.Options.UseBorderColor = True
        Me.LC.OptionsPrint.AppearanceItem.Options.UseTextOptions = True
        Me.LC.OptionsPrint.AppearanceItem.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LC.OptionsPrint.AppearanceItem.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LC.Root = Me.Root
        Me.LC.Size = New System.Drawing.Size(1867, 954)
        Me.LC.TabIndex = 579
        Me.LC.Text = "LayoutControl1"
        '
        'chkSKB
        '
        Me.chkSKB.AutoSizeInLayoutControl = True
        Me.chkSKB.Location = New System.Drawing.Point(151, 872)
        Me.chkSKB.Name = "chkSKB"
        Me.chkSKB.Properties.Caption = "Is Tax Exempt"
        Me.chkSKB.Size = New System.Drawing.Size(92, 20)
        Me.chkSKB.StyleController = Me.LC
        Me.chkSKB.TabIndex = 681
        '
        'chkPPN
        '
        Me.chkPPN.AutoSizeInLayoutControl = True
        Me.chkPPN.Location = New System.Drawing.Point(24, 872)
        Me.chkPPN.Name = "chkPPN"
        Me.chkPPN.Properties.Caption = "Is VAT"
        Me.chkPPN.Size = New System.Drawing.Size(54, 20)
        Me.chkPPN.StyleController = Me.LC
        Me.chkPPN.TabIndex = 680
        '
        'NO_NPWP
        '
        Me.NO_NPWP.EditValue = ""
        Me.NO_NPWP.Location = New System.Drawing.Point(24, 796)
        Me.NO_NPWP.Name = "NO_NPWP"
        Me.NO_NPWP.Properties.AdvancedModeOptions.Label = "Tax Identification Number"
        Me.NO_NPWP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NO_NPWP.Size = New System.Drawing.Size(341, 34)
        Me.NO_NPWP.StyleController = Me.LC
        Me.NO_NPWP.TabIndex = 679
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(381, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1474, 890)
        Me.D1.TabIndex = 579
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn10, Me.GridColumn9, Me.GridColumn8, Me.GridColumn7, Me.GridColumn6, Me.GridColumn5, Me.GridColumn3, Me.GridColumn2, Me.GridColumn12, Me.GridColumn1, Me.GridColumn4, Me.GridColumn11, Me.GridColumn15})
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
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Vendor Code"
        Me.GridColumn13.FieldName = "kodesup"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Vendor Name"
        Me.GridColumn14.FieldName = "nama"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 154
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Vendor Address"
        Me.GridColumn10.FieldName = "alamat"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Contact Person"
        Me.GridColumn9.FieldName = "cp"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Phone"
        Me.GridColumn8.FieldName = "telp1"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Fax Number"
        Me.GridColumn7.FieldName = "fax"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Email"
        Me.GridColumn6.FieldName = "email"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 6
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Contract Date"
        Me.GridColumn5.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn5.FieldName = "t_kontrak"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Note"
        Me.GridColumn3.FieldName = "keterangan"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 8
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Is Active"
        Me.GridColumn2.FieldName = "aktif"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 9
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Tax Identification Number"
        Me.GridColumn12.FieldName = "npwp"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 10
        Me.GridColumn12.Width = 161
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Term of Payment"
        Me.GridColumn1.FieldName = "top"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 11
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Is VAT"
        Me.GridColumn4.FieldName = "ppn"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 12
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Is Tax Exempt"
        Me.GridColumn11.FieldName = "skb"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 13
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Exemption Valid Until"
        Me.GridColumn15.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn15.FieldName = "masa_berlaku_skb"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 14
        '
        'EMAIL
        '
        Me.EMAIL.EditValue = ""
        Me.EMAIL.Location = New System.Drawing.Point(24, 292)
        Me.EMAIL.Name = "EMAIL"
        Me.EMAIL.Properties.AdvancedModeOptions.Label = "Email"
        Me.EMAIL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EMAIL.Size = New System.Drawing.Size(341, 34)
        Me.EMAIL.StyleController = Me.LC
        Me.EMAIL.TabIndex = 673
        '
        'NO_FAX
        '
        Me.NO_FAX.EditValue = ""
        Me.NO_FAX.Location = New System.Drawing.Point(24, 254)
        Me.NO_FAX.Name = "NO_FAX"
        Me.NO_FAX.Properties.AdvancedModeOptions.Label = "Fax Number"
        Me.NO_FAX.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NO_FAX.Size = New System.Drawing.Size(341, 34)
        Me.NO_FAX.StyleController = Me.LC
        Me.NO_FAX.TabIndex = 573
        '
        'NO_TELP
        '
        Me.NO_TELP.EditValue = ""
        Me.NO_TELP.Location = New System.Drawing.Point(24, 216)
        Me.NO_TELP.Name = "NO_TELP"
        Me.NO_TELP.Properties.AdvancedModeOptions.Label = "Phone"
        Me.NO_TELP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NO_TELP.Size = New System.Drawing.Size(341, 34)
        Me.NO_TELP.StyleController = Me.LC
        Me.NO_TELP.TabIndex = 572
        '
        'CONTACT_PERSON
        '
        Me.CONTACT_PERSON.EditValue = ""
        Me.CONTACT_PERSON.Location = New System.Drawing.Point(24, 178)
        Me.CONTACT_PERSON.Name = "CONTACT_PERSON"
        Me.CONTACT_PERSON.Properties.AdvancedModeOptions.Label = "Contact Person"
        Me.CONTACT_PERSON.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CONTACT_PERSON.Size = New System.Drawing.Size(341, 34)
        Me.CONTACT_PERSON.StyleController = Me.LC
        Me.CONTACT_PERSON.TabIndex = 570
        '
        'ALAMAT_SUPPLIER
        '
        Me.ALAMAT_SUPPLIER.EditValue = ""
        Me.ALAMAT_SUPPLIER.Location = New System.Drawing.Point(24, 140)
        Me.ALAMAT_SUPPLIER.Name = "ALAMAT_SUPPLIER"
        Me.ALAMAT_SUPPLIER.Properties.AdvancedModeOptions.Label = "Vendor Address"
        Me.ALAMAT_SUPPLIER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ALAMAT_SUPPLIER.Size = New System.Drawing.Size(341, 34)
        Me.ALAMAT_SUPPLIER.StyleController = Me.LC
        Me.ALAMAT_SUPPLIER.TabIndex = 569
        '
        'NAMA_SUPPLIER
        '
        Me.NAMA_SUPPLIER.EditValue = ""
        Me.NAMA_SUPPLIER.Location = New System.Drawing.Point(24, 102)
        Me.NAMA_SUPPLIER.Name = "NAMA_SUPPLIER"
        Me.NAMA_SUPPLIER.Properties.AdvancedModeOptions.Label = "Vendor Name"
        Me.NAMA_SUPPLIER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NAMA_SUPPLIER.Size = New System.Drawing.Size(341, 34)
        Me.NAMA_SUPPLIER.StyleController = Me.LC
        Me.NAMA_SUPPLIER.TabIndex = 567
        '
        'KODE
        '
        Me.KODE.EditValue = ""
        Me.KODE.Enabled = False
        Me.KODE.Location = New System.Drawing.Point(24, 64)
        Me.KODE.Name = "KODE"
        Me.KODE.Properties.AdvancedModeOptions.Label = "Vendor Code"
        Me.KODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.KODE.Properties.MaxLength = 10
        Me.KODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE.Size = New System.Drawing.Size(341, 34)
        Me.KODE.StyleController = Me.LC
        Me.KODE.TabIndex = 566
        '
        'tombol_reset_layout_rev
        '
        Me.tombol_reset_layout_rev.AutoWidthInLayoutControl = True
        Me.tombol_reset_layout_rev.ImageOptions.Image = CType(resources.GetObject("tombol_reset_layout_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_reset_layout_rev.Location = New System.Drawing.Point(426, 12)
        Me.tombol_reset_layout_rev.Name = "tombol_reset_layout_rev"
        Me.tombol_reset_layout_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_reset_layout_rev.Size = New System.Drawing.Size(106, 36)
        Me.tombol_reset_layout_rev.StyleController = Me.LC
        Me.tombol_reset_layout_rev.TabIndex = 564
        Me.tombol_reset_layout_rev.Text = "Reset Layout"
        '
        'tombol_save_layout_rev
        '
        Me.tombol_save_layout_rev.AutoWidthInLayoutControl = True
        Me.tombol_save_layout_rev.ImageOptions.Image = CType(resources.GetObject("tombol_save_layout_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_save_layout_rev.Location = New System.Drawing.Point(320, 12)
        Me.tombol_save_layout_rev.Name = "tombol_save_layout_rev"
        Me.tombol_save_layout_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_save_layout_rev.Size = New System.Drawing.Size(102, 36)
        Me.tombol_save_layout_rev.StyleController = Me.LC
        Me.tombol_save_layout_rev.TabIndex = 563
        Me.tombol_save_layout_rev.Text = "Save Layout"
        '
        'tombol_refresh_rev
        '
        Me.tombol_refresh_rev.AutoWidthInLayoutControl = True
        Me.tombol_refresh_rev.ImageOptions.Image = CType(resources.GetObject("tombol_refresh_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_refresh_rev.Location = New System.Drawing.Point(207, 12)
        Me.tombol_refresh_rev.Name = "tombol_refresh_rev"
        Me.tombol_refresh_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_refresh_rev.Size = New System.Drawing.Size(109, 36)
        Me.tombol_refresh_rev.StyleController = Me.LC
        Me.tombol_refresh_rev.TabIndex = 562
        Me.tombol_refresh_rev.Text = "Refresh ( F5 )"
        '
        'tombol_new_rev
        '
        Me.tombol_new_rev.AutoWidthInLayoutControl = True
        Me.tombol_new_rev.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev.Location = New System.Drawing.Point(111, 12)
        Me.tombol_new_rev.Name = "tombol_new_rev"
        Me.tombol_new_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_new_rev.Size = New System.Drawing.Size(92, 36)
        Me.tombol_new_rev.StyleController = Me.LC
        Me.tombol_new_rev.TabIndex = 561
        Me.tombol_new_rev.Text = "New ( F3 )"
        '
        'tombol_simpan_rev
        '
        Me.tombol_simpan_rev.AutoWidthInLayoutControl = True
        Me.tombol_simpan_rev.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_rev.Location = New System.Drawing.Point(12, 12)
        Me.tombol_simpan_rev.Name = "tombol_simpan_rev"
        Me.tombol_simpan_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_simpan_rev.Size = New System.Drawing.Size(95, 36)
        Me.tombol_simpan_rev.StyleController = Me.LC
        Me.tombol_simpan_rev.TabIndex = 559
        Me.tombol_simpan_rev.Text = "Save ( F1 )"
        '
        'KETERANGAN
        '
        Me.KETERANGAN.Location = New System.Drawing.Point(24, 368)
        Me.KETERANGAN.Name = "KETERANGAN"
        Me.KETERANGAN.Properties.AdvancedModeOptions.Label = "Note"
        Me.KETERANGAN.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.KETERANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN.Size = New System.Drawing.Size(341, 424)
        Me.KETERANGAN.StyleController = Me.LC
        Me.KETERANGAN.TabIndex = 574
        '
        'TGL_KONTRAK
        '
        Me.TGL_KONTRAK.EditValue = Nothing
        Me.TGL_KONTRAK.Location = New System.Drawing.Point(24, 330)
        Me.TGL_KONTRAK.Name = "TGL_KONTRAK"
        Me.TGL_KONTRAK.Properties.AdvancedModeOptions.Label = "Contract Date"
        Me.TGL_KONTRAK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TGL_KONTRAK.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TGL_KONTRAK.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.TGL_KONTRAK.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TGL_KONTRAK.Size = New System.Drawing.Size(341, 34)
        Me.TGL_KONTRAK.StyleController = Me.LC
        Me.TGL_KONTRAK.TabIndex = 675
        '
        'IS_ACTIVE
        '
        Me.IS_ACTIVE.AutoSizeInLayoutControl = True
        Me.IS_ACTIVE.Location = New System.Drawing.Point(82, 872)
        Me.IS_ACTIVE.Name = "IS_ACTIVE"
        Me.IS_ACTIVE.Properties.Caption = "Is Active"
        Me.IS_ACTIVE.Size = New System.Drawing.Size(65, 20)
        Me.IS_ACTIVE.StyleController = Me.LC
        Me.IS_ACTIVE.TabIndex = 676
        '
        'TOP
        '
        Me.TOP.EditValue = ""
        Me.TOP.Location = New System.Drawing.Point(24, 834)
        Me.TOP.Name = "TOP"
        Me.TOP.Properties.AdvancedModeOptions.Label = "Term of Payment"
        Me.TOP.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TOP.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.TOP.Properties.MaskSettings.Set("mask", "n0")
        Me.TOP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TOP.Size = New System.Drawing.Size(341, 34)
        Me.TOP.StyleController = Me.LC
        Me.TOP.TabIndex = 673
        '
        'MASA_BERLAKU_SKB
        '
        Me.MASA_BERLAKU_SKB.EditValue = Nothing
        Me.MASA_BERLAKU_SKB.Location = New System.Drawing.Point(24, 896)
        Me.MASA_BERLAKU_SKB.Name = "MASA_BERLAKU_SKB"
        Me.MASA_BERLAKU_SKB.Properties.AdvancedModeOptions.Label = "Exemption Valid Until"
        Me.MASA_BERLAKU_SKB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MASA_BERLAKU_SKB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MASA_BERLAKU_SKB.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.MASA_BERLAKU_SKB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MASA_BERLAKU_SKB.Size = New System.Drawing.Size(341, 34)
        Me.MASA_BERLAKU_SKB.StyleController = Me.LC
        Me.MASA_BERLAKU_SKB.TabIndex = 675
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Layout_Group_Input_Data, Me.LayoutControlItem15, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1867, 954)
        Me.Root.TextVisible = False
        '
        'Layout_Group_Input_Data
        '
        Me.Layout_Group_Input_Data.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem7, Me.LayoutControlItem1, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem18, Me.EmptySpaceItem2})
        Me.Layout_Group_Input_Data.Location = New System.Drawing.Point(0, 40)
        Me.Layout_Group_Input_Data.Name = "Layout_Group_Input_Data"
        Me.Layout_Group_Input_Data.Size = New System.Drawing.Size(369, 894)
        Me.Layout_Group_Input_Data.Text = "Input Data Supplier"
        Me.Layout_Group_Input_Data.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.KODE
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Kode"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.NAMA_SUPPLIER
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem17.Text = "Nama Supplier"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ALAMAT_SUPPLIER
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem19.Text = "Alamat Supplier"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.CONTACT_PERSON
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem20.Text = "Contact Person"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.NO_TELP
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem22.Text = "No. Telp"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.NO_FAX
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem23.Text = "No. Fax"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.KETERANGAN
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(345, 428)
        Me.LayoutControlItem24.Text = "Keterangan"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.EMAIL
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem7.Text = "Email"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TGL_KONTRAK
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem1.Text = "Tgl Kontrak"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.IS_ACTIVE
        Me.LayoutControlItem6.Location = New System.Drawing.Point(58, 808)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.NO_NPWP
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 732)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem14.Text = "No. NPWP"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TOP
        Me.LayoutControlItem5.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem5.CustomizationFormText = "Email"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 770)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem5.Text = "TOP ( Hari )"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkPPN
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 808)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(58, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkSKB
        Me.LayoutControlItem12.Location = New System.Drawing.Point(127, 808)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(96, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.MASA_BERLAKU_SKB
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem18.CustomizationFormText = "Tgl Kontrak"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 832)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(345, 38)
        Me.LayoutControlItem18.Text = "Masa Berlaku SKB"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(223, 808)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(122, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.tombol_simpan_rev
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem15.Text = "Layout Tombol Simpan"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.tombol_new_rev
        Me.LayoutControlItem13.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(96, 40)
        Me.LayoutControlItem13.Text = "Layout Tombol New"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.tombol_refresh_rev
        Me.LayoutControlItem11.Location = New System.Drawing.Point(195, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(113, 40)
        Me.LayoutControlItem11.Text = "Layout Tombol Refresh"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.tombol_save_layout_rev
        Me.LayoutControlItem10.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem10.Text = "Layout Tombol Save Layout"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.tombol_reset_layout_rev
        Me.LayoutControlItem9.Location = New System.Drawing.Point(414, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem9.Text = "Layout Tombol Reset Layout"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.D1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(369, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1478, 894)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(524, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1323, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_hapus, Me.tombol_edit})
        Me.BM.MaxItemId = 53
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemTextEdit2, Me.RepositoryItemComboBox1})
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Hapus"
        Me.tombol_hapus.Id = 44
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        '
        'tombol_edit
        '
        Me.tombol_edit.Caption = "Edit"
        Me.tombol_edit.Id = 52
        Me.tombol_edit.ImageOptions.Image = CType(resources.GetObject("tombol_edit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_edit.ImageOptions.LargeImage = CType(resources.GetObject("tombol_edit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_edit.Name = "tombol_edit"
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
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'VendorMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1867, 954)
        Me.Controls.Add(Me.LC)
        Me.Name = "VendorMaster"
        Me.Text = "VendorMaster"
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.chkSKB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPPN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_NPWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMAIL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_FAX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_TELP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACT_PERSON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ALAMAT_SUPPLIER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_SUPPLIER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_KONTRAK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TGL_KONTRAK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IS_ACTIVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MASA_BERLAKU_SKB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MASA_BERLAKU_SKB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Group_Input_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkSKB As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPPN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NO_NPWP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EMAIL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NO_FAX As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NO_TELP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CONTACT_PERSON As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ALAMAT_SUPPLIER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NAMA_SUPPLIER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tombol_reset_layout_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_save_layout_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_refresh_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_new_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_simpan_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KETERANGAN As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TGL_KONTRAK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents IS_ACTIVE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TOP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MASA_BERLAKU_SKB As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Layout_Group_Input_Data As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_edit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
