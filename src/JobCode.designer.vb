<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JobCode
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JobCode))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.tombol_hapus_d1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.tombol_edit_d1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.KODE3 = New DevExpress.XtraEditors.TextEdit()
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_hapus_d2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_edit_d2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.KODE2 = New DevExpress.XtraEditors.TextEdit()
        Me.KETERANGAN = New DevExpress.XtraEditors.TextEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_hapus_d1r = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_edit_d1r = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_tambah = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.tombol_new_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_simpan_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.KODE = New DevExpress.XtraEditors.TextEdit()
        Me.KODE1 = New DevExpress.XtraEditors.TextEdit()
        Me.KETERANGAN1 = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_simpan_rev1 = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_new_rev1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.tombol_hapus_d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_edit_d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.KODE3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_hapus_d2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_edit_d2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_hapus_d1r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_edit_d1r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_tambah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KODE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KETERANGAN1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tombol_hapus_d1
        '
        Me.tombol_hapus_d1.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.tombol_hapus_d1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus_d1.Name = "tombol_hapus_d1"
        Me.tombol_hapus_d1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'tombol_edit_d1
        '
        Me.tombol_edit_d1.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.tombol_edit_d1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_edit_d1.Name = "tombol_edit_d1"
        Me.tombol_edit_d1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RepositoryItemButtonEdit3
        '
        Me.RepositoryItemButtonEdit3.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit3.Name = "RepositoryItemButtonEdit3"
        Me.RepositoryItemButtonEdit3.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LC
        '
        Me.LC.Controls.Add(Me.KODE3)
        Me.LC.Controls.Add(Me.D2)
        Me.LC.Controls.Add(Me.KODE2)
        Me.LC.Controls.Add(Me.KETERANGAN)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.tombol_new_rev)
        Me.LC.Controls.Add(Me.tombol_simpan_rev)
        Me.LC.Controls.Add(Me.KODE)
        Me.LC.Controls.Add(Me.KODE1)
        Me.LC.Controls.Add(Me.KETERANGAN1)
        Me.LC.Controls.Add(Me.tombol_simpan_rev1)
        Me.LC.Controls.Add(Me.tombol_new_rev1)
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
        Me.LC.Size = New System.Drawing.Size(1375, 953)
        Me.LC.TabIndex = 86
        Me.LC.Text = "LayoutControl1"
        '
        'KODE3
        '
        Me.KODE3.EditValue = ""
        Me.KODE3.EnterMoveNextControl = True
        Me.KODE3.Location = New System.Drawing.Point(626, 83)
        Me.KODE3.Name = "KODE3"
        Me.KODE3.Properties.AdvancedModeOptions.Label = "Code"
        Me.KODE3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.KODE3.Properties.MaxLength = 10
        Me.KODE3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE3.Size = New System.Drawing.Size(557, 34)
        Me.KODE3.StyleController = Me.LC
        Me.KODE3.TabIndex = 677
        '
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(626, 199)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus_d2, Me.tombol_edit_d2})
        Me.D2.Size = New System.Drawing.Size(557, 730)
        Me.D2.TabIndex = 676
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View})
        '
        'D2View
        '
        Me.D2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.ShowAutoFilterRow = True
        Me.D2View.OptionsView.ShowFooter = True
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Code"
        Me.GridColumn3.FieldName = "kode"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Job Description"
        Me.GridColumn4.FieldName = "keterangan"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 154
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Delete"
        Me.GridColumn5.ColumnEdit = Me.tombol_hapus_d2
        Me.GridColumn5.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn5.ImageOptions.Image = CType(resources.GetObject("GridColumn5.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn5.MaxWidth = 50
        Me.GridColumn5.MinWidth = 50
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 50
        '
        'tombol_hapus_d2
        '
        Me.tombol_hapus_d2.AutoHeight = False
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.tombol_hapus_d2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus_d2.Name = "tombol_hapus_d2"
        Me.tombol_hapus_d2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Edit"
        Me.GridColumn6.ColumnEdit = Me.tombol_edit_d2
        Me.GridColumn6.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn6.ImageOptions.Image = CType(resources.GetObject("GridColumn6.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn6.MaxWidth = 50
        Me.GridColumn6.MinWidth = 50
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 50
        '
        'tombol_edit_d2
        '
        Me.tombol_edit_d2.AutoHeight = False
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.tombol_edit_d2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_edit_d2.Name = "tombol_edit_d2"
        Me.tombol_edit_d2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'KODE2
        '
        Me.KODE2.EditValue = ""
        Me.KODE2.Enabled = False
        Me.KODE2.EnterMoveNextControl = True
        Me.KODE2.Location = New System.Drawing.Point(753, 12)
        Me.KODE2.Name = "KODE2"
        Me.KODE2.Properties.AdvancedModeOptions.Label = "Job Description"
        Me.KODE2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE2.Size = New System.Drawing.Size(442, 34)
        Me.KODE2.StyleController = Me.LC
        Me.KODE2.TabIndex = 675
        '
        'KETERANGAN
        '
        Me.KETERANGAN.EditValue = ""
        Me.KETERANGAN.EnterMoveNextControl = True
        Me.KETERANGAN.Location = New System.Drawing.Point(24, 83)
        Me.KETERANGAN.Name = "KETERANGAN"
        Me.KETERANGAN.Properties.AdvancedModeOptions.Label = "Job Description"
        Me.KETERANGAN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN.Size = New System.Drawing.Size(574, 34)
        Me.KETERANGAN.StyleController = Me.LC
        Me.KETERANGAN.TabIndex = 673
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(24, 161)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_tambah, Me.tombol_hapus_d1r, Me.tombol_edit_d1r})
        Me.D1.Size = New System.Drawing.Size(574, 768)
        Me.D1.TabIndex = 575
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn1, Me.GridColumn2, Me.GridColumn7})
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
        Me.GridColumn13.VisibleIndex = 3
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Job Description"
        Me.GridColumn14.FieldName = "keterangan"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        Me.GridColumn14.Width = 154
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Delete"
        Me.GridColumn1.ColumnEdit = Me.tombol_hapus_d1r
        Me.GridColumn1.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn1.ImageOptions.Image = CType(resources.GetObject("GridColumn1.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn1.MaxWidth = 50
        Me.GridColumn1.MinWidth = 50
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'tombol_hapus_d1r
        '
        Me.tombol_hapus_d1r.AutoHeight = False
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        Me.tombol_hapus_d1r.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus_d1r.Name = "tombol_hapus_d1r"
        Me.tombol_hapus_d1r.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Edit"
        Me.GridColumn2.ColumnEdit = Me.tombol_edit_d1r
        Me.GridColumn2.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn2.ImageOptions.Image = CType(resources.GetObject("GridColumn2.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn2.MaxWidth = 50
        Me.GridColumn2.MinWidth = 50
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 50
        '
        'tombol_edit_d1r
        '
        Me.tombol_edit_d1r.AutoHeight = False
        EditorButtonImageOptions7.Image = CType(resources.GetObject("EditorButtonImageOptions7.Image"), System.Drawing.Image)
        Me.tombol_edit_d1r.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_edit_d1r.Name = "tombol_edit_d1r"
        Me.tombol_edit_d1r.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Insert Job Detail"
        Me.GridColumn7.ColumnEdit = Me.tombol_tambah
        Me.GridColumn7.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn7.ImageOptions.Image = CType(resources.GetObject("GridColumn7.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn7.MaxWidth = 50
        Me.GridColumn7.MinWidth = 50
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 50
        '
        'tombol_tambah
        '
        Me.tombol_tambah.AutoHeight = False
        EditorButtonImageOptions8.Image = CType(resources.GetObject("EditorButtonImageOptions8.Image"), System.Drawing.Image)
        Me.tombol_tambah.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_tambah.Name = "tombol_tambah"
        Me.tombol_tambah.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'tombol_new_rev
        '
        Me.tombol_new_rev.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev.Location = New System.Drawing.Point(313, 121)
        Me.tombol_new_rev.Name = "tombol_new_rev"
        Me.tombol_new_rev.Size = New System.Drawing.Size(285, 36)
        Me.tombol_new_rev.StyleController = Me.LC
        Me.tombol_new_rev.TabIndex = 561
        Me.tombol_new_rev.Text = "New"
        '
        'tombol_simpan_rev
        '
        Me.tombol_simpan_rev.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_rev.Location = New System.Drawing.Point(24, 121)
        Me.tombol_simpan_rev.Name = "tombol_simpan_rev"
        Me.tombol_simpan_rev.Size = New System.Drawing.Size(285, 36)
        Me.tombol_simpan_rev.StyleController = Me.LC
        Me.tombol_simpan_rev.TabIndex = 559
        Me.tombol_simpan_rev.Text = "Save"
        '
        'KODE
        '
        Me.KODE.EditValue = ""
        Me.KODE.EnterMoveNextControl = True
        Me.KODE.Location = New System.Drawing.Point(24, 45)
        Me.KODE.Name = "KODE"
        Me.KODE.Properties.AdvancedModeOptions.Label = "Code"
        Me.KODE.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.KODE.Properties.MaxLength = 10
        Me.KODE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE.Size = New System.Drawing.Size(574, 34)
        Me.KODE.StyleController = Me.LC
        Me.KODE.TabIndex = 566
        '
        'KODE1
        '
        Me.KODE1.EditValue = ""
        Me.KODE1.Enabled = False
        Me.KODE1.EnterMoveNextControl = True
        Me.KODE1.Location = New System.Drawing.Point(614, 12)
        Me.KODE1.Name = "KODE1"
        Me.KODE1.Properties.AdvancedModeOptions.Label = "Code"
        Me.KODE1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.KODE1.Properties.MaxLength = 10
        Me.KODE1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KODE1.Size = New System.Drawing.Size(135, 34)
        Me.KODE1.StyleController = Me.LC
        Me.KODE1.TabIndex = 566
        '
        'KETERANGAN1
        '
        Me.KETERANGAN1.EditValue = ""
        Me.KETERANGAN1.EnterMoveNextControl = True
        Me.KETERANGAN1.Location = New System.Drawing.Point(626, 121)
        Me.KETERANGAN1.Name = "KETERANGAN1"
        Me.KETERANGAN1.Properties.AdvancedModeOptions.Label = "Job Detail Description"
        Me.KETERANGAN1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN1.Size = New System.Drawing.Size(557, 34)
        Me.KETERANGAN1.StyleController = Me.LC
        Me.KETERANGAN1.TabIndex = 673
        '
        'tombol_simpan_rev1
        '
        Me.tombol_simpan_rev1.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_rev1.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_rev1.Location = New System.Drawing.Point(626, 159)
        Me.tombol_simpan_rev1.Name = "tombol_simpan_rev1"
        Me.tombol_simpan_rev1.Size = New System.Drawing.Size(276, 36)
        Me.tombol_simpan_rev1.StyleController = Me.LC
        Me.tombol_simpan_rev1.TabIndex = 559
        Me.tombol_simpan_rev1.Text = "Save"
        '
        'tombol_new_rev1
        '
        Me.tombol_new_rev1.ImageOptions.Image = CType(resources.GetObject("tombol_new_rev1.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_new_rev1.Location = New System.Drawing.Point(906, 159)
        Me.tombol_new_rev1.Name = "tombol_new_rev1"
        Me.tombol_new_rev1.Size = New System.Drawing.Size(277, 36)
        Me.tombol_new_rev1.StyleController = Me.LC
        Me.tombol_new_rev1.TabIndex = 561
        Me.tombol_new_rev1.Text = "New"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.EmptySpaceItem1, Me.LayoutControlGroup3, Me.LayoutControlItem3, Me.LayoutControlItem8})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1375, 953)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(602, 933)
        Me.LayoutControlGroup1.Text = "Job Code"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.D1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(578, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(578, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(578, 772)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Layout Grid"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.KODE
        Me.LayoutControlItem16.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem16.CustomizationFormText = "Kode"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(578, 38)
        Me.LayoutControlItem16.Text = "Kode"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.KETERANGAN
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(578, 38)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.tombol_simpan_rev
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(289, 40)
        Me.LayoutControlItem15.Text = "Layout Tombol Simpan"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.tombol_new_rev
        Me.LayoutControlItem13.Location = New System.Drawing.Point(289, 76)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(289, 40)
        Me.LayoutControlItem13.Text = "Layout Tombol New"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(1187, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(168, 933)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Job Code"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem1, Me.LayoutControlItem9})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(602, 38)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 3
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(585, 895)
        Me.LayoutControlGroup3.Text = "Job Code Detail"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.KETERANGAN1
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(561, 38)
        Me.LayoutControlItem4.Text = "LayoutControlItem5"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.tombol_simpan_rev1
        Me.LayoutControlItem6.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem6.CustomizationFormText = "Layout Tombol Simpan"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(280, 40)
        Me.LayoutControlItem6.Text = "Layout Tombol Simpan"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.tombol_new_rev1
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem7.CustomizationFormText = "Layout Tombol New"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(280, 76)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(281, 40)
        Me.LayoutControlItem7.Text = "Layout Tombol New"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.D2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(561, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(561, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(561, 734)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.KODE3
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(561, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.KODE1
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem3.CustomizationFormText = "Kode"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(602, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(139, 38)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Kode"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.KODE2
        Me.LayoutControlItem8.Location = New System.Drawing.Point(741, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(446, 38)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'JobCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1375, 953)
        Me.Controls.Add(Me.LC)
        Me.Name = "JobCode"
        Me.Text = "JobCode"
        CType(Me.tombol_hapus_d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_edit_d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.KODE3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_hapus_d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_edit_d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_hapus_d1r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_edit_d1r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_tambah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KODE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents KETERANGAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_new_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_simpan_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents KODE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KETERANGAN1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tombol_simpan_rev1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_new_rev1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KODE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents D2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_hapus_d2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_edit_d2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents KODE3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_hapus_d1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents tombol_edit_d1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents tombol_tambah As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents tombol_hapus_d1r As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents tombol_edit_d1r As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
