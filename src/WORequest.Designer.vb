Partial Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WORequest))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.RAISED_BY_USER = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.S1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView19 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S3 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView18 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S4 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView17 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S5 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView16 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S6 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView15 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S7 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView13 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S8 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView30 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S9 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView31 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.S10 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView32 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DGambarBefore = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tombol_upload_before = New DevExpress.XtraEditors.SimpleButton()
        Me.KETERANGAN_IMAGE = New DevExpress.XtraEditors.TextEdit()
        Me.RAISED_BY = New DevExpress.XtraEditors.TextEdit()
        Me.ASSIGNED_TO = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RAISED_TIME = New DevExpress.XtraEditors.TimeEdit()
        Me.REQUIRED_BY_TIME = New DevExpress.XtraEditors.TimeEdit()
        Me.RAISED_DATE = New DevExpress.XtraEditors.DateEdit()
        Me.REQUIRED_BY_DATE = New DevExpress.XtraEditors.DateEdit()
        Me.EMPLOYE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WORK_REQUEST_ID = New DevExpress.XtraEditors.TextEdit()
        Me.REQUEST_TYPE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView14 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XXX = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_close = New DevExpress.XtraEditors.SimpleButton()
        Me.CREATION_DATE = New DevExpress.XtraEditors.TextEdit()
        Me.CLOSED_DATE = New DevExpress.XtraEditors.TextEdit()
        Me.LAST_MODIFIED_DATE = New DevExpress.XtraEditors.TextEdit()
        Me.RAISED_DATE_H = New DevExpress.XtraEditors.TextEdit()
        Me.CREATION_BY = New DevExpress.XtraEditors.TextEdit()
        Me.CLOSED_BY = New DevExpress.XtraEditors.TextEdit()
        Me.LAST_MODIFIED_BY = New DevExpress.XtraEditors.TextEdit()
        Me.PRIORITY1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.STANDART_JOB_DISTRICT = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.STANDART_JOB = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OWNER_ID = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WORK_GROUP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.REGION = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EQUIPMENT_REFERENCE = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLASSIFICATION = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PC1 = New DevExpress.XtraEditors.PanelControl()
        Me.DESC2 = New DevExpress.XtraEditors.TextEdit()
        Me.DESC1 = New DevExpress.XtraEditors.TextEdit()
        Me.tombol_update = New DevExpress.XtraEditors.SimpleButton()
        Me.TOMBOL_BARU = New DevExpress.XtraEditors.SimpleButton()
        Me.tombol_simpan_rev = New DevExpress.XtraEditors.SimpleButton()
        Me.DESC3 = New DevExpress.XtraEditors.MemoEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XTC = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.RAISED_BY_USER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.S1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGambarBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KETERANGAN_IMAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAISED_BY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ASSIGNED_TO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAISED_TIME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REQUIRED_BY_TIME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAISED_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAISED_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REQUIRED_BY_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REQUIRED_BY_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMPLOYE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_REQUEST_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REQUEST_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XXX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CREATION_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLOSED_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAST_MODIFIED_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAISED_DATE_H.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CREATION_BY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLOSED_BY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAST_MODIFIED_BY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRIORITY1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STANDART_JOB_DISTRICT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STANDART_JOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OWNER_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WORK_GROUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REGION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQUIPMENT_REFERENCE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLASSIFICATION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESC3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.RAISED_BY_USER)
        Me.LayoutControl1.Controls.Add(Me.PanelControl3)
        Me.LayoutControl1.Controls.Add(Me.DGambarBefore)
        Me.LayoutControl1.Controls.Add(Me.tombol_upload_before)
        Me.LayoutControl1.Controls.Add(Me.KETERANGAN_IMAGE)
        Me.LayoutControl1.Controls.Add(Me.RAISED_BY)
        Me.LayoutControl1.Controls.Add(Me.ASSIGNED_TO)
        Me.LayoutControl1.Controls.Add(Me.RAISED_TIME)
        Me.LayoutControl1.Controls.Add(Me.REQUIRED_BY_TIME)
        Me.LayoutControl1.Controls.Add(Me.RAISED_DATE)
        Me.LayoutControl1.Controls.Add(Me.REQUIRED_BY_DATE)
        Me.LayoutControl1.Controls.Add(Me.EMPLOYE)
        Me.LayoutControl1.Controls.Add(Me.WORK_REQUEST_ID)
        Me.LayoutControl1.Controls.Add(Me.REQUEST_TYPE)
        Me.LayoutControl1.Controls.Add(Me.XXX)
        Me.LayoutControl1.Controls.Add(Me.tombol_cancel)
        Me.LayoutControl1.Controls.Add(Me.tombol_close)
        Me.LayoutControl1.Controls.Add(Me.CREATION_DATE)
        Me.LayoutControl1.Controls.Add(Me.CLOSED_DATE)
        Me.LayoutControl1.Controls.Add(Me.LAST_MODIFIED_DATE)
        Me.LayoutControl1.Controls.Add(Me.RAISED_DATE_H)
        Me.LayoutControl1.Controls.Add(Me.CREATION_BY)
        Me.LayoutControl1.Controls.Add(Me.CLOSED_BY)
        Me.LayoutControl1.Controls.Add(Me.LAST_MODIFIED_BY)
        Me.LayoutControl1.Controls.Add(Me.PRIORITY1)
        Me.LayoutControl1.Controls.Add(Me.STANDART_JOB_DISTRICT)
        Me.LayoutControl1.Controls.Add(Me.STANDART_JOB)
        Me.LayoutControl1.Controls.Add(Me.OWNER_ID)
        Me.LayoutControl1.Controls.Add(Me.WORK_GROUP)
        Me.LayoutControl1.Controls.Add(Me.REGION)
        Me.LayoutControl1.Controls.Add(Me.EQUIPMENT_REFERENCE)
        Me.LayoutControl1.Controls.Add(Me.CLASSIFICATION)
        Me.LayoutControl1.Controls.Add(Me.PC1)
        Me.LayoutControl1.Controls.Add(Me.DESC2)
        Me.LayoutControl1.Controls.Add(Me.DESC1)
        Me.LayoutControl1.Controls.Add(Me.tombol_update)
        Me.LayoutControl1.Controls.Add(Me.TOMBOL_BARU)
        Me.LayoutControl1.Controls.Add(Me.tombol_simpan_rev)
        Me.LayoutControl1.Controls.Add(Me.DESC3)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1631, 854)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'RAISED_BY_USER
        '
        Me.RAISED_BY_USER.Enabled = False
        Me.RAISED_BY_USER.Location = New System.Drawing.Point(24, 505)
        Me.RAISED_BY_USER.Name = "RAISED_BY_USER"
        Me.RAISED_BY_USER.Properties.AdvancedModeOptions.Label = "Raised By User"
        Me.RAISED_BY_USER.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_BY_USER.Size = New System.Drawing.Size(357, 34)
        Me.RAISED_BY_USER.StyleController = Me.LayoutControl1
        Me.RAISED_BY_USER.TabIndex = 902
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.S1)
        Me.PanelControl3.Controls.Add(Me.S2)
        Me.PanelControl3.Controls.Add(Me.S3)
        Me.PanelControl3.Controls.Add(Me.S4)
        Me.PanelControl3.Controls.Add(Me.S5)
        Me.PanelControl3.Controls.Add(Me.S6)
        Me.PanelControl3.Controls.Add(Me.S7)
        Me.PanelControl3.Controls.Add(Me.S8)
        Me.PanelControl3.Controls.Add(Me.S9)
        Me.PanelControl3.Controls.Add(Me.S10)
        Me.PanelControl3.Location = New System.Drawing.Point(24, 163)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1583, 667)
        Me.PanelControl3.TabIndex = 901
        '
        'S1
        '
        Me.S1.EditValue = ""
        Me.S1.EnterMoveNextControl = True
        Me.S1.Location = New System.Drawing.Point(5, 12)
        Me.S1.Name = "S1"
        Me.S1.Properties.AdvancedModeOptions.Label = "-"
        Me.S1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S1.Properties.Appearance.Options.UseFont = True
        Me.S1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S1.Properties.NullText = ""
        Me.S1.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S1.Properties.PopupView = Me.GridView12
        Me.S1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S1.Size = New System.Drawing.Size(400, 34)
        Me.S1.TabIndex = 825
        Me.S1.Visible = False
        '
        'GridView12
        '
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12})
        Me.GridView12.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView12.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView12.OptionsView.ShowAutoFilterRow = True
        Me.GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Description"
        Me.GridColumn12.FieldName = "keterangan"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'S2
        '
        Me.S2.EditValue = ""
        Me.S2.EnterMoveNextControl = True
        Me.S2.Location = New System.Drawing.Point(5, 52)
        Me.S2.Name = "S2"
        Me.S2.Properties.AdvancedModeOptions.Label = "-"
        Me.S2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.Properties.Appearance.Options.UseFont = True
        Me.S2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S2.Properties.NullText = ""
        Me.S2.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S2.Properties.PopupView = Me.GridView19
        Me.S2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S2.Size = New System.Drawing.Size(400, 34)
        Me.S2.TabIndex = 843
        Me.S2.Visible = False
        '
        'GridView19
        '
        Me.GridView19.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19})
        Me.GridView19.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView19.Name = "GridView19"
        Me.GridView19.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView19.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView19.OptionsView.ShowAutoFilterRow = True
        Me.GridView19.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Description"
        Me.GridColumn19.FieldName = "keterangan"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'S3
        '
        Me.S3.EditValue = ""
        Me.S3.EnterMoveNextControl = True
        Me.S3.Location = New System.Drawing.Point(5, 92)
        Me.S3.Name = "S3"
        Me.S3.Properties.AdvancedModeOptions.Label = "-"
        Me.S3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S3.Properties.Appearance.Options.UseFont = True
        Me.S3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S3.Properties.NullText = ""
        Me.S3.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S3.Properties.PopupView = Me.GridView18
        Me.S3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S3.Size = New System.Drawing.Size(400, 34)
        Me.S3.TabIndex = 841
        Me.S3.Visible = False
        '
        'GridView18
        '
        Me.GridView18.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18})
        Me.GridView18.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView18.Name = "GridView18"
        Me.GridView18.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView18.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView18.OptionsView.ShowAutoFilterRow = True
        Me.GridView18.OptionsView.ShowGroupPanel = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Description"
        Me.GridColumn18.FieldName = "keterangan"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        '
        'S4
        '
        Me.S4.EditValue = ""
        Me.S4.EnterMoveNextControl = True
        Me.S4.Location = New System.Drawing.Point(5, 132)
        Me.S4.Name = "S4"
        Me.S4.Properties.AdvancedModeOptions.Label = "-"
        Me.S4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S4.Properties.Appearance.Options.UseFont = True
        Me.S4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S4.Properties.NullText = ""
        Me.S4.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S4.Properties.PopupView = Me.GridView17
        Me.S4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S4.Size = New System.Drawing.Size(400, 34)
        Me.S4.TabIndex = 839
        Me.S4.Visible = False
        '
        'GridView17
        '
        Me.GridView17.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16})
        Me.GridView17.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView17.Name = "GridView17"
        Me.GridView17.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView17.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView17.OptionsView.ShowAutoFilterRow = True
        Me.GridView17.OptionsView.ShowGroupPanel = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Description"
        Me.GridColumn16.FieldName = "keterangan"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        '
        'S5
        '
        Me.S5.EditValue = ""
        Me.S5.EnterMoveNextControl = True
        Me.S5.Location = New System.Drawing.Point(5, 172)
        Me.S5.Name = "S5"
        Me.S5.Properties.AdvancedModeOptions.Label = "-"
        Me.S5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S5.Properties.Appearance.Options.UseFont = True
        Me.S5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S5.Properties.NullText = ""
        Me.S5.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S5.Properties.PopupView = Me.GridView16
        Me.S5.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S5.Size = New System.Drawing.Size(400, 34)
        Me.S5.TabIndex = 837
        Me.S5.Visible = False
        '
        'GridView16
        '
        Me.GridView16.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15})
        Me.GridView16.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView16.Name = "GridView16"
        Me.GridView16.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView16.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView16.OptionsView.ShowAutoFilterRow = True
        Me.GridView16.OptionsView.ShowGroupPanel = False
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
        'S6
        '
        Me.S6.EditValue = ""
        Me.S6.EnterMoveNextControl = True
        Me.S6.Location = New System.Drawing.Point(5, 212)
        Me.S6.Name = "S6"
        Me.S6.Properties.AdvancedModeOptions.Label = "-"
        Me.S6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S6.Properties.Appearance.Options.UseFont = True
        Me.S6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S6.Properties.NullText = ""
        Me.S6.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S6.Properties.PopupView = Me.GridView15
        Me.S6.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S6.Size = New System.Drawing.Size(400, 34)
        Me.S6.TabIndex = 835
        Me.S6.Visible = False
        '
        'GridView15
        '
        Me.GridView15.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13})
        Me.GridView15.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView15.Name = "GridView15"
        Me.GridView15.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView15.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView15.OptionsView.ShowAutoFilterRow = True
        Me.GridView15.OptionsView.ShowGroupPanel = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Description"
        Me.GridColumn13.FieldName = "keterangan"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'S7
        '
        Me.S7.EditValue = ""
        Me.S7.EnterMoveNextControl = True
        Me.S7.Location = New System.Drawing.Point(5, 252)
        Me.S7.Name = "S7"
        Me.S7.Properties.AdvancedModeOptions.Label = "-"
        Me.S7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S7.Properties.Appearance.Options.UseFont = True
        Me.S7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S7.Properties.NullText = ""
        Me.S7.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S7.Properties.PopupView = Me.GridView13
        Me.S7.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S7.Size = New System.Drawing.Size(400, 34)
        Me.S7.TabIndex = 833
        Me.S7.Visible = False
        '
        'GridView13
        '
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17})
        Me.GridView13.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView13.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView13.OptionsView.ShowAutoFilterRow = True
        Me.GridView13.OptionsView.ShowGroupPanel = False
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
        'S8
        '
        Me.S8.EditValue = ""
        Me.S8.EnterMoveNextControl = True
        Me.S8.Location = New System.Drawing.Point(5, 292)
        Me.S8.Name = "S8"
        Me.S8.Properties.AdvancedModeOptions.Label = "-"
        Me.S8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S8.Properties.Appearance.Options.UseFont = True
        Me.S8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S8.Properties.NullText = ""
        Me.S8.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S8.Properties.PopupView = Me.GridView30
        Me.S8.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S8.Size = New System.Drawing.Size(400, 34)
        Me.S8.TabIndex = 831
        Me.S8.Visible = False
        '
        'GridView30
        '
        Me.GridView30.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn30})
        Me.GridView30.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView30.Name = "GridView30"
        Me.GridView30.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView30.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView30.OptionsView.ShowAutoFilterRow = True
        Me.GridView30.OptionsView.ShowGroupPanel = False
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Description"
        Me.GridColumn30.FieldName = "keterangan"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 0
        '
        'S9
        '
        Me.S9.EditValue = ""
        Me.S9.EnterMoveNextControl = True
        Me.S9.Location = New System.Drawing.Point(5, 332)
        Me.S9.Name = "S9"
        Me.S9.Properties.AdvancedModeOptions.Label = "-"
        Me.S9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S9.Properties.Appearance.Options.UseFont = True
        Me.S9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S9.Properties.NullText = ""
        Me.S9.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S9.Properties.PopupView = Me.GridView31
        Me.S9.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S9.Size = New System.Drawing.Size(400, 34)
        Me.S9.TabIndex = 829
        Me.S9.Visible = False
        '
        'GridView31
        '
        Me.GridView31.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn31})
        Me.GridView31.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView31.Name = "GridView31"
        Me.GridView31.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView31.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView31.OptionsView.ShowAutoFilterRow = True
        Me.GridView31.OptionsView.ShowGroupPanel = False
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Description"
        Me.GridColumn31.FieldName = "keterangan"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 0
        '
        'S10
        '
        Me.S10.EditValue = ""
        Me.S10.EnterMoveNextControl = True
        Me.S10.Location = New System.Drawing.Point(5, 372)
        Me.S10.Name = "S10"
        Me.S10.Properties.AdvancedModeOptions.Label = "-"
        Me.S10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S10.Properties.Appearance.Options.UseFont = True
        Me.S10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.S10.Properties.NullText = ""
        Me.S10.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.S10.Properties.PopupView = Me.GridView32
        Me.S10.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.S10.Size = New System.Drawing.Size(400, 34)
        Me.S10.TabIndex = 827
        Me.S10.Visible = False
        '
        'GridView32
        '
        Me.GridView32.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn32})
        Me.GridView32.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView32.Name = "GridView32"
        Me.GridView32.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView32.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView32.OptionsView.ShowAutoFilterRow = True
        Me.GridView32.OptionsView.ShowGroupPanel = False
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Description"
        Me.GridColumn32.FieldName = "keterangan"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        '
        'DGambarBefore
        '
        Me.DGambarBefore.Location = New System.Drawing.Point(24, 203)
        Me.DGambarBefore.MainView = Me.TileView1
        Me.DGambarBefore.Name = "DGambarBefore"
        Me.DGambarBefore.Size = New System.Drawing.Size(1583, 627)
        Me.DGambarBefore.TabIndex = 899
        Me.DGambarBefore.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        ContextButton1.Id = New System.Guid("5f064f2f-6c68-4cb7-aaaf-9b7a06a84d8f")
        ContextButton1.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "tombol_hapus_before"
        Me.TileView1.ContextButtons.Add(ContextButton1)
        Me.TileView1.GridControl = Me.DGambarBefore
        Me.TileView1.Name = "TileView1"
        '
        'tombol_upload_before
        '
        Me.tombol_upload_before.AutoWidthInLayoutControl = True
        Me.tombol_upload_before.ImageOptions.Image = CType(resources.GetObject("tombol_upload_before.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_upload_before.Location = New System.Drawing.Point(315, 163)
        Me.tombol_upload_before.Name = "tombol_upload_before"
        Me.tombol_upload_before.Size = New System.Drawing.Size(75, 36)
        Me.tombol_upload_before.StyleController = Me.LayoutControl1
        Me.tombol_upload_before.TabIndex = 898
        Me.tombol_upload_before.Text = "Upload"
        '
        'KETERANGAN_IMAGE
        '
        Me.KETERANGAN_IMAGE.Location = New System.Drawing.Point(24, 163)
        Me.KETERANGAN_IMAGE.Name = "KETERANGAN_IMAGE"
        Me.KETERANGAN_IMAGE.Properties.AdvancedModeOptions.Label = "Description"
        Me.KETERANGAN_IMAGE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.KETERANGAN_IMAGE.Size = New System.Drawing.Size(287, 34)
        Me.KETERANGAN_IMAGE.StyleController = Me.LayoutControl1
        Me.KETERANGAN_IMAGE.TabIndex = 900
        '
        'RAISED_BY
        '
        Me.RAISED_BY.Enabled = False
        Me.RAISED_BY.Location = New System.Drawing.Point(24, 163)
        Me.RAISED_BY.Name = "RAISED_BY"
        Me.RAISED_BY.Properties.AdvancedModeOptions.Label = "Raised By"
        Me.RAISED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_BY.Size = New System.Drawing.Size(212, 34)
        Me.RAISED_BY.StyleController = Me.LayoutControl1
        Me.RAISED_BY.TabIndex = 858
        '
        'ASSIGNED_TO
        '
        Me.ASSIGNED_TO.EditValue = ""
        Me.ASSIGNED_TO.EnterMoveNextControl = True
        Me.ASSIGNED_TO.Location = New System.Drawing.Point(24, 163)
        Me.ASSIGNED_TO.Name = "ASSIGNED_TO"
        Me.ASSIGNED_TO.Properties.AdvancedModeOptions.Label = "Assigned To ( 236 )"
        Me.ASSIGNED_TO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIGNED_TO.Properties.Appearance.Options.UseFont = True
        Me.ASSIGNED_TO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ASSIGNED_TO.Properties.NullText = ""
        Me.ASSIGNED_TO.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.ASSIGNED_TO.Properties.PopupView = Me.GridView6
        Me.ASSIGNED_TO.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ASSIGNED_TO.Size = New System.Drawing.Size(431, 34)
        Me.ASSIGNED_TO.StyleController = Me.LayoutControl1
        Me.ASSIGNED_TO.TabIndex = 1
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Description"
        Me.GridColumn6.FieldName = "keterangan"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'RAISED_TIME
        '
        Me.RAISED_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.RAISED_TIME.Enabled = False
        Me.RAISED_TIME.Location = New System.Drawing.Point(216, 467)
        Me.RAISED_TIME.Name = "RAISED_TIME"
        Me.RAISED_TIME.Properties.AdvancedModeOptions.Label = "Raised Time"
        Me.RAISED_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RAISED_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_TIME.Size = New System.Drawing.Size(165, 34)
        Me.RAISED_TIME.StyleController = Me.LayoutControl1
        Me.RAISED_TIME.TabIndex = 869
        '
        'REQUIRED_BY_TIME
        '
        Me.REQUIRED_BY_TIME.EditValue = New Date(2025, 8, 4, 0, 0, 0, 0)
        Me.REQUIRED_BY_TIME.Location = New System.Drawing.Point(216, 429)
        Me.REQUIRED_BY_TIME.Name = "REQUIRED_BY_TIME"
        Me.REQUIRED_BY_TIME.Properties.AdvancedModeOptions.Label = "Required By Time"
        Me.REQUIRED_BY_TIME.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_BY_TIME.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUIRED_BY_TIME.Size = New System.Drawing.Size(165, 34)
        Me.REQUIRED_BY_TIME.StyleController = Me.LayoutControl1
        Me.REQUIRED_BY_TIME.TabIndex = 1
        '
        'RAISED_DATE
        '
        Me.RAISED_DATE.EditValue = Nothing
        Me.RAISED_DATE.Enabled = False
        Me.RAISED_DATE.Location = New System.Drawing.Point(24, 467)
        Me.RAISED_DATE.Name = "RAISED_DATE"
        Me.RAISED_DATE.Properties.AdvancedModeOptions.Label = "Raised Date"
        Me.RAISED_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RAISED_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RAISED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_DATE.Size = New System.Drawing.Size(188, 34)
        Me.RAISED_DATE.StyleController = Me.LayoutControl1
        Me.RAISED_DATE.TabIndex = 14
        '
        'REQUIRED_BY_DATE
        '
        Me.REQUIRED_BY_DATE.EditValue = Nothing
        Me.REQUIRED_BY_DATE.Location = New System.Drawing.Point(24, 429)
        Me.REQUIRED_BY_DATE.Name = "REQUIRED_BY_DATE"
        Me.REQUIRED_BY_DATE.Properties.AdvancedModeOptions.Label = "Required By Date"
        Me.REQUIRED_BY_DATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_BY_DATE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUIRED_BY_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUIRED_BY_DATE.Size = New System.Drawing.Size(188, 34)
        Me.REQUIRED_BY_DATE.StyleController = Me.LayoutControl1
        Me.REQUIRED_BY_DATE.TabIndex = 12
        '
        'EMPLOYE
        '
        Me.EMPLOYE.EditValue = ""
        Me.EMPLOYE.EnterMoveNextControl = True
        Me.EMPLOYE.Location = New System.Drawing.Point(24, 163)
        Me.EMPLOYE.Name = "EMPLOYE"
        Me.EMPLOYE.Properties.AdvancedModeOptions.Label = "Employee ( 236 )"
        Me.EMPLOYE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMPLOYE.Properties.Appearance.Options.UseFont = True
        Me.EMPLOYE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EMPLOYE.Properties.NullText = ""
        Me.EMPLOYE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EMPLOYE.Properties.PopupView = Me.GridView4
        Me.EMPLOYE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EMPLOYE.Size = New System.Drawing.Size(357, 34)
        Me.EMPLOYE.StyleController = Me.LayoutControl1
        Me.EMPLOYE.TabIndex = 8
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Description"
        Me.GridColumn3.FieldName = "keterangan"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'WORK_REQUEST_ID
        '
        Me.WORK_REQUEST_ID.Enabled = False
        Me.WORK_REQUEST_ID.Location = New System.Drawing.Point(12, 12)
        Me.WORK_REQUEST_ID.Name = "WORK_REQUEST_ID"
        Me.WORK_REQUEST_ID.Properties.AdvancedModeOptions.Label = "Work Request ID"
        Me.WORK_REQUEST_ID.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_REQUEST_ID.Size = New System.Drawing.Size(169, 34)
        Me.WORK_REQUEST_ID.StyleController = Me.LayoutControl1
        Me.WORK_REQUEST_ID.TabIndex = 4
        '
        'REQUEST_TYPE
        '
        Me.REQUEST_TYPE.EditValue = ""
        Me.REQUEST_TYPE.EnterMoveNextControl = True
        Me.REQUEST_TYPE.Location = New System.Drawing.Point(24, 353)
        Me.REQUEST_TYPE.Name = "REQUEST_TYPE"
        Me.REQUEST_TYPE.Properties.AdvancedModeOptions.Label = "Request Type ( 263 )"
        Me.REQUEST_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REQUEST_TYPE.Properties.Appearance.Options.UseFont = True
        Me.REQUEST_TYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REQUEST_TYPE.Properties.NullText = ""
        Me.REQUEST_TYPE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.REQUEST_TYPE.Properties.PopupView = Me.GridView14
        Me.REQUEST_TYPE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REQUEST_TYPE.Size = New System.Drawing.Size(357, 34)
        Me.REQUEST_TYPE.StyleController = Me.LayoutControl1
        Me.REQUEST_TYPE.TabIndex = 871
        '
        'GridView14
        '
        Me.GridView14.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14})
        Me.GridView14.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView14.Name = "GridView14"
        Me.GridView14.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView14.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView14.OptionsView.ShowAutoFilterRow = True
        Me.GridView14.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Description"
        Me.GridColumn14.FieldName = "keterangan"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'XXX
        '
        Me.XXX.Enabled = False
        Me.XXX.Location = New System.Drawing.Point(24, 277)
        Me.XXX.Name = "XXX"
        Me.XXX.Properties.AdvancedModeOptions.Label = "Equipment Description"
        Me.XXX.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.XXX.Size = New System.Drawing.Size(357, 34)
        Me.XXX.StyleController = Me.LayoutControl1
        Me.XXX.TabIndex = 870
        '
        'tombol_cancel
        '
        Me.tombol_cancel.AutoWidthInLayoutControl = True
        Me.tombol_cancel.Enabled = False
        Me.tombol_cancel.ImageOptions.Image = CType(resources.GetObject("tombol_cancel.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_cancel.Location = New System.Drawing.Point(475, 12)
        Me.tombol_cancel.Name = "tombol_cancel"
        Me.tombol_cancel.Size = New System.Drawing.Size(74, 36)
        Me.tombol_cancel.StyleController = Me.LayoutControl1
        Me.tombol_cancel.TabIndex = 868
        Me.tombol_cancel.Text = "Cancel"
        '
        'tombol_close
        '
        Me.tombol_close.AutoWidthInLayoutControl = True
        Me.tombol_close.Enabled = False
        Me.tombol_close.ImageOptions.Image = CType(resources.GetObject("tombol_close.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_close.Location = New System.Drawing.Point(403, 12)
        Me.tombol_close.Name = "tombol_close"
        Me.tombol_close.Size = New System.Drawing.Size(68, 36)
        Me.tombol_close.StyleController = Me.LayoutControl1
        Me.tombol_close.TabIndex = 867
        Me.tombol_close.Text = "Close"
        '
        'CREATION_DATE
        '
        Me.CREATION_DATE.Enabled = False
        Me.CREATION_DATE.Location = New System.Drawing.Point(240, 277)
        Me.CREATION_DATE.Name = "CREATION_DATE"
        Me.CREATION_DATE.Properties.AdvancedModeOptions.Label = "Creation Date"
        Me.CREATION_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CREATION_DATE.Size = New System.Drawing.Size(194, 34)
        Me.CREATION_DATE.StyleController = Me.LayoutControl1
        Me.CREATION_DATE.TabIndex = 865
        '
        'CLOSED_DATE
        '
        Me.CLOSED_DATE.Enabled = False
        Me.CLOSED_DATE.Location = New System.Drawing.Point(240, 239)
        Me.CLOSED_DATE.Name = "CLOSED_DATE"
        Me.CLOSED_DATE.Properties.AdvancedModeOptions.Label = "Closed Date"
        Me.CLOSED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CLOSED_DATE.Size = New System.Drawing.Size(194, 34)
        Me.CLOSED_DATE.StyleController = Me.LayoutControl1
        Me.CLOSED_DATE.TabIndex = 864
        '
        'LAST_MODIFIED_DATE
        '
        Me.LAST_MODIFIED_DATE.Enabled = False
        Me.LAST_MODIFIED_DATE.Location = New System.Drawing.Point(240, 201)
        Me.LAST_MODIFIED_DATE.Name = "LAST_MODIFIED_DATE"
        Me.LAST_MODIFIED_DATE.Properties.AdvancedModeOptions.Label = "Last Modified Date"
        Me.LAST_MODIFIED_DATE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LAST_MODIFIED_DATE.Size = New System.Drawing.Size(194, 34)
        Me.LAST_MODIFIED_DATE.StyleController = Me.LayoutControl1
        Me.LAST_MODIFIED_DATE.TabIndex = 863
        '
        'RAISED_DATE_H
        '
        Me.RAISED_DATE_H.Enabled = False
        Me.RAISED_DATE_H.Location = New System.Drawing.Point(240, 163)
        Me.RAISED_DATE_H.Name = "RAISED_DATE_H"
        Me.RAISED_DATE_H.Properties.AdvancedModeOptions.Label = "Raised Date"
        Me.RAISED_DATE_H.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.RAISED_DATE_H.Size = New System.Drawing.Size(194, 34)
        Me.RAISED_DATE_H.StyleController = Me.LayoutControl1
        Me.RAISED_DATE_H.TabIndex = 862
        '
        'CREATION_BY
        '
        Me.CREATION_BY.Enabled = False
        Me.CREATION_BY.Location = New System.Drawing.Point(24, 277)
        Me.CREATION_BY.Name = "CREATION_BY"
        Me.CREATION_BY.Properties.AdvancedModeOptions.Label = "Creation By"
        Me.CREATION_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CREATION_BY.Size = New System.Drawing.Size(212, 34)
        Me.CREATION_BY.StyleController = Me.LayoutControl1
        Me.CREATION_BY.TabIndex = 861
        '
        'CLOSED_BY
        '
        Me.CLOSED_BY.Enabled = False
        Me.CLOSED_BY.Location = New System.Drawing.Point(24, 239)
        Me.CLOSED_BY.Name = "CLOSED_BY"
        Me.CLOSED_BY.Properties.AdvancedModeOptions.Label = "Closed By"
        Me.CLOSED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CLOSED_BY.Size = New System.Drawing.Size(212, 34)
        Me.CLOSED_BY.StyleController = Me.LayoutControl1
        Me.CLOSED_BY.TabIndex = 860
        '
        'LAST_MODIFIED_BY
        '
        Me.LAST_MODIFIED_BY.Enabled = False
        Me.LAST_MODIFIED_BY.Location = New System.Drawing.Point(24, 201)
        Me.LAST_MODIFIED_BY.Name = "LAST_MODIFIED_BY"
        Me.LAST_MODIFIED_BY.Properties.AdvancedModeOptions.Label = "Last Modified By"
        Me.LAST_MODIFIED_BY.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.LAST_MODIFIED_BY.Size = New System.Drawing.Size(212, 34)
        Me.LAST_MODIFIED_BY.StyleController = Me.LayoutControl1
        Me.LAST_MODIFIED_BY.TabIndex = 859
        '
        'PRIORITY1
        '
        Me.PRIORITY1.EditValue = ""
        Me.PRIORITY1.EnterMoveNextControl = True
        Me.PRIORITY1.Location = New System.Drawing.Point(24, 391)
        Me.PRIORITY1.Name = "PRIORITY1"
        Me.PRIORITY1.Properties.AdvancedModeOptions.Label = "Priority ( 252 )"
        Me.PRIORITY1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRIORITY1.Properties.Appearance.Options.UseFont = True
        Me.PRIORITY1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PRIORITY1.Properties.NullText = ""
        Me.PRIORITY1.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.PRIORITY1.Properties.PopupView = Me.GridView11
        Me.PRIORITY1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.PRIORITY1.Size = New System.Drawing.Size(357, 34)
        Me.PRIORITY1.StyleController = Me.LayoutControl1
        Me.PRIORITY1.TabIndex = 855
        '
        'GridView11
        '
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11})
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView11.OptionsView.ShowAutoFilterRow = True
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Description"
        Me.GridColumn11.FieldName = "keterangan"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'STANDART_JOB_DISTRICT
        '
        Me.STANDART_JOB_DISTRICT.EditValue = ""
        Me.STANDART_JOB_DISTRICT.Enabled = False
        Me.STANDART_JOB_DISTRICT.EnterMoveNextControl = True
        Me.STANDART_JOB_DISTRICT.Location = New System.Drawing.Point(24, 201)
        Me.STANDART_JOB_DISTRICT.Name = "STANDART_JOB_DISTRICT"
        Me.STANDART_JOB_DISTRICT.Properties.AdvancedModeOptions.Label = "Standart Job District"
        Me.STANDART_JOB_DISTRICT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STANDART_JOB_DISTRICT.Properties.Appearance.Options.UseFont = True
        Me.STANDART_JOB_DISTRICT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STANDART_JOB_DISTRICT.Properties.NullText = ""
        Me.STANDART_JOB_DISTRICT.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STANDART_JOB_DISTRICT.Properties.PopupView = Me.GridView10
        Me.STANDART_JOB_DISTRICT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB_DISTRICT.Size = New System.Drawing.Size(305, 34)
        Me.STANDART_JOB_DISTRICT.StyleController = Me.LayoutControl1
        Me.STANDART_JOB_DISTRICT.TabIndex = 854
        '
        'GridView10
        '
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10})
        Me.GridView10.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView10.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView10.OptionsView.ShowAutoFilterRow = True
        Me.GridView10.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Description"
        Me.GridColumn10.FieldName = "keterangan"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'STANDART_JOB
        '
        Me.STANDART_JOB.EditValue = ""
        Me.STANDART_JOB.EnterMoveNextControl = True
        Me.STANDART_JOB.Location = New System.Drawing.Point(24, 163)
        Me.STANDART_JOB.Name = "STANDART_JOB"
        Me.STANDART_JOB.Properties.AdvancedModeOptions.Label = "Standart Job ( 254 )"
        Me.STANDART_JOB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STANDART_JOB.Properties.Appearance.Options.UseFont = True
        Me.STANDART_JOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.STANDART_JOB.Properties.NullText = ""
        Me.STANDART_JOB.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.STANDART_JOB.Properties.PopupView = Me.GridView9
        Me.STANDART_JOB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.STANDART_JOB.Size = New System.Drawing.Size(305, 34)
        Me.STANDART_JOB.StyleController = Me.LayoutControl1
        Me.STANDART_JOB.TabIndex = 853
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9})
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView9.OptionsView.ShowAutoFilterRow = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Description"
        Me.GridColumn9.FieldName = "keterangan"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        '
        'OWNER_ID
        '
        Me.OWNER_ID.EditValue = ""
        Me.OWNER_ID.EnterMoveNextControl = True
        Me.OWNER_ID.Location = New System.Drawing.Point(24, 239)
        Me.OWNER_ID.Name = "OWNER_ID"
        Me.OWNER_ID.Properties.AdvancedModeOptions.Label = "Owner ID ( 236 )"
        Me.OWNER_ID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNER_ID.Properties.Appearance.Options.UseFont = True
        Me.OWNER_ID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OWNER_ID.Properties.NullText = ""
        Me.OWNER_ID.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.OWNER_ID.Properties.PopupView = Me.GridView8
        Me.OWNER_ID.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.OWNER_ID.Size = New System.Drawing.Size(431, 34)
        Me.OWNER_ID.StyleController = Me.LayoutControl1
        Me.OWNER_ID.TabIndex = 10
        '
        'GridView8
        '
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView8.OptionsView.ShowAutoFilterRow = True
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Description"
        Me.GridColumn8.FieldName = "keterangan"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'WORK_GROUP
        '
        Me.WORK_GROUP.EditValue = ""
        Me.WORK_GROUP.EnterMoveNextControl = True
        Me.WORK_GROUP.Location = New System.Drawing.Point(24, 201)
        Me.WORK_GROUP.Name = "WORK_GROUP"
        Me.WORK_GROUP.Properties.AdvancedModeOptions.Label = "Work Group ( 253 )"
        Me.WORK_GROUP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WORK_GROUP.Properties.Appearance.Options.UseFont = True
        Me.WORK_GROUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WORK_GROUP.Properties.NullText = ""
        Me.WORK_GROUP.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.WORK_GROUP.Properties.PopupView = Me.GridView7
        Me.WORK_GROUP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.WORK_GROUP.Size = New System.Drawing.Size(431, 34)
        Me.WORK_GROUP.StyleController = Me.LayoutControl1
        Me.WORK_GROUP.TabIndex = 9
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView7.OptionsView.ShowAutoFilterRow = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Description"
        Me.GridColumn7.FieldName = "keterangan"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'REGION
        '
        Me.REGION.EditValue = ""
        Me.REGION.Enabled = False
        Me.REGION.EnterMoveNextControl = True
        Me.REGION.Location = New System.Drawing.Point(24, 315)
        Me.REGION.Name = "REGION"
        Me.REGION.Properties.AdvancedModeOptions.Label = "Region"
        Me.REGION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REGION.Properties.Appearance.Options.UseFont = True
        Me.REGION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.REGION.Properties.NullText = ""
        Me.REGION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.REGION.Properties.PopupView = Me.GridView3
        Me.REGION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.REGION.Size = New System.Drawing.Size(357, 34)
        Me.REGION.StyleController = Me.LayoutControl1
        Me.REGION.TabIndex = 11
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Description"
        Me.GridColumn4.FieldName = "keterangan"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'EQUIPMENT_REFERENCE
        '
        Me.EQUIPMENT_REFERENCE.EditValue = ""
        Me.EQUIPMENT_REFERENCE.EnterMoveNextControl = True
        Me.EQUIPMENT_REFERENCE.Location = New System.Drawing.Point(24, 239)
        Me.EQUIPMENT_REFERENCE.Name = "EQUIPMENT_REFERENCE"
        Me.EQUIPMENT_REFERENCE.Properties.AdvancedModeOptions.Label = "Equipment Reference ( 241 )"
        Me.EQUIPMENT_REFERENCE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EQUIPMENT_REFERENCE.Properties.Appearance.Options.UseFont = True
        Me.EQUIPMENT_REFERENCE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EQUIPMENT_REFERENCE.Properties.NullText = ""
        Me.EQUIPMENT_REFERENCE.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.EQUIPMENT_REFERENCE.Properties.PopupView = Me.GridView2
        Me.EQUIPMENT_REFERENCE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.EQUIPMENT_REFERENCE.Size = New System.Drawing.Size(357, 34)
        Me.EQUIPMENT_REFERENCE.StyleController = Me.LayoutControl1
        Me.EQUIPMENT_REFERENCE.TabIndex = 10
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn2})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Equipment Number"
        Me.GridColumn20.FieldName = "equipment_number"
        Me.GridColumn20.MaxWidth = 100
        Me.GridColumn20.MinWidth = 100
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        Me.GridColumn20.Width = 100
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Plant Number"
        Me.GridColumn21.FieldName = "plant_number"
        Me.GridColumn21.MaxWidth = 100
        Me.GridColumn21.MinWidth = 100
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 1
        Me.GridColumn21.Width = 100
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Description 1"
        Me.GridColumn22.FieldName = "desc1"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 2
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Description 2"
        Me.GridColumn2.FieldName = "desc2"
        Me.GridColumn2.MaxWidth = 300
        Me.GridColumn2.MinWidth = 300
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 300
        '
        'CLASSIFICATION
        '
        Me.CLASSIFICATION.EditValue = ""
        Me.CLASSIFICATION.EnterMoveNextControl = True
        Me.CLASSIFICATION.Location = New System.Drawing.Point(24, 201)
        Me.CLASSIFICATION.Name = "CLASSIFICATION"
        Me.CLASSIFICATION.Properties.AdvancedModeOptions.Label = "Classification ( 250 )"
        Me.CLASSIFICATION.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CLASSIFICATION.Properties.Appearance.Options.UseFont = True
        Me.CLASSIFICATION.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CLASSIFICATION.Properties.NullText = ""
        Me.CLASSIFICATION.Properties.PopupFormSize = New System.Drawing.Size(1000, 0)
        Me.CLASSIFICATION.Properties.PopupView = Me.GridView1
        Me.CLASSIFICATION.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CLASSIFICATION.Size = New System.Drawing.Size(357, 34)
        Me.CLASSIFICATION.StyleController = Me.LayoutControl1
        Me.CLASSIFICATION.TabIndex = 9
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
        'PC1
        '
        Me.PC1.Location = New System.Drawing.Point(24, 180)
        Me.PC1.Name = "PC1"
        Me.PC1.Size = New System.Drawing.Size(1583, 650)
        Me.PC1.TabIndex = 866
        '
        'DESC2
        '
        Me.DESC2.Location = New System.Drawing.Point(12, 90)
        Me.DESC2.Name = "DESC2"
        Me.DESC2.Properties.AdvancedModeOptions.Label = "Description 2"
        Me.DESC2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC2.Size = New System.Drawing.Size(595, 34)
        Me.DESC2.StyleController = Me.LayoutControl1
        Me.DESC2.TabIndex = 6
        '
        'DESC1
        '
        Me.DESC1.Location = New System.Drawing.Point(12, 52)
        Me.DESC1.Name = "DESC1"
        Me.DESC1.Properties.AdvancedModeOptions.Label = "Description 1"
        Me.DESC1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC1.Size = New System.Drawing.Size(595, 34)
        Me.DESC1.StyleController = Me.LayoutControl1
        Me.DESC1.TabIndex = 5
        '
        'tombol_update
        '
        Me.tombol_update.AutoWidthInLayoutControl = True
        Me.tombol_update.Enabled = False
        Me.tombol_update.ImageOptions.Image = CType(resources.GetObject("tombol_update.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_update.Location = New System.Drawing.Point(322, 12)
        Me.tombol_update.Name = "tombol_update"
        Me.tombol_update.Size = New System.Drawing.Size(77, 36)
        Me.tombol_update.StyleController = Me.LayoutControl1
        Me.tombol_update.TabIndex = 3
        Me.tombol_update.Text = "Update"
        '
        'TOMBOL_BARU
        '
        Me.TOMBOL_BARU.AutoWidthInLayoutControl = True
        Me.TOMBOL_BARU.ImageOptions.Image = CType(resources.GetObject("TOMBOL_BARU.ImageOptions.Image"), System.Drawing.Image)
        Me.TOMBOL_BARU.Location = New System.Drawing.Point(255, 12)
        Me.TOMBOL_BARU.Name = "TOMBOL_BARU"
        Me.TOMBOL_BARU.Size = New System.Drawing.Size(63, 36)
        Me.TOMBOL_BARU.StyleController = Me.LayoutControl1
        Me.TOMBOL_BARU.TabIndex = 2
        Me.TOMBOL_BARU.Text = "New"
        '
        'tombol_simpan_rev
        '
        Me.tombol_simpan_rev.AutoWidthInLayoutControl = True
        Me.tombol_simpan_rev.ImageOptions.Image = CType(resources.GetObject("tombol_simpan_rev.ImageOptions.Image"), System.Drawing.Image)
        Me.tombol_simpan_rev.Location = New System.Drawing.Point(185, 12)
        Me.tombol_simpan_rev.Name = "tombol_simpan_rev"
        Me.tombol_simpan_rev.Size = New System.Drawing.Size(66, 36)
        Me.tombol_simpan_rev.StyleController = Me.LayoutControl1
        Me.tombol_simpan_rev.TabIndex = 0
        Me.tombol_simpan_rev.Text = "Save"
        '
        'DESC3
        '
        Me.DESC3.Location = New System.Drawing.Point(385, 163)
        Me.DESC3.Name = "DESC3"
        Me.DESC3.Properties.AdvancedModeOptions.Label = "Extend Description"
        Me.DESC3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.DESC3.Size = New System.Drawing.Size(1222, 376)
        Me.DESC3.StyleController = Me.LayoutControl1
        Me.DESC3.TabIndex = 1
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.XTC, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1631, 854)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.DESC1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(599, 38)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(599, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(599, 38)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.DESC2
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(599, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(599, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(599, 38)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'XTC
        '
        Me.XTC.Location = New System.Drawing.Point(0, 116)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.LayoutControlGroup1
        Me.XTC.Size = New System.Drawing.Size(1611, 718)
        Me.XTC.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.EmptySpaceItem17, Me.EmptySpaceItem19, Me.EmptySpaceItem18, Me.EmptySpaceItem16, Me.LayoutControlItem25})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup7.Text = "History"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1587, 519)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.LAST_MODIFIED_BY
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(216, 38)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.CLOSED_BY
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(216, 38)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.CREATION_BY
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(216, 38)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.RAISED_DATE_H
        Me.LayoutControlItem29.Location = New System.Drawing.Point(216, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(198, 0)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(198, 38)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.LAST_MODIFIED_DATE
        Me.LayoutControlItem30.Location = New System.Drawing.Point(216, 38)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(198, 38)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.CLOSED_DATE
        Me.LayoutControlItem31.Location = New System.Drawing.Point(216, 76)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(198, 38)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.CREATION_DATE
        Me.LayoutControlItem32.Location = New System.Drawing.Point(216, 114)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(198, 38)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(414, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(1173, 38)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(414, 38)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(1173, 38)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(414, 76)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(1173, 38)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(414, 114)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(1173, 38)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.RAISED_BY
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(216, 38)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(216, 38)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(216, 38)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem21, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem36, Me.EmptySpaceItem5, Me.LayoutControlItem15, Me.LayoutControlItem37, Me.LayoutControlItem14, Me.LayoutControlItem22, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup1.Text = "Work"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CLASSIFICATION
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.EQUIPMENT_REFERENCE
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.REGION
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.XXX
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.DESC3
        Me.LayoutControlItem21.Location = New System.Drawing.Point(361, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(1226, 380)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.EMPLOYE
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.REQUIRED_BY_DATE
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(192, 38)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.REQUIRED_BY_TIME
        Me.LayoutControlItem36.Location = New System.Drawing.Point(192, 266)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(169, 38)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 380)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(1587, 291)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.RAISED_DATE
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(192, 38)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.RAISED_TIME
        Me.LayoutControlItem37.Location = New System.Drawing.Point(192, 304)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(169, 38)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.REQUEST_TYPE
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.PRIORITY1
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.RAISED_BY_USER
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(361, 38)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.EmptySpaceItem9, Me.EmptySpaceItem12, Me.EmptySpaceItem14, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup2.Text = "Assign"
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(1587, 557)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(435, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(1152, 38)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(435, 38)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(1152, 38)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(435, 76)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(1152, 38)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.WORK_GROUP
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.OWNER_ID
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ASSIGNED_TO
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(435, 38)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem11, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem13, Me.EmptySpaceItem8})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup3.Text = "Estimate"
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(1587, 595)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.STANDART_JOB
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(309, 38)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(309, 38)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(309, 38)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.STANDART_JOB_DISTRICT
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(309, 38)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(309, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(1278, 38)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(309, 38)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(1278, 38)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup4.Text = "Risk ( 304 )"
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.PanelControl3
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40, Me.LayoutControlItem39, Me.LayoutControlItem38, Me.EmptySpaceItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup5.Text = "Attach Image"
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.KETERANGAN_IMAGE
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(291, 38)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(291, 38)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(291, 40)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.tombol_upload_before
        Me.LayoutControlItem39.Location = New System.Drawing.Point(291, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(79, 40)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.DGambarBefore
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(1587, 631)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(370, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(1217, 40)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33, Me.SimpleLabelItem1})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1587, 671)
        Me.LayoutControlGroup6.Text = "Reference Code ( 243 )"
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.PC1
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(1587, 654)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(1587, 17)
        Me.SimpleLabelItem1.Text = "Refference Table : Work Request"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(161, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.WORK_REQUEST_ID
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(173, 38)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(173, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(173, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(541, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1070, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.tombol_simpan_rev
        Me.LayoutControlItem3.Location = New System.Drawing.Point(173, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TOMBOL_BARU
        Me.LayoutControlItem2.Location = New System.Drawing.Point(243, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(67, 40)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tombol_update
        Me.LayoutControlItem1.Location = New System.Drawing.Point(310, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(81, 40)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.tombol_close
        Me.LayoutControlItem34.Location = New System.Drawing.Point(391, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(72, 40)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.tombol_cancel
        Me.LayoutControlItem35.Location = New System.Drawing.Point(463, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(78, 40)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(599, 40)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1012, 38)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(599, 78)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1012, 38)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'WORequest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1631, 854)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "WORequest"
        Me.Text = "WORequest"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.RAISED_BY_USER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.S1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGambarBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KETERANGAN_IMAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAISED_BY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ASSIGNED_TO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAISED_TIME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REQUIRED_BY_TIME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAISED_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAISED_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REQUIRED_BY_DATE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REQUIRED_BY_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMPLOYE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_REQUEST_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REQUEST_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XXX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CREATION_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLOSED_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAST_MODIFIED_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAISED_DATE_H.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CREATION_BY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLOSED_BY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAST_MODIFIED_BY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRIORITY1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STANDART_JOB_DISTRICT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STANDART_JOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OWNER_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WORK_GROUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REGION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQUIPMENT_REFERENCE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLASSIFICATION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESC3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
