<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EQSet1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EQSet1))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tombol_new_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.KETERANGAN = New DevExpress.XtraEditors.TextEdit()
        Me.TOMBOL_SIMPAN_LIST = New DevExpress.XtraEditors.SimpleButton()
        Me.KODE = New DevExpress.XtraEditors.TextEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TOMBOL_SIMPAN_DESC = New DevExpress.XtraEditors.SimpleButton()
        Me.TABLE_NAME = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.DESCRIPTION = New DevExpress.XtraEditors.TextEdit()
        Me.EQ_CLASS1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_edit = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TABLE_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESCRIPTION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ_CLASS1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tombol_new_rev)
        Me.LayoutControl1.Controls.Add(Me.KETERANGAN)
        Me.LayoutControl1.Controls.Add(Me.TOMBOL_SIMPAN_LIST)
        Me.LayoutControl1.Controls.Add(Me.KODE)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.TOMBOL_SIMPAN_DESC)
        Me.LayoutControl1.Controls.Add(Me.TABLE_NAME)
        Me.LayoutControl1.Controls.Add(Me.DESCRIPTION)
        Me.LayoutControl1.Controls.Add(Me.EQ_CLASS1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1317, 855)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tombol_new_rev
        '
        Me.tombol_new_rev.AutoWidthInLayoutControl = True
        Me.tombol_new_rev.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev.Location = New System.Drawing.Point(627, 130)
        Me.tombol_new_rev.Name = "tombol_new_rev"
        Me.tombol_new_rev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_new_rev.Size = New System.Drawing.Size(63, 36)
        Me.tombol_new_rev.StyleController = Me.LayoutControl1
        Me.tombol_new_rev.TabIndex = 851
        Me.tombol_new_rev.TabStop = False
        Me.tombol_new_rev.Text = "New"
        '
        'KETERANGAN
        '
        Me.KETERANGAN.EditValue = ""
        Me.KETERANGAN.EnterMoveNextControl = True
        Me.KETERANGAN.Location = New System.Drawing.Point(164, 130)
        Me.KETERANGAN.Name = "KETERANGAN"
        Me.KETERANGAN.Properties.AdvancedModeOptions.Label = "Description"
        Me.KETERANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN.Size = New System.Drawing.Size(333, 34)
        Me.KETERANGAN.StyleController = Me.LayoutControl1
        Me.KETERANGAN.TabIndex = 850
        '
        'TOMBOL_SIMPAN_LIST
        '
        Me.TOMBOL_SIMPAN_LIST.AutoWidthInLayoutControl = True
        Me.TOMBOL_SIMPAN_LIST.ImageOptions.Image = CType(resources.GetObject("TOMBOL_SIMPAN_LIST.ImageOptions.Image"), System.Drawing.Image)
        Me.TOMBOL_SIMPAN_LIST.Location = New System.Drawing.Point(501, 130)
        Me.TOMBOL_SIMPAN_LIST.Name = "TOMBOL_SIMPAN_LIST"
        Me.TOMBOL_SIMPAN_LIST.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.TOMBOL_SIMPAN_LIST.Size = New System.Drawing.Size(122, 36)
        Me.TOMBOL_SIMPAN_LIST.StyleController = Me.LayoutControl1
        Me.TOMBOL_SIMPAN_LIST.TabIndex = 848
        Me.TOMBOL_SIMPAN_LIST.Text = "Save List Setting"
        '
        'KODE
        '
        Me.KODE.EditValue = ""
        Me.KODE.EnterMoveNextControl = True
        Me.KODE.Location = New System.Drawing.Point(24, 130)
        Me.KODE.Name = "KODE"
        Me.KODE.Properties.AdvancedModeOptions.Label = "Code"
        Me.KODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.KODE.Properties.MaxLength = 10
        Me.KODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE.Size = New System.Drawing.Size(136, 34)
        Me.KODE.StyleController = Me.LayoutControl1
        Me.KODE.TabIndex = 849
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(24, 170)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1269, 661)
        Me.D1.TabIndex = 847
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14})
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
        Me.GridColumn13.Caption = "Code"
        Me.GridColumn13.FieldName = "kode"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Description"
        Me.GridColumn14.FieldName = "keterangan"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 154
        '
        'TOMBOL_SIMPAN_DESC
        '
        Me.TOMBOL_SIMPAN_DESC.AutoWidthInLayoutControl = True
        Me.TOMBOL_SIMPAN_DESC.ImageOptions.Image = CType(resources.GetObject("TOMBOL_SIMPAN_DESC.ImageOptions.Image"), System.Drawing.Image)
        Me.TOMBOL_SIMPAN_DESC.Location = New System.Drawing.Point(690, 45)
        Me.TOMBOL_SIMPAN_DESC.Name = "TOMBOL_SIMPAN_DESC"
        Me.TOMBOL_SIMPAN_DESC.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.TOMBOL_SIMPAN_DESC.Size = New System.Drawing.Size(159, 36)
        Me.TOMBOL_SIMPAN_DESC.StyleController = Me.LayoutControl1
        Me.TOMBOL_SIMPAN_DESC.TabIndex = 846
        Me.TOMBOL_SIMPAN_DESC.Text = "Save Description Setting"
        '
        'TABLE_NAME
        '
        Me.TABLE_NAME.Location = New System.Drawing.Point(336, 45)
        Me.TABLE_NAME.Name = "TABLE_NAME"
        Me.TABLE_NAME.Properties.AdvancedModeOptions.Label = "Table Name"
        Me.TABLE_NAME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TABLE_NAME.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.TABLE_NAME.Properties.Items.AddRange(New Object() {"t11", "t12", "t13", "t14", "t15", "t16", "t17", "t18", "t19", "t110", "t111", "t112", "t113", "t114", "t115", "t116", "t117", "t118", "t119", "t120"})
        Me.TABLE_NAME.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TABLE_NAME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TABLE_NAME.Size = New System.Drawing.Size(94, 34)
        Me.TABLE_NAME.StyleController = Me.LayoutControl1
        Me.TABLE_NAME.TabIndex = 845
        '
        'DESCRIPTION
        '
        Me.DESCRIPTION.EnterMoveNextControl = True
        Me.DESCRIPTION.Location = New System.Drawing.Point(434, 45)
        Me.DESCRIPTION.Name = "DESCRIPTION"
        Me.DESCRIPTION.Properties.AdvancedModeOptions.Label = "Description"
        Me.DESCRIPTION.Properties.MaxLength = 50
        Me.DESCRIPTION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESCRIPTION.Size = New System.Drawing.Size(252, 34)
        Me.DESCRIPTION.StyleController = Me.LayoutControl1
        Me.DESCRIPTION.TabIndex = 825
        '
        'EQ_CLASS1
        '
        Me.EQ_CLASS1.EditValue = ""
        Me.EQ_CLASS1.EnterMoveNextControl = True
        Me.EQ_CLASS1.Location = New System.Drawing.Point(24, 45)
        Me.EQ_CLASS1.Name = "EQ_CLASS1"
        Me.EQ_CLASS1.Properties.AdvancedModeOptions.Label = "Equipment Class"
        Me.EQ_CLASS1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQ_CLASS1.Properties.Appearance.Options.UseFont = True
        Me.EQ_CLASS1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQ_CLASS1.Properties.NullText = ""
        Me.EQ_CLASS1.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQ_CLASS1.Properties.PopupView = Me.GridView1
        Me.EQ_CLASS1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQ_CLASS1.Size = New System.Drawing.Size(308, 34)
        Me.EQ_CLASS1.StyleController = Me.LayoutControl1
        Me.EQ_CLASS1.TabIndex = 823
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
        Me.GridColumn17.Caption = "Equipment Class"
        Me.GridColumn17.FieldName = "keterangan"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1317, 855)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem22, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1297, 85)
        Me.LayoutControlGroup1.Text = "Description Setting"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.EQ_CLASS1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(312, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(312, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.TABLE_NAME
        Me.LayoutControlItem22.Location = New System.Drawing.Point(312, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(98, 38)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(98, 38)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(98, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.DESCRIPTION
        Me.LayoutControlItem2.Location = New System.Drawing.Point(410, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(256, 38)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(256, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(256, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TOMBOL_SIMPAN_DESC
        Me.LayoutControlItem3.Location = New System.Drawing.Point(666, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(163, 40)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(829, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(444, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem8})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1297, 750)
        Me.LayoutControlGroup2.Text = "List Setting"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.D1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1273, 665)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.KODE
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(140, 38)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(140, 38)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(140, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.KETERANGAN
        Me.LayoutControlItem5.Location = New System.Drawing.Point(140, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(337, 38)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(337, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(337, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TOMBOL_SIMPAN_LIST
        Me.LayoutControlItem6.Location = New System.Drawing.Point(477, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(670, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(603, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.tombol_new_rev
        Me.LayoutControlItem8.Location = New System.Drawing.Point(603, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(67, 40)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_edit, Me.tombol_hapus})
        Me.BM.MaxItemId = 52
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
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'EQSet1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1317, 855)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "EQSet1"
        Me.Text = "EQSet1"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TABLE_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESCRIPTION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ_CLASS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EQ_CLASS1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DESCRIPTION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TABLE_NAME As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TOMBOL_SIMPAN_DESC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Private WithEvents tombol_edit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents KETERANGAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TOMBOL_SIMPAN_LIST As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tombol_new_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
