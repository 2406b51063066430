Imports DevExpress.XtraLayout

Partial Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControl1 As LayoutControl
    Friend WithEvents Root As LayoutControlGroup
    Friend WithEvents tombol_hapus_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_submit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As LayoutControlItem
    Friend WithEvents LayoutControlItem4 As LayoutControlItem
    Friend WithEvents LayoutControlItem6 As LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As EmptySpaceItem
    Friend WithEvents D1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeListColumn9 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemMemoEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents LayoutControlItem1 As LayoutControlItem
    Friend WithEvents EQUIPMENT_DESC2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EQUIPMENT_DESC1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EQUIPMENT_REFERENCE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EQUIPMENT_NUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DISTRICT_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents STATUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WORK_ORDER_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XTC As TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As LayoutControlItem
    Friend WithEvents LayoutControlItem2 As LayoutControlItem
    Friend WithEvents LayoutControlItem7 As LayoutControlItem
    Friend WithEvents LayoutControlItem8 As LayoutControlItem
    Friend WithEvents LayoutControlItem10 As LayoutControlItem
    Friend WithEvents LayoutControlItem11 As LayoutControlItem
    Friend WithEvents LayoutControlItem9 As LayoutControlItem
    Friend WithEvents STANDART_JOB As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MODIFIER_CODE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents COMPONENT_CODE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem13 As LayoutControlItem
    Friend WithEvents LayoutControlItem12 As LayoutControlItem
    Friend WithEvents LayoutControlItem14 As LayoutControlItem
    Friend WithEvents WORK_ORDER_DESC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem15 As LayoutControlItem
    Friend WithEvents WORK_ORDER_TYPE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XTC1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MAINTENANCE_TYPE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WORK_GROUP As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RELATED_WORK_ORDER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RAISED_TIME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RAISED_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ORIGINATOR As DevExpress.XtraEditors.TextEdit
End Class
