<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppBon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppBon))
        Me.LC = New DevExpress.XtraLayout.LayoutControl()
        Me.D2 = New DevExpress.XtraGrid.GridControl()
        Me.D2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tombol_view_data = New DevExpress.XtraEditors.SimpleButton()
        Me.SD_TANGGAL = New DevExpress.XtraEditors.DateEdit()
        Me.DARI_TANGGAL = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_close_bon = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_cancel_close_bon = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.tombol_app_bon = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.LC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LC.SuspendLayout()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SD_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SD_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DARI_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DARI_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LC.Controls.Add(Me.D2)
        Me.LC.Controls.Add(Me.D1)
        Me.LC.Controls.Add(Me.tombol_view_data)
        Me.LC.Controls.Add(Me.SD_TANGGAL)
        Me.LC.Controls.Add(Me.DARI_TANGGAL)
        Me.LC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LC.Location = New System.Drawing.Point(0, 0)
        Me.LC.Name = "LC"
        Me.LC.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1143, 259, 650, 549)
        Me.LC.Root = Me.LayoutControlGroup9
        Me.LC.Size = New System.Drawing.Size(1934, 1152)
        Me.LC.TabIndex = 6
        Me.LC.Text = "LayoutControl10"
        '
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(24, 87)
        Me.D2.MainView = Me.D2View
        Me.D2.Name = "D2"
        Me.D2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D2.Size = New System.Drawing.Size(1886, 1041)
        Me.D2.TabIndex = 690
        Me.D2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D2View})
        '
        'D2View
        '
        Me.D2View.GridControl = Me.D2
        Me.D2View.Name = "D2View"
        Me.D2View.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.D2View.OptionsLayout.StoreFormatRules = True
        Me.D2View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D2View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D2View.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.D2View.OptionsView.ColumnAutoWidth = False
        Me.D2View.OptionsView.RowAutoHeight = True
        Me.D2View.OptionsView.ShowAutoFilterRow = True
        Me.D2View.OptionsView.ShowFooter = True
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(24, 87)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D1.Size = New System.Drawing.Size(1886, 1041)
        Me.D1.TabIndex = 689
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsLayout.StoreFormatRules = True
        Me.D1View.OptionsMenu.ShowConditionalFormattingItem = True
        Me.D1View.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'tombol_view_data
        '
        Me.tombol_view_data.Appearance.Options.UseTextOptions = True
        Me.tombol_view_data.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tombol_view_data.AutoWidthInLayoutControl = True
        Me.tombol_view_data.ImageOptions.Image = CType(resources.GetObject("tombol_view_data.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_view_data.Location = New System.Drawing.Point(366, 12)
        Me.tombol_view_data.Name = "tombol_view_data"
        Me.tombol_view_data.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_view_data.Size = New System.Drawing.Size(90, 36)
        Me.tombol_view_data.StyleController = Me.LC
        Me.tombol_view_data.TabIndex = 395
        Me.tombol_view_data.Text = "View Data"
        '
        'SD_TANGGAL
        '
        Me.SD_TANGGAL.EditValue = Nothing
        Me.SD_TANGGAL.Location = New System.Drawing.Point(191, 12)
        Me.SD_TANGGAL.Name = "SD_TANGGAL"
        Me.SD_TANGGAL.Properties.AdvancedModeOptions.Label = "To Requisition Date"
        Me.SD_TANGGAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SD_TANGGAL.Properties.Appearance.Options.UseFont = True
        Me.SD_TANGGAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SD_TANGGAL.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SD_TANGGAL.Properties.MaskSettings.Set("mask", "")
        Me.SD_TANGGAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SD_TANGGAL.Size = New System.Drawing.Size(171, 34)
        Me.SD_TANGGAL.StyleController = Me.LC
        Me.SD_TANGGAL.TabIndex = 129
        '
        'DARI_TANGGAL
        '
        Me.DARI_TANGGAL.EditValue = Nothing
        Me.DARI_TANGGAL.Location = New System.Drawing.Point(12, 12)
        Me.DARI_TANGGAL.Name = "DARI_TANGGAL"
        Me.DARI_TANGGAL.Properties.AdvancedModeOptions.Label = "From Requisition Date"
        Me.DARI_TANGGAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DARI_TANGGAL.Properties.Appearance.Options.UseFont = True
        Me.DARI_TANGGAL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DARI_TANGGAL.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DARI_TANGGAL.Properties.MaskSettings.Set("mask", "")
        Me.DARI_TANGGAL.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DARI_TANGGAL.Size = New System.Drawing.Size(175, 34)
        Me.DARI_TANGGAL.StyleController = Me.LC
        Me.DARI_TANGGAL.TabIndex = 126
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.EmptySpaceItem2, Me.XTC})
        Me.LayoutControlGroup9.Name = "Root"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1934, 1152)
        Me.LayoutControlGroup9.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.DARI_TANGGAL
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(179, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Dari Tanggal"
        Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.SD_TANGGAL
        Me.LayoutControlItem29.Location = New System.Drawing.Point(179, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(175, 0)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(175, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "S / D Tanggal"
        Me.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.tombol_view_data
        Me.LayoutControlItem30.Location = New System.Drawing.Point(354, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem30.Text = "Tombol View Data"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(448, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1466, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(0, 40)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup1
        Me.XTC.Size = New System.Drawing.Size(1914, 1092)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1890, 1045)
        Me.LayoutControlGroup1.Text = "Approve Purchase Requisition"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.D2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1890, 1045)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1890, 1045)
        Me.LayoutControlGroup2.Text = "Purchase Requisition Transaction History"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.D1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1890, 1045)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_close_bon, Me.tombol_cancel_close_bon, Me.tombol_app_bon})
        Me.BM.MaxItemId = 60
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemTextEdit2, Me.RepositoryItemComboBox1})
        '
        'tombol_close_bon
        '
        Me.tombol_close_bon.Caption = "Close Purchase Requisition"
        Me.tombol_close_bon.Id = 56
        Me.tombol_close_bon.ImageOptions.Image = CType(resources.GetObject("tombol_close_bon.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_close_bon.ImageOptions.LargeImage = CType(resources.GetObject("tombol_close_bon.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_close_bon.Name = "tombol_close_bon"
        '
        'tombol_cancel_close_bon
        '
        Me.tombol_cancel_close_bon.Caption = "Cancel Close Purchase Requisition"
        Me.tombol_cancel_close_bon.Id = 57
        Me.tombol_cancel_close_bon.ImageOptions.Image = CType(resources.GetObject("tombol_cancel_close_bon.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_cancel_close_bon.ImageOptions.LargeImage = CType(resources.GetObject("tombol_cancel_close_bon.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_cancel_close_bon.Name = "tombol_cancel_close_bon"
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
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_close_bon), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_cancel_close_bon), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_app_bon)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'tombol_app_bon
        '
        Me.tombol_app_bon.Caption = "Approve Purchase Requisition"
        Me.tombol_app_bon.Id = 59
        Me.tombol_app_bon.ImageOptions.Image = CType(resources.GetObject("tombol_app_bon.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_app_bon.ImageOptions.LargeImage = CType(resources.GetObject("tombol_app_bon.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_app_bon.Name = "tombol_app_bon"
        '
        'AppBon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1934, 1152)
        Me.Controls.Add(Me.LC)
        Me.Name = "AppBon"
        Me.Text = "AppBon"
        CType(Me.LC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LC.ResumeLayout(False)
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SD_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SD_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DARI_TANGGAL.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DARI_TANGGAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LC As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tombol_view_data As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SD_TANGGAL As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DARI_TANGGAL As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents XTC As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Friend WithEvents tombol_close_bon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_cancel_close_bon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents D2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_app_bon As DevExpress.XtraBars.BarButtonItem
End Class
