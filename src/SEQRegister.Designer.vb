<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SEQRegister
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SEQRegister))
        Me.tombol_cari = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BM = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tombol_edit = New DevExpress.XtraBars.BarButtonItem()
        Me.tombol_hapus = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.EQ_CLASS1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ALTERNATE_REFERENCE = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PU_Option = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.tombol_copy = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ_CLASS1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALTERNATE_REFERENCE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tombol_cari
        '
        Me.tombol_cari.AutoWidthInLayoutControl = True
        Me.tombol_cari.ImageOptions.Image = CType(resources.GetObject("tombol_cari.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_cari.Location = New System.Drawing.Point(288, 12)
        Me.tombol_cari.Name = "tombol_cari"
        Me.tombol_cari.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.tombol_cari.Size = New System.Drawing.Size(75, 36)
        Me.tombol_cari.StyleController = Me.LayoutControl1
        Me.tombol_cari.TabIndex = 860
        Me.tombol_cari.Text = "Search"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.D1)
        Me.LayoutControl1.Controls.Add(Me.tombol_cari)
        Me.LayoutControl1.Controls.Add(Me.EQ_CLASS1)
        Me.LayoutControl1.Controls.Add(Me.ALTERNATE_REFERENCE)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1523, 847)
        Me.LayoutControl1.TabIndex = 860
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(12, 52)
        Me.D1.MainView = Me.D1View
        Me.D1.MenuManager = Me.BM
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(1499, 783)
        Me.D1.TabIndex = 872
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        '
        'BM
        '
        Me.BM.DockingEnabled = False
        Me.BM.Form = Me
        Me.BM.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tombol_edit, Me.tombol_hapus, Me.tombol_copy})
        Me.BM.MaxItemId = 53
        Me.BM.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit3, Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit4, Me.RepositoryItemComboBox2})
        '
        'tombol_edit
        '
        Me.tombol_edit.Caption = "Edit Equipment"
        Me.tombol_edit.Id = 43
        Me.tombol_edit.ImageOptions.Image = CType(resources.GetObject("tombol_edit.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_edit.ImageOptions.LargeImage = CType(resources.GetObject("tombol_edit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_edit.Name = "tombol_edit"
        '
        'tombol_hapus
        '
        Me.tombol_hapus.Caption = "Delete Equipment"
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
        'EQ_CLASS1
        '
        Me.EQ_CLASS1.EditValue = ""
        Me.EQ_CLASS1.EnterMoveNextControl = True
        Me.EQ_CLASS1.Location = New System.Drawing.Point(12, 12)
        Me.EQ_CLASS1.Name = "EQ_CLASS1"
        Me.EQ_CLASS1.Properties.AdvancedModeOptions.Label = "Equipment Class"
        Me.EQ_CLASS1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQ_CLASS1.Properties.Appearance.Options.UseFont = True
        Me.EQ_CLASS1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQ_CLASS1.Properties.NullText = ""
        Me.EQ_CLASS1.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQ_CLASS1.Properties.PopupView = Me.GridView1
        Me.EQ_CLASS1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQ_CLASS1.Size = New System.Drawing.Size(272, 34)
        Me.EQ_CLASS1.StyleController = Me.LayoutControl1
        Me.EQ_CLASS1.TabIndex = 868
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Description"
        Me.GridColumn17.FieldName = "keterangan"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        '
        'ALTERNATE_REFERENCE
        '
        Me.ALTERNATE_REFERENCE.Location = New System.Drawing.Point(367, 12)
        Me.ALTERNATE_REFERENCE.Name = "ALTERNATE_REFERENCE"
        Me.ALTERNATE_REFERENCE.Properties.AdvancedModeOptions.Label = "Alternate Reference"
        Me.ALTERNATE_REFERENCE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ALTERNATE_REFERENCE.Size = New System.Drawing.Size(154, 34)
        Me.ALTERNATE_REFERENCE.StyleController = Me.LayoutControl1
        Me.ALTERNATE_REFERENCE.TabIndex = 870
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1523, 847)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.EQ_CLASS1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(276, 38)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(276, 38)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(276, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(513, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(990, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ALTERNATE_REFERENCE
        Me.LayoutControlItem3.Location = New System.Drawing.Point(355, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(158, 38)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(158, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(158, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.tombol_cari
        Me.LayoutControlItem4.Location = New System.Drawing.Point(276, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(79, 40)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.D1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1503, 787)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'PU_Option
        '
        Me.PU_Option.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_edit), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_hapus), New DevExpress.XtraBars.LinkPersistInfo(Me.tombol_copy)})
        Me.PU_Option.Manager = Me.BM
        Me.PU_Option.Name = "PU_Option"
        '
        'tombol_copy
        '
        Me.tombol_copy.Caption = "Copy / View Equipment"
        Me.tombol_copy.Id = 52
        Me.tombol_copy.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_copy.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.tombol_copy.Name = "tombol_copy"
        '
        'SEQRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1523, 847)
        Me.Controls.Add(Me.LayoutControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SEQRegister"
        Me.Text = "Search Equipment Register"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ_CLASS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ALTERNATE_REFERENCE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PU_Option, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tombol_cari As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EQ_CLASS1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ALTERNATE_REFERENCE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BM As DevExpress.XtraBars.BarManager
    Private WithEvents tombol_edit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PU_Option As DevExpress.XtraBars.PopupMenu
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_copy As DevExpress.XtraBars.BarButtonItem
End Class
