<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WOCariMaterial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WOCariMaterial))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tombol_submit = New DevExpress.XtraEditors.SimpleButton()
        Me.PART_NUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GBarang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_tambah = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.KODE_BARANG = New DevExpress.XtraEditors.TextEdit()
        Me.NAMA_BARANG = New DevExpress.XtraEditors.TextEdit()
        Me.QTY = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PART_NUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_tambah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tombol_submit)
        Me.LayoutControl1.Controls.Add(Me.PART_NUMBER)
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.KODE_BARANG)
        Me.LayoutControl1.Controls.Add(Me.NAMA_BARANG)
        Me.LayoutControl1.Controls.Add(Me.QTY)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1102, 645)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tombol_submit
        '
        Me.tombol_submit.AutoWidthInLayoutControl = True
        Me.tombol_submit.ImageOptions.Image = CType(resources.GetObject("tombol_submit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_submit.Location = New System.Drawing.Point(805, 12)
        Me.tombol_submit.Name = "tombol_submit"
        Me.tombol_submit.Size = New System.Drawing.Size(74, 36)
        Me.tombol_submit.StyleController = Me.LayoutControl1
        Me.tombol_submit.TabIndex = 690
        Me.tombol_submit.Text = "Submit"
        '
        'PART_NUMBER
        '
        Me.PART_NUMBER.Enabled = False
        Me.PART_NUMBER.Location = New System.Drawing.Point(549, 12)
        Me.PART_NUMBER.Name = "PART_NUMBER"
        Me.PART_NUMBER.Properties.AdvancedModeOptions.Label = "Part Number"
        Me.PART_NUMBER.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PART_NUMBER.Properties.Appearance.Options.UseFont = True
        Me.PART_NUMBER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PART_NUMBER.Size = New System.Drawing.Size(153, 34)
        Me.PART_NUMBER.StyleController = Me.LayoutControl1
        Me.PART_NUMBER.TabIndex = 689
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(12, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_tambah})
        Me.D1.Size = New System.Drawing.Size(1078, 581)
        Me.D1.TabIndex = 687
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GBarang, Me.GridColumn3, Me.GridColumn7, Me.GridColumn9, Me.GridColumn2, Me.GridColumn4, Me.GridColumn8, Me.GridColumn5})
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
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 118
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
        Me.GBarang.VisibleIndex = 2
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
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 178
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "UOM"
        Me.GridColumn7.FieldName = "satuan"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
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
        Me.GridColumn9.VisibleIndex = 5
        Me.GridColumn9.Width = 97
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Part Number"
        Me.GridColumn2.FieldName = "part_number"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 6
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Mnemonic"
        Me.GridColumn4.FieldName = "mnemonic"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 7
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Description"
        Me.GridColumn8.FieldName = "keterangan"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 8
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Chosee Material"
        Me.GridColumn5.ColumnEdit = Me.tombol_tambah
        Me.GridColumn5.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn5.ImageOptions.Image = CType(resources.GetObject("GridColumn5.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn5.MaxWidth = 50
        Me.GridColumn5.MinWidth = 50
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 50
        '
        'tombol_tambah
        '
        Me.tombol_tambah.AutoHeight = False
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.tombol_tambah.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_tambah.Name = "tombol_tambah"
        Me.tombol_tambah.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'KODE_BARANG
        '
        Me.KODE_BARANG.Enabled = False
        Me.KODE_BARANG.Location = New System.Drawing.Point(12, 12)
        Me.KODE_BARANG.Name = "KODE_BARANG"
        Me.KODE_BARANG.Properties.AdvancedModeOptions.Label = "Item Master Code"
        Me.KODE_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KODE_BARANG.Properties.Appearance.Options.UseFont = True
        Me.KODE_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE_BARANG.Size = New System.Drawing.Size(134, 34)
        Me.KODE_BARANG.StyleController = Me.LayoutControl1
        Me.KODE_BARANG.TabIndex = 685
        '
        'NAMA_BARANG
        '
        Me.NAMA_BARANG.Enabled = False
        Me.NAMA_BARANG.Location = New System.Drawing.Point(150, 12)
        Me.NAMA_BARANG.Name = "NAMA_BARANG"
        Me.NAMA_BARANG.Properties.AdvancedModeOptions.Label = "Item Master"
        Me.NAMA_BARANG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NAMA_BARANG.Properties.Appearance.Options.UseFont = True
        Me.NAMA_BARANG.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.NAMA_BARANG.Size = New System.Drawing.Size(395, 34)
        Me.NAMA_BARANG.StyleController = Me.LayoutControl1
        Me.NAMA_BARANG.TabIndex = 686
        '
        'QTY
        '
        Me.QTY.EditValue = "0"
        Me.QTY.Location = New System.Drawing.Point(706, 12)
        Me.QTY.Name = "QTY"
        Me.QTY.Properties.AdvancedModeOptions.Label = "QTY"
        Me.QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY.Properties.Appearance.Options.UseFont = True
        Me.QTY.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QTY.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.QTY.Properties.MaskSettings.Set("mask", "n0")
        Me.QTY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.QTY.Size = New System.Drawing.Size(95, 34)
        Me.QTY.StyleController = Me.LayoutControl1
        Me.QTY.TabIndex = 688
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1102, 645)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.D1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1082, 585)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.KODE_BARANG
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(138, 38)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(138, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(871, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(211, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.NAMA_BARANG
        Me.LayoutControlItem5.Location = New System.Drawing.Point(138, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(399, 38)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(399, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(399, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PART_NUMBER
        Me.LayoutControlItem2.Location = New System.Drawing.Point(537, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(157, 38)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(157, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(157, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.QTY
        Me.LayoutControlItem6.Location = New System.Drawing.Point(694, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(99, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(99, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tombol_submit
        Me.LayoutControlItem1.Location = New System.Drawing.Point(793, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'WOCariMaterial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1102, 645)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WOCariMaterial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Material"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PART_NUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_tambah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMA_BARANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents tombol_submit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PART_NUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GBarang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_tambah As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents KODE_BARANG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NAMA_BARANG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
