<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperatingStatisticProfile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OperatingStatisticProfile))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.tombol_simpan = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.MAX_STATISTIC = New DevExpress.XtraEditors.TextEdit()
        Me.DIRECT_INFERRED = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MAX_DAYS = New DevExpress.XtraEditors.TextEdit()
        Me.DAYS_FOR_AVERAGE = New DevExpress.XtraEditors.TextEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_hapus = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tombol_primary = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.STATISTIC_TYPE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EGI = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.MAX_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIRECT_INFERRED.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAX_DAYS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DAYS_FOR_AVERAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_hapus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tombol_primary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STATISTIC_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EGI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tombol_simpan
        '
        Me.tombol_simpan.AutoWidthInLayoutControl = True
        Me.tombol_simpan.ImageOptions.Image = CType(resources.GetObject("tombol_simpan.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan.Location = New System.Drawing.Point(1091, 12)
        Me.tombol_simpan.Name = "tombol_simpan"
        Me.tombol_simpan.Size = New System.Drawing.Size(66, 36)
        Me.tombol_simpan.StyleController = Me.LayoutControl2
        Me.tombol_simpan.TabIndex = 899
        Me.tombol_simpan.Text = "Save"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.MAX_STATISTIC)
        Me.LayoutControl2.Controls.Add(Me.DIRECT_INFERRED)
        Me.LayoutControl2.Controls.Add(Me.MAX_DAYS)
        Me.LayoutControl2.Controls.Add(Me.tombol_simpan)
        Me.LayoutControl2.Controls.Add(Me.DAYS_FOR_AVERAGE)
        Me.LayoutControl2.Controls.Add(Me.D1)
        Me.LayoutControl2.Controls.Add(Me.STATISTIC_TYPE)
        Me.LayoutControl2.Controls.Add(Me.EGI)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(1311, 797)
        Me.LayoutControl2.TabIndex = 901
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'MAX_STATISTIC
        '
        Me.MAX_STATISTIC.EditValue = ""
        Me.MAX_STATISTIC.EnterMoveNextControl = True
        Me.MAX_STATISTIC.Location = New System.Drawing.Point(920, 12)
        Me.MAX_STATISTIC.Name = "MAX_STATISTIC"
        Me.MAX_STATISTIC.Properties.AdvancedModeOptions.Label = "Max Statistic Value Per Day"
        Me.MAX_STATISTIC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.MAX_STATISTIC.Properties.MaskSettings.Set("mask", "n2")
        Me.MAX_STATISTIC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAX_STATISTIC.Properties.UseMaskAsDisplayFormat = True
        Me.MAX_STATISTIC.Size = New System.Drawing.Size(167, 34)
        Me.MAX_STATISTIC.StyleController = Me.LayoutControl2
        Me.MAX_STATISTIC.TabIndex = 906
        '
        'DIRECT_INFERRED
        '
        Me.DIRECT_INFERRED.EnterMoveNextControl = True
        Me.DIRECT_INFERRED.Location = New System.Drawing.Point(566, 12)
        Me.DIRECT_INFERRED.Name = "DIRECT_INFERRED"
        Me.DIRECT_INFERRED.Properties.AdvancedModeOptions.Label = "Direct / Inferred"
        Me.DIRECT_INFERRED.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DIRECT_INFERRED.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.DIRECT_INFERRED.Properties.Items.AddRange(New Object() {"D - Direct", "I - Inferred"})
        Me.DIRECT_INFERRED.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.DIRECT_INFERRED.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DIRECT_INFERRED.Size = New System.Drawing.Size(121, 34)
        Me.DIRECT_INFERRED.StyleController = Me.LayoutControl2
        Me.DIRECT_INFERRED.TabIndex = 905
        '
        'MAX_DAYS
        '
        Me.MAX_DAYS.EditValue = ""
        Me.MAX_DAYS.EnterMoveNextControl = True
        Me.MAX_DAYS.Location = New System.Drawing.Point(811, 12)
        Me.MAX_DAYS.Name = "MAX_DAYS"
        Me.MAX_DAYS.Properties.AdvancedModeOptions.Label = "Maximum Days"
        Me.MAX_DAYS.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.MAX_DAYS.Properties.MaskSettings.Set("mask", "n0")
        Me.MAX_DAYS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MAX_DAYS.Properties.UseMaskAsDisplayFormat = True
        Me.MAX_DAYS.Size = New System.Drawing.Size(105, 34)
        Me.MAX_DAYS.StyleController = Me.LayoutControl2
        Me.MAX_DAYS.TabIndex = 904
        '
        'DAYS_FOR_AVERAGE
        '
        Me.DAYS_FOR_AVERAGE.EditValue = ""
        Me.DAYS_FOR_AVERAGE.EnterMoveNextControl = True
        Me.DAYS_FOR_AVERAGE.Location = New System.Drawing.Point(691, 12)
        Me.DAYS_FOR_AVERAGE.Name = "DAYS_FOR_AVERAGE"
        Me.DAYS_FOR_AVERAGE.Properties.AdvancedModeOptions.Label = "Days for Average"
        Me.DAYS_FOR_AVERAGE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DAYS_FOR_AVERAGE.Properties.MaskSettings.Set("mask", "n0")
        Me.DAYS_FOR_AVERAGE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DAYS_FOR_AVERAGE.Properties.UseMaskAsDisplayFormat = True
        Me.DAYS_FOR_AVERAGE.Size = New System.Drawing.Size(116, 34)
        Me.DAYS_FOR_AVERAGE.StyleController = Me.LayoutControl2
        Me.DAYS_FOR_AVERAGE.TabIndex = 903
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(12, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tombol_hapus, Me.tombol_primary})
        Me.D1.Size = New System.Drawing.Size(1287, 733)
        Me.D1.TabIndex = 897
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn22, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn2, Me.GridColumn3})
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
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Delete"
        Me.GridColumn22.ColumnEdit = Me.tombol_hapus
        Me.GridColumn22.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn22.ImageOptions.Image = CType(resources.GetObject("GridColumn22.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn22.MaxWidth = 50
        Me.GridColumn22.MinWidth = 50
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        Me.GridColumn22.Width = 50
        '
        'tombol_hapus
        '
        Me.tombol_hapus.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.tombol_hapus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_hapus.Name = "tombol_hapus"
        Me.tombol_hapus.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Statistic Type"
        Me.GridColumn4.FieldName = "statistic_type"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Description"
        Me.GridColumn5.FieldName = "description"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Direct / Inferred"
        Me.GridColumn6.FieldName = "di"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Days for Average"
        Me.GridColumn7.FieldName = "days_for_average"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Maximum Days"
        Me.GridColumn8.FieldName = "max_days"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Primary Statistic"
        Me.GridColumn9.FieldName = "primary_statistic"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 7
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Set Primary Statistic"
        Me.GridColumn2.ColumnEdit = Me.tombol_primary
        Me.GridColumn2.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn2.ImageOptions.Image = CType(resources.GetObject("GridColumn2.ImageOptions.Image"), System.Drawing.Image)
        Me.GridColumn2.MaxWidth = 50
        Me.GridColumn2.MinWidth = 50
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 50
        '
        'tombol_primary
        '
        Me.tombol_primary.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.tombol_primary.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.tombol_primary.Name = "tombol_primary"
        Me.tombol_primary.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Max Statistic Per Day"
        Me.GridColumn3.FieldName = "max_statistic"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 8
        '
        'STATISTIC_TYPE
        '
        Me.STATISTIC_TYPE.EditValue = ""
        Me.STATISTIC_TYPE.EnterMoveNextControl = True
        Me.STATISTIC_TYPE.Location = New System.Drawing.Point(425, 12)
        Me.STATISTIC_TYPE.Name = "STATISTIC_TYPE"
        Me.STATISTIC_TYPE.Properties.AdvancedModeOptions.Label = "Statistic Type ( 239 )"
        Me.STATISTIC_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STATISTIC_TYPE.Properties.Appearance.Options.UseFont = True
        Me.STATISTIC_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STATISTIC_TYPE.Properties.NullText = ""
        Me.STATISTIC_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STATISTIC_TYPE.Properties.PopupView = Me.GridView1
        Me.STATISTIC_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STATISTIC_TYPE.Size = New System.Drawing.Size(137, 34)
        Me.STATISTIC_TYPE.StyleController = Me.LayoutControl2
        Me.STATISTIC_TYPE.TabIndex = 900
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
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
        'EGI
        '
        Me.EGI.EditValue = ""
        Me.EGI.EnterMoveNextControl = True
        Me.EGI.Location = New System.Drawing.Point(12, 12)
        Me.EGI.Name = "EGI"
        Me.EGI.Properties.AdvancedModeOptions.Label = "EGI ( 248 )"
        Me.EGI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EGI.Properties.Appearance.Options.UseFont = True
        Me.EGI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EGI.Properties.NullText = ""
        Me.EGI.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EGI.Properties.PopupView = Me.GridView9
        Me.EGI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EGI.Size = New System.Drawing.Size(409, 34)
        Me.EGI.StyleController = Me.LayoutControl2
        Me.EGI.TabIndex = 898
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15})
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView9.OptionsView.ShowAutoFilterRow = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Description"
        Me.GridColumn15.FieldName = "keterangan"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1311, 797)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.EGI
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(413, 38)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(413, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(413, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.STATISTIC_TYPE
        Me.LayoutControlItem3.Location = New System.Drawing.Point(413, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(141, 38)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(141, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(141, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.D1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1291, 737)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(1149, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(142, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.DAYS_FOR_AVERAGE
        Me.LayoutControlItem6.Location = New System.Drawing.Point(679, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(120, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(120, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(120, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.MAX_DAYS
        Me.LayoutControlItem7.Location = New System.Drawing.Point(799, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(109, 38)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(109, 38)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(109, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.tombol_simpan
        Me.LayoutControlItem4.Location = New System.Drawing.Point(1079, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.DIRECT_INFERRED
        Me.LayoutControlItem8.Location = New System.Drawing.Point(554, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(125, 38)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(125, 38)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(125, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.MAX_STATISTIC
        Me.LayoutControlItem5.Location = New System.Drawing.Point(908, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(171, 38)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(171, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(171, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'OperatingStatisticProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1311, 797)
        Me.Controls.Add(Me.LayoutControl2)
        Me.Name = "OperatingStatisticProfile"
        Me.Text = "OperatingStatisticProfile"
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.MAX_STATISTIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIRECT_INFERRED.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAX_DAYS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DAYS_FOR_AVERAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_hapus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tombol_primary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STATISTIC_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EGI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tombol_simpan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EGI As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents STATISTIC_TYPE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_hapus As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents MAX_DAYS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DAYS_FOR_AVERAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DIRECT_INFERRED As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_primary As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents MAX_STATISTIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
End Class
