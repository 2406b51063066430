<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CariPlantCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CariPlantCode))
        Me.PLANT_NAME1 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NAME2 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NAME6 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NAME5 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NAME4 = New DevExpress.XtraEditors.TextEdit()
        Me.PLANT_NAME3 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE11 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE16 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE15 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE14 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE13 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE12 = New DevExpress.XtraEditors.TextEdit()
        Me.PLAN_CODE21 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PLAN_CODE22 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PLAN_CODE23 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PLAN_CODE24 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PLAN_CODE25 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PLAN_CODE26 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SIZE2 = New DevExpress.XtraEditors.TextEdit()
        Me.SIZE3 = New DevExpress.XtraEditors.TextEdit()
        Me.SIZE4 = New DevExpress.XtraEditors.TextEdit()
        Me.SIZE5 = New DevExpress.XtraEditors.TextEdit()
        Me.SIZE6 = New DevExpress.XtraEditors.TextEdit()
        Me.SIZE1 = New DevExpress.XtraEditors.TextEdit()
        Me.TOMBOL_SIMPAN_COA_CATEGORY = New DevExpress.XtraEditors.SimpleButton()
        Me.MAND1 = New DevExpress.XtraEditors.CheckEdit()
        Me.MAND6 = New DevExpress.XtraEditors.CheckEdit()
        Me.MAND5 = New DevExpress.XtraEditors.CheckEdit()
        Me.MAND4 = New DevExpress.XtraEditors.CheckEdit()
        Me.MAND3 = New DevExpress.XtraEditors.CheckEdit()
        Me.MAND2 = New DevExpress.XtraEditors.CheckEdit()
        Me.VALID2 = New DevExpress.XtraEditors.CheckEdit()
        Me.VALID3 = New DevExpress.XtraEditors.CheckEdit()
        Me.VALID4 = New DevExpress.XtraEditors.CheckEdit()
        Me.VALID5 = New DevExpress.XtraEditors.CheckEdit()
        Me.VALID6 = New DevExpress.XtraEditors.CheckEdit()
        Me.VALID1 = New DevExpress.XtraEditors.CheckEdit()
        Me.D1 = New DevExpress.XtraGrid.GridControl()
        Me.D1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.PLANT_NAME1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NAME2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NAME6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NAME5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NAME4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLANT_NAME3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLAN_CODE26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIZE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIZE3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIZE4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIZE5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIZE6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIZE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAND1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAND6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAND5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAND4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAND3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAND2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALID2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALID3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALID4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALID5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALID6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALID1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PLANT_NAME1
        '
        Me.PLANT_NAME1.Enabled = False
        Me.PLANT_NAME1.EnterMoveNextControl = True
        Me.PLANT_NAME1.Location = New System.Drawing.Point(12, 12)
        Me.PLANT_NAME1.Name = "PLANT_NAME1"
        Me.PLANT_NAME1.Properties.AdvancedModeOptions.Label = "Plant Name"
        Me.PLANT_NAME1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NAME1.Size = New System.Drawing.Size(321, 34)
        Me.PLANT_NAME1.TabIndex = 825
        '
        'PLANT_NAME2
        '
        Me.PLANT_NAME2.Enabled = False
        Me.PLANT_NAME2.EnterMoveNextControl = True
        Me.PLANT_NAME2.Location = New System.Drawing.Point(13, 52)
        Me.PLANT_NAME2.Name = "PLANT_NAME2"
        Me.PLANT_NAME2.Properties.AdvancedModeOptions.Label = "Plant Name"
        Me.PLANT_NAME2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NAME2.Size = New System.Drawing.Size(320, 34)
        Me.PLANT_NAME2.TabIndex = 826
        '
        'PLANT_NAME6
        '
        Me.PLANT_NAME6.Enabled = False
        Me.PLANT_NAME6.EnterMoveNextControl = True
        Me.PLANT_NAME6.Location = New System.Drawing.Point(12, 212)
        Me.PLANT_NAME6.Name = "PLANT_NAME6"
        Me.PLANT_NAME6.Properties.AdvancedModeOptions.Label = "Plant Name"
        Me.PLANT_NAME6.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NAME6.Size = New System.Drawing.Size(321, 34)
        Me.PLANT_NAME6.TabIndex = 827
        '
        'PLANT_NAME5
        '
        Me.PLANT_NAME5.Enabled = False
        Me.PLANT_NAME5.EnterMoveNextControl = True
        Me.PLANT_NAME5.Location = New System.Drawing.Point(12, 172)
        Me.PLANT_NAME5.Name = "PLANT_NAME5"
        Me.PLANT_NAME5.Properties.AdvancedModeOptions.Label = "Plant Name"
        Me.PLANT_NAME5.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NAME5.Size = New System.Drawing.Size(321, 34)
        Me.PLANT_NAME5.TabIndex = 828
        '
        'PLANT_NAME4
        '
        Me.PLANT_NAME4.Enabled = False
        Me.PLANT_NAME4.EnterMoveNextControl = True
        Me.PLANT_NAME4.Location = New System.Drawing.Point(12, 132)
        Me.PLANT_NAME4.Name = "PLANT_NAME4"
        Me.PLANT_NAME4.Properties.AdvancedModeOptions.Label = "Plant Name"
        Me.PLANT_NAME4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NAME4.Size = New System.Drawing.Size(321, 34)
        Me.PLANT_NAME4.TabIndex = 829
        '
        'PLANT_NAME3
        '
        Me.PLANT_NAME3.Enabled = False
        Me.PLANT_NAME3.EnterMoveNextControl = True
        Me.PLANT_NAME3.Location = New System.Drawing.Point(13, 92)
        Me.PLANT_NAME3.Name = "PLANT_NAME3"
        Me.PLANT_NAME3.Properties.AdvancedModeOptions.Label = "Plant Name"
        Me.PLANT_NAME3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLANT_NAME3.Size = New System.Drawing.Size(320, 34)
        Me.PLANT_NAME3.TabIndex = 830
        '
        'PLAN_CODE11
        '
        Me.PLAN_CODE11.Enabled = False
        Me.PLAN_CODE11.EnterMoveNextControl = True
        Me.PLAN_CODE11.Location = New System.Drawing.Point(339, 12)
        Me.PLAN_CODE11.Name = "PLAN_CODE11"
        Me.PLAN_CODE11.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE11.Properties.MaxLength = 10
        Me.PLAN_CODE11.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE11.Size = New System.Drawing.Size(78, 34)
        Me.PLAN_CODE11.TabIndex = 831
        '
        'PLAN_CODE16
        '
        Me.PLAN_CODE16.Enabled = False
        Me.PLAN_CODE16.EnterMoveNextControl = True
        Me.PLAN_CODE16.Location = New System.Drawing.Point(339, 212)
        Me.PLAN_CODE16.Name = "PLAN_CODE16"
        Me.PLAN_CODE16.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE16.Properties.MaxLength = 10
        Me.PLAN_CODE16.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE16.Size = New System.Drawing.Size(78, 34)
        Me.PLAN_CODE16.TabIndex = 833
        '
        'PLAN_CODE15
        '
        Me.PLAN_CODE15.Enabled = False
        Me.PLAN_CODE15.EnterMoveNextControl = True
        Me.PLAN_CODE15.Location = New System.Drawing.Point(339, 172)
        Me.PLAN_CODE15.Name = "PLAN_CODE15"
        Me.PLAN_CODE15.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE15.Properties.MaxLength = 10
        Me.PLAN_CODE15.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE15.Size = New System.Drawing.Size(78, 34)
        Me.PLAN_CODE15.TabIndex = 834
        '
        'PLAN_CODE14
        '
        Me.PLAN_CODE14.Enabled = False
        Me.PLAN_CODE14.EnterMoveNextControl = True
        Me.PLAN_CODE14.Location = New System.Drawing.Point(339, 132)
        Me.PLAN_CODE14.Name = "PLAN_CODE14"
        Me.PLAN_CODE14.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE14.Properties.MaxLength = 10
        Me.PLAN_CODE14.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE14.Size = New System.Drawing.Size(78, 34)
        Me.PLAN_CODE14.TabIndex = 835
        '
        'PLAN_CODE13
        '
        Me.PLAN_CODE13.Enabled = False
        Me.PLAN_CODE13.EnterMoveNextControl = True
        Me.PLAN_CODE13.Location = New System.Drawing.Point(339, 92)
        Me.PLAN_CODE13.Name = "PLAN_CODE13"
        Me.PLAN_CODE13.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE13.Properties.MaxLength = 10
        Me.PLAN_CODE13.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE13.Size = New System.Drawing.Size(78, 34)
        Me.PLAN_CODE13.TabIndex = 836
        '
        'PLAN_CODE12
        '
        Me.PLAN_CODE12.Enabled = False
        Me.PLAN_CODE12.EnterMoveNextControl = True
        Me.PLAN_CODE12.Location = New System.Drawing.Point(339, 52)
        Me.PLAN_CODE12.Name = "PLAN_CODE12"
        Me.PLAN_CODE12.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE12.Properties.MaxLength = 10
        Me.PLAN_CODE12.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE12.Size = New System.Drawing.Size(78, 34)
        Me.PLAN_CODE12.TabIndex = 837
        '
        'PLAN_CODE21
        '
        Me.PLAN_CODE21.EditValue = ""
        Me.PLAN_CODE21.Enabled = False
        Me.PLAN_CODE21.EnterMoveNextControl = True
        Me.PLAN_CODE21.Location = New System.Drawing.Point(423, 12)
        Me.PLAN_CODE21.Name = "PLAN_CODE21"
        Me.PLAN_CODE21.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE21.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAN_CODE21.Properties.Appearance.Options.UseFont = True
        Me.PLAN_CODE21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_CODE21.Properties.NullText = ""
        Me.PLAN_CODE21.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLAN_CODE21.Properties.PopupView = Me.GridView1
        Me.PLAN_CODE21.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE21.Size = New System.Drawing.Size(363, 34)
        Me.PLAN_CODE21.TabIndex = 838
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
        Me.GridColumn16.FieldName = "plan_code"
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
        Me.GridColumn17.Caption = "Description"
        Me.GridColumn17.FieldName = "desc1"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        '
        'PLAN_CODE22
        '
        Me.PLAN_CODE22.EditValue = ""
        Me.PLAN_CODE22.Enabled = False
        Me.PLAN_CODE22.EnterMoveNextControl = True
        Me.PLAN_CODE22.Location = New System.Drawing.Point(423, 52)
        Me.PLAN_CODE22.Name = "PLAN_CODE22"
        Me.PLAN_CODE22.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE22.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAN_CODE22.Properties.Appearance.Options.UseFont = True
        Me.PLAN_CODE22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_CODE22.Properties.NullText = ""
        Me.PLAN_CODE22.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLAN_CODE22.Properties.PopupView = Me.GridView2
        Me.PLAN_CODE22.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE22.Size = New System.Drawing.Size(363, 34)
        Me.PLAN_CODE22.TabIndex = 839
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Code"
        Me.GridColumn1.FieldName = "plan_code"
        Me.GridColumn1.MaxWidth = 100
        Me.GridColumn1.MinWidth = 100
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 100
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Description"
        Me.GridColumn2.FieldName = "desc1"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'PLAN_CODE23
        '
        Me.PLAN_CODE23.EditValue = ""
        Me.PLAN_CODE23.Enabled = False
        Me.PLAN_CODE23.EnterMoveNextControl = True
        Me.PLAN_CODE23.Location = New System.Drawing.Point(423, 92)
        Me.PLAN_CODE23.Name = "PLAN_CODE23"
        Me.PLAN_CODE23.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE23.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAN_CODE23.Properties.Appearance.Options.UseFont = True
        Me.PLAN_CODE23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_CODE23.Properties.NullText = ""
        Me.PLAN_CODE23.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLAN_CODE23.Properties.PopupView = Me.GridView3
        Me.PLAN_CODE23.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE23.Size = New System.Drawing.Size(363, 34)
        Me.PLAN_CODE23.TabIndex = 840
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Code"
        Me.GridColumn3.FieldName = "plan_code"
        Me.GridColumn3.MaxWidth = 100
        Me.GridColumn3.MinWidth = 100
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 100
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Description"
        Me.GridColumn4.FieldName = "desc1"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'PLAN_CODE24
        '
        Me.PLAN_CODE24.EditValue = ""
        Me.PLAN_CODE24.Enabled = False
        Me.PLAN_CODE24.EnterMoveNextControl = True
        Me.PLAN_CODE24.Location = New System.Drawing.Point(423, 132)
        Me.PLAN_CODE24.Name = "PLAN_CODE24"
        Me.PLAN_CODE24.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE24.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAN_CODE24.Properties.Appearance.Options.UseFont = True
        Me.PLAN_CODE24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_CODE24.Properties.NullText = ""
        Me.PLAN_CODE24.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLAN_CODE24.Properties.PopupView = Me.GridView4
        Me.PLAN_CODE24.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE24.Size = New System.Drawing.Size(363, 34)
        Me.PLAN_CODE24.TabIndex = 841
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Code"
        Me.GridColumn5.FieldName = "plan_code"
        Me.GridColumn5.MaxWidth = 100
        Me.GridColumn5.MinWidth = 100
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 100
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Description"
        Me.GridColumn6.FieldName = "desc1"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        '
        'PLAN_CODE25
        '
        Me.PLAN_CODE25.EditValue = ""
        Me.PLAN_CODE25.Enabled = False
        Me.PLAN_CODE25.EnterMoveNextControl = True
        Me.PLAN_CODE25.Location = New System.Drawing.Point(423, 172)
        Me.PLAN_CODE25.Name = "PLAN_CODE25"
        Me.PLAN_CODE25.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE25.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAN_CODE25.Properties.Appearance.Options.UseFont = True
        Me.PLAN_CODE25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_CODE25.Properties.NullText = ""
        Me.PLAN_CODE25.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLAN_CODE25.Properties.PopupView = Me.GridView5
        Me.PLAN_CODE25.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE25.Size = New System.Drawing.Size(363, 34)
        Me.PLAN_CODE25.TabIndex = 842
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Code"
        Me.GridColumn7.FieldName = "plan_code"
        Me.GridColumn7.MaxWidth = 100
        Me.GridColumn7.MinWidth = 100
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 100
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Description"
        Me.GridColumn8.FieldName = "desc1"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'PLAN_CODE26
        '
        Me.PLAN_CODE26.EditValue = ""
        Me.PLAN_CODE26.Enabled = False
        Me.PLAN_CODE26.EnterMoveNextControl = True
        Me.PLAN_CODE26.Location = New System.Drawing.Point(423, 212)
        Me.PLAN_CODE26.Name = "PLAN_CODE26"
        Me.PLAN_CODE26.Properties.AdvancedModeOptions.Label = "Plant Code"
        Me.PLAN_CODE26.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAN_CODE26.Properties.Appearance.Options.UseFont = True
        Me.PLAN_CODE26.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PLAN_CODE26.Properties.NullText = ""
        Me.PLAN_CODE26.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PLAN_CODE26.Properties.PopupView = Me.GridView6
        Me.PLAN_CODE26.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PLAN_CODE26.Size = New System.Drawing.Size(363, 34)
        Me.PLAN_CODE26.TabIndex = 843
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Code"
        Me.GridColumn9.FieldName = "plan_code"
        Me.GridColumn9.MaxWidth = 100
        Me.GridColumn9.MinWidth = 100
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 100
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Description"
        Me.GridColumn10.FieldName = "desc1"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        '
        'SIZE2
        '
        Me.SIZE2.Enabled = False
        Me.SIZE2.EnterMoveNextControl = True
        Me.SIZE2.Location = New System.Drawing.Point(792, 52)
        Me.SIZE2.Name = "SIZE2"
        Me.SIZE2.Properties.AdvancedModeOptions.Label = "Size"
        Me.SIZE2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SIZE2.Size = New System.Drawing.Size(49, 34)
        Me.SIZE2.TabIndex = 849
        '
        'SIZE3
        '
        Me.SIZE3.Enabled = False
        Me.SIZE3.EnterMoveNextControl = True
        Me.SIZE3.Location = New System.Drawing.Point(792, 92)
        Me.SIZE3.Name = "SIZE3"
        Me.SIZE3.Properties.AdvancedModeOptions.Label = "Size"
        Me.SIZE3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SIZE3.Size = New System.Drawing.Size(49, 34)
        Me.SIZE3.TabIndex = 848
        '
        'SIZE4
        '
        Me.SIZE4.Enabled = False
        Me.SIZE4.EnterMoveNextControl = True
        Me.SIZE4.Location = New System.Drawing.Point(792, 132)
        Me.SIZE4.Name = "SIZE4"
        Me.SIZE4.Properties.AdvancedModeOptions.Label = "Size"
        Me.SIZE4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SIZE4.Size = New System.Drawing.Size(49, 34)
        Me.SIZE4.TabIndex = 847
        '
        'SIZE5
        '
        Me.SIZE5.Enabled = False
        Me.SIZE5.EnterMoveNextControl = True
        Me.SIZE5.Location = New System.Drawing.Point(792, 172)
        Me.SIZE5.Name = "SIZE5"
        Me.SIZE5.Properties.AdvancedModeOptions.Label = "Size"
        Me.SIZE5.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SIZE5.Size = New System.Drawing.Size(49, 34)
        Me.SIZE5.TabIndex = 846
        '
        'SIZE6
        '
        Me.SIZE6.Enabled = False
        Me.SIZE6.EnterMoveNextControl = True
        Me.SIZE6.Location = New System.Drawing.Point(792, 212)
        Me.SIZE6.Name = "SIZE6"
        Me.SIZE6.Properties.AdvancedModeOptions.Label = "Size"
        Me.SIZE6.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SIZE6.Size = New System.Drawing.Size(49, 34)
        Me.SIZE6.TabIndex = 845
        '
        'SIZE1
        '
        Me.SIZE1.Enabled = False
        Me.SIZE1.EnterMoveNextControl = True
        Me.SIZE1.Location = New System.Drawing.Point(792, 12)
        Me.SIZE1.Name = "SIZE1"
        Me.SIZE1.Properties.AdvancedModeOptions.Label = "Size"
        Me.SIZE1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.SIZE1.Size = New System.Drawing.Size(49, 34)
        Me.SIZE1.TabIndex = 844
        '
        'TOMBOL_SIMPAN_COA_CATEGORY
        '
        Me.TOMBOL_SIMPAN_COA_CATEGORY.ImageOptions.Image = CType(resources.GetObject("TOMBOL_SIMPAN_COA_CATEGORY.ImageOptions.Image"), System.Drawing.Image)
        Me.TOMBOL_SIMPAN_COA_CATEGORY.Location = New System.Drawing.Point(12, 252)
        Me.TOMBOL_SIMPAN_COA_CATEGORY.Name = "TOMBOL_SIMPAN_COA_CATEGORY"
        Me.TOMBOL_SIMPAN_COA_CATEGORY.Size = New System.Drawing.Size(969, 36)
        Me.TOMBOL_SIMPAN_COA_CATEGORY.TabIndex = 862
        Me.TOMBOL_SIMPAN_COA_CATEGORY.Text = "Save"
        '
        'MAND1
        '
        Me.MAND1.Location = New System.Drawing.Point(847, 12)
        Me.MAND1.Name = "MAND1"
        Me.MAND1.Properties.AutoHeight = False
        Me.MAND1.Properties.AutoWidth = True
        Me.MAND1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MAND1.Properties.Caption = "Mandatory"
        Me.MAND1.Properties.ReadOnly = True
        Me.MAND1.Size = New System.Drawing.Size(79, 34)
        Me.MAND1.TabIndex = 863
        Me.MAND1.TabStop = False
        '
        'MAND6
        '
        Me.MAND6.Location = New System.Drawing.Point(847, 212)
        Me.MAND6.Name = "MAND6"
        Me.MAND6.Properties.AutoHeight = False
        Me.MAND6.Properties.AutoWidth = True
        Me.MAND6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MAND6.Properties.Caption = "Mandatory"
        Me.MAND6.Properties.ReadOnly = True
        Me.MAND6.Size = New System.Drawing.Size(79, 34)
        Me.MAND6.TabIndex = 864
        Me.MAND6.TabStop = False
        '
        'MAND5
        '
        Me.MAND5.Location = New System.Drawing.Point(847, 172)
        Me.MAND5.Name = "MAND5"
        Me.MAND5.Properties.AutoHeight = False
        Me.MAND5.Properties.AutoWidth = True
        Me.MAND5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MAND5.Properties.Caption = "Mandatory"
        Me.MAND5.Properties.ReadOnly = True
        Me.MAND5.Size = New System.Drawing.Size(79, 34)
        Me.MAND5.TabIndex = 865
        Me.MAND5.TabStop = False
        '
        'MAND4
        '
        Me.MAND4.Location = New System.Drawing.Point(847, 132)
        Me.MAND4.Name = "MAND4"
        Me.MAND4.Properties.AutoHeight = False
        Me.MAND4.Properties.AutoWidth = True
        Me.MAND4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MAND4.Properties.Caption = "Mandatory"
        Me.MAND4.Properties.ReadOnly = True
        Me.MAND4.Size = New System.Drawing.Size(79, 34)
        Me.MAND4.TabIndex = 866
        Me.MAND4.TabStop = False
        '
        'MAND3
        '
        Me.MAND3.Location = New System.Drawing.Point(847, 92)
        Me.MAND3.Name = "MAND3"
        Me.MAND3.Properties.AutoHeight = False
        Me.MAND3.Properties.AutoWidth = True
        Me.MAND3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MAND3.Properties.Caption = "Mandatory"
        Me.MAND3.Properties.ReadOnly = True
        Me.MAND3.Size = New System.Drawing.Size(79, 34)
        Me.MAND3.TabIndex = 867
        Me.MAND3.TabStop = False
        '
        'MAND2
        '
        Me.MAND2.Location = New System.Drawing.Point(847, 52)
        Me.MAND2.Name = "MAND2"
        Me.MAND2.Properties.AutoHeight = False
        Me.MAND2.Properties.AutoWidth = True
        Me.MAND2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MAND2.Properties.Caption = "Mandatory"
        Me.MAND2.Properties.ReadOnly = True
        Me.MAND2.Size = New System.Drawing.Size(79, 34)
        Me.MAND2.TabIndex = 868
        Me.MAND2.TabStop = False
        '
        'VALID2
        '
        Me.VALID2.Location = New System.Drawing.Point(932, 52)
        Me.VALID2.Name = "VALID2"
        Me.VALID2.Properties.AutoHeight = False
        Me.VALID2.Properties.AutoWidth = True
        Me.VALID2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.VALID2.Properties.Caption = "Valid"
        Me.VALID2.Properties.ReadOnly = True
        Me.VALID2.Size = New System.Drawing.Size(49, 34)
        Me.VALID2.TabIndex = 874
        Me.VALID2.TabStop = False
        '
        'VALID3
        '
        Me.VALID3.Location = New System.Drawing.Point(932, 92)
        Me.VALID3.Name = "VALID3"
        Me.VALID3.Properties.AutoHeight = False
        Me.VALID3.Properties.AutoWidth = True
        Me.VALID3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.VALID3.Properties.Caption = "Valid"
        Me.VALID3.Properties.ReadOnly = True
        Me.VALID3.Size = New System.Drawing.Size(49, 34)
        Me.VALID3.TabIndex = 873
        Me.VALID3.TabStop = False
        '
        'VALID4
        '
        Me.VALID4.Location = New System.Drawing.Point(932, 132)
        Me.VALID4.Name = "VALID4"
        Me.VALID4.Properties.AutoHeight = False
        Me.VALID4.Properties.AutoWidth = True
        Me.VALID4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.VALID4.Properties.Caption = "Valid"
        Me.VALID4.Properties.ReadOnly = True
        Me.VALID4.Size = New System.Drawing.Size(49, 34)
        Me.VALID4.TabIndex = 872
        Me.VALID4.TabStop = False
        '
        'VALID5
        '
        Me.VALID5.Location = New System.Drawing.Point(932, 172)
        Me.VALID5.Name = "VALID5"
        Me.VALID5.Properties.AutoHeight = False
        Me.VALID5.Properties.AutoWidth = True
        Me.VALID5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.VALID5.Properties.Caption = "Valid"
        Me.VALID5.Properties.ReadOnly = True
        Me.VALID5.Size = New System.Drawing.Size(49, 34)
        Me.VALID5.TabIndex = 871
        Me.VALID5.TabStop = False
        '
        'VALID6
        '
        Me.VALID6.Location = New System.Drawing.Point(932, 212)
        Me.VALID6.Name = "VALID6"
        Me.VALID6.Properties.AutoHeight = False
        Me.VALID6.Properties.AutoWidth = True
        Me.VALID6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.VALID6.Properties.Caption = "Valid"
        Me.VALID6.Properties.ReadOnly = True
        Me.VALID6.Size = New System.Drawing.Size(49, 34)
        Me.VALID6.TabIndex = 870
        Me.VALID6.TabStop = False
        '
        'VALID1
        '
        Me.VALID1.Location = New System.Drawing.Point(932, 12)
        Me.VALID1.Name = "VALID1"
        Me.VALID1.Properties.AutoHeight = False
        Me.VALID1.Properties.AutoWidth = True
        Me.VALID1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.VALID1.Properties.Caption = "Valid"
        Me.VALID1.Properties.ReadOnly = True
        Me.VALID1.Size = New System.Drawing.Size(49, 34)
        Me.VALID1.TabIndex = 869
        Me.VALID1.TabStop = False
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(13, 294)
        Me.D1.MainView = Me.D1View
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(968, 435)
        Me.D1.TabIndex = 875
        Me.D1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.D1View})
        '
        'D1View
        '
        Me.D1View.GridControl = Me.D1
        Me.D1View.Name = "D1View"
        Me.D1View.OptionsView.ColumnAutoWidth = False
        Me.D1View.OptionsView.ShowAutoFilterRow = True
        Me.D1View.OptionsView.ShowFooter = True
        '
        'CariPlantCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 741)
        Me.Controls.Add(Me.D1)
        Me.Controls.Add(Me.VALID2)
        Me.Controls.Add(Me.VALID3)
        Me.Controls.Add(Me.VALID4)
        Me.Controls.Add(Me.VALID5)
        Me.Controls.Add(Me.VALID6)
        Me.Controls.Add(Me.VALID1)
        Me.Controls.Add(Me.MAND2)
        Me.Controls.Add(Me.MAND3)
        Me.Controls.Add(Me.MAND4)
        Me.Controls.Add(Me.MAND5)
        Me.Controls.Add(Me.MAND6)
        Me.Controls.Add(Me.MAND1)
        Me.Controls.Add(Me.TOMBOL_SIMPAN_COA_CATEGORY)
        Me.Controls.Add(Me.PLANT_NAME6)
        Me.Controls.Add(Me.PLANT_NAME2)
        Me.Controls.Add(Me.PLANT_NAME5)
        Me.Controls.Add(Me.PLANT_NAME1)
        Me.Controls.Add(Me.PLANT_NAME4)
        Me.Controls.Add(Me.PLANT_NAME3)
        Me.Controls.Add(Me.SIZE2)
        Me.Controls.Add(Me.SIZE3)
        Me.Controls.Add(Me.SIZE4)
        Me.Controls.Add(Me.SIZE5)
        Me.Controls.Add(Me.SIZE6)
        Me.Controls.Add(Me.SIZE1)
        Me.Controls.Add(Me.PLAN_CODE26)
        Me.Controls.Add(Me.PLAN_CODE25)
        Me.Controls.Add(Me.PLAN_CODE24)
        Me.Controls.Add(Me.PLAN_CODE23)
        Me.Controls.Add(Me.PLAN_CODE22)
        Me.Controls.Add(Me.PLAN_CODE21)
        Me.Controls.Add(Me.PLAN_CODE12)
        Me.Controls.Add(Me.PLAN_CODE13)
        Me.Controls.Add(Me.PLAN_CODE14)
        Me.Controls.Add(Me.PLAN_CODE15)
        Me.Controls.Add(Me.PLAN_CODE16)
        Me.Controls.Add(Me.PLAN_CODE11)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CariPlantCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plant Code"
        CType(Me.PLANT_NAME1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NAME2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NAME6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NAME5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NAME4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLANT_NAME3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLAN_CODE26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIZE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIZE3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIZE4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIZE5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIZE6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIZE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAND1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAND6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAND5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAND4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAND3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAND2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALID2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALID3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALID4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALID5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALID6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALID1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PLANT_NAME1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLANT_NAME2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLANT_NAME6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLANT_NAME5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLANT_NAME4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLANT_NAME3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLAN_CODE21 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PLAN_CODE22 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PLAN_CODE23 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PLAN_CODE24 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PLAN_CODE25 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PLAN_CODE26 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SIZE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SIZE3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SIZE4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SIZE5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SIZE6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SIZE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TOMBOL_SIMPAN_COA_CATEGORY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MAND1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MAND6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MAND5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MAND4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MAND3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MAND2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VALID2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VALID3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VALID4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VALID5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VALID6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VALID1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
End Class
