<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomReport))
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_edit_report = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_default_report = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_edit_query = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.tombol_simpan = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tombol_simpan_query = New DevExpress.XtraEditors.SimpleButton()
        Me.MMQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.REFF_TABLE = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NAMA_REPORT = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.MMQuery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REFF_TABLE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_REPORT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(12, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(566, 962)
        Me.D1.TabIndex = 576
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[True]
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Reff Table"
        Me.GridColumn14.FieldName = "reff_table"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 154
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Default System"
        Me.GridColumn1.FieldName = "asli"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 128
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Description"
        Me.GridColumn2.FieldName = "keterangan"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 118
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Default Print"
        Me.GridColumn3.FieldName = "utama"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_edit_report, Me.tombol_hapus, Me.tombol_default_report, Me.tombol_edit_query})
        Me.BM.MaxItemId = 55
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit3, Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit4, Me.RepositoryItemComboBox2})
        '
        'tombol_edit_report
        '
        Me.tombol_edit_report.Caption = "Edit Custom Report"
        Me.tombol_edit_report.Id = 43
        Me.tombol_edit_report.ImageOptions.Image = CType(resources.GetObject("tombol_edit_report.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_edit_report.ImageOptions.LargeImage = CType(resources.GetObject("tombol_edit_report.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_edit_report.Name = "tombol_edit_report"
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Delete Custom Report"
        Me.tombol_hapus.Id = 44
        Me.tombol_hapus.ImageOptions.Image = CType(resources.GetObject("tombol_hapus.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_hapus.ImageOptions.LargeImage = CType(resources.GetObject("tombol_hapus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_hapus.Name = "tombol_hapus"
        '
        'tombol_default_report
        '
        Me.tombol_default_report.Caption = "Set To Default"
        Me.tombol_default_report.Id = 53
        Me.tombol_default_report.ImageOptions.Image = CType(resources.GetObject("tombol_default_report.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_default_report.ImageOptions.LargeImage = CType(resources.GetObject("tombol_default_report.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_default_report.Name = "tombol_default_report"
        '
        'tombol_edit_query
        '
        Me.tombol_edit_query.Caption = "Edit Query"
        Me.tombol_edit_query.Id = 54
        Me.tombol_edit_query.ImageOptions.Image = CType(resources.GetObject("tombol_edit_query.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_edit_query.ImageOptions.LargeImage = CType(resources.GetObject("tombol_edit_query.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_edit_query.Name = "tombol_edit_query"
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
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit_report), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_default_report), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit_query)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'tombol_simpan
        '
        Me.tombol_simpan.AutoWidthInLayoutControl = True
        Me.tombol_simpan.ImageOptions.Image = CType(resources.GetObject("tombol_simpan.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan.Location = New System.Drawing.Point(472, 12)
        Me.tombol_simpan.Name = "tombol_simpan"
        Me.tombol_simpan.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_simpan.Size = New System.Drawing.Size(230, 36)
        Me.tombol_simpan.StyleController = Me.LayoutControl1
        Me.tombol_simpan.TabIndex = 859
        Me.tombol_simpan.Text = "Design Report ( Auto Save Afer Close )"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan_query)
        Me.LayoutControl1.Controls.Add(Me.MMQuery)
        Me.LayoutControl1.Controls.Add(Me.REFF_TABLE)
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.NAMA_REPORT)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 23)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1449, 1026)
        Me.LayoutControl1.TabIndex = 861
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tombol_simpan_query
        '
        Me.tombol_simpan_query.AutoWidthInLayoutControl = True
        Me.tombol_simpan_query.Enabled = False
        Me.tombol_simpan_query.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_query.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_query.Location = New System.Drawing.Point(706, 12)
        Me.tombol_simpan_query.Name = "tombol_simpan_query"
        Me.tombol_simpan_query.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_simpan_query.Size = New System.Drawing.Size(99, 36)
        Me.tombol_simpan_query.StyleController = Me.LayoutControl1
        Me.tombol_simpan_query.TabIndex = 864
        Me.tombol_simpan_query.Text = "Save Query"
        '
        'MMQuery
        '
        Me.MMQuery.EditValue = ""
        Me.MMQuery.Enabled = False
        Me.MMQuery.Location = New System.Drawing.Point(582, 52)
        Me.MMQuery.MenuManager = Me.BM
        Me.MMQuery.Name = "MMQuery"
        Me.MMQuery.Properties.AdvancedModeOptions.Label = "Custom Query"
        Me.MMQuery.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MMQuery.Properties.Appearance.Options.UseFont = True
        Me.MMQuery.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.MMQuery.Size = New System.Drawing.Size(855, 962)
        Me.MMQuery.StyleController = Me.LayoutControl1
        Me.MMQuery.TabIndex = 862
        '
        'REFF_TABLE
        '
        Me.REFF_TABLE.EditValue = ""
        Me.REFF_TABLE.Location = New System.Drawing.Point(12, 12)
        Me.REFF_TABLE.Name = "REFF_TABLE"
        Me.REFF_TABLE.Properties.AdvancedModeOptions.Label = "Reference Table"
        Me.REFF_TABLE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REFF_TABLE.Properties.Appearance.Options.UseFont = True
        Me.REFF_TABLE.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REFF_TABLE.Properties.AppearanceDropDown.Options.UseFont = True
        Me.REFF_TABLE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REFF_TABLE.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.REFF_TABLE.Properties.Items.AddRange(New Object() {"Purchase Requisition", "Purchase Order"})
        Me.REFF_TABLE.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.REFF_TABLE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.REFF_TABLE.Size = New System.Drawing.Size(160, 34)
        Me.REFF_TABLE.StyleController = Me.LayoutControl1
        Me.REFF_TABLE.TabIndex = 862
        '
        'NAMA_REPORT
        '
        Me.NAMA_REPORT.Location = New System.Drawing.Point(176, 12)
        Me.NAMA_REPORT.MenuManager = Me.BM
        Me.NAMA_REPORT.Name = "NAMA_REPORT"
        Me.NAMA_REPORT.Properties.AdvancedModeOptions.Label = "Report Name"
        Me.NAMA_REPORT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.NAMA_REPORT.Size = New System.Drawing.Size(292, 34)
        Me.NAMA_REPORT.StyleController = Me.LayoutControl1
        Me.NAMA_REPORT.TabIndex = 863
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1449, 1026)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.D1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(570, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(570, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(570, 966)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.REFF_TABLE
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(164, 38)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(164, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.NAMA_REPORT
        Me.LayoutControlItem1.Location = New System.Drawing.Point(164, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(296, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(296, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(296, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.tombol_simpan
        Me.LayoutControlItem2.Location = New System.Drawing.Point(460, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(234, 40)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.MMQuery
        Me.LayoutControlItem5.Location = New System.Drawing.Point(570, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(859, 966)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(797, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(632, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.tombol_simpan_query
        Me.LayoutControlItem6.Location = New System.Drawing.Point(694, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(103, 40)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LayoutControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1453, 1051)
        Me.GroupControl1.TabIndex = 861
        '
        'CustomReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1453, 1051)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "CustomReport"
        Me.Text = "CustomReport"
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.MMQuery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REFF_TABLE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_REPORT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Private WithEvents tombol_edit_report As DevExpress.XtraBars.BarButtonItem
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_default_report As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents tombol_simpan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents REFF_TABLE As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NAMA_REPORT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MMQuery As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_simpan_query As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_edit_query As DevExpress.XtraBars.BarButtonItem
End Class
