' Declares the designer half of the MST form: the DevExpress editors, buttons, grid, timer and
' layout items it hosts, plus a PostgreSQL connection, a command and two string fields. Every
' control field is declared WithEvents, so a method anywhere in this partial class can bind to its
' events with a Handles clause, and both halves of the class share all these fields.
Imports Npgsql
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MST
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout control items and empty space items place and space the hosted controls inside the
    ''' DevExpress layout.
    ''' </summary>
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these buttons directly, not only
    ''' this form.
    ''' </summary>
    Friend WithEvents tombol_save_as As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_new_search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_hapus_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_new_rev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_submit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' PLANT_NUMBER and EQUIPMENT_NUMBER are TextEdit controls, so their values are read through
    ''' the control, for example its Text or EditValue property.
    ''' </summary>
    Friend WithEvents PLANT_NUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EQUIPMENT_NUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Timer is written without a namespace, so it resolves through the project's imports.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents tombol_cari_equipment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MAX_INSTANCE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSuppres As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_view As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' D1 is the grid control and D1View is a GridView, the DevExpress view type that lays a grid's
    ''' data out as rows and columns.
    ''' </summary>
    Friend WithEvents D1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' These are private, so only this class can open, run or reuse them, and each is Nothing until
    ''' assigned.
    ''' </summary>
    Private myConnection As NpgsqlConnection
    Private CMD As NpgsqlCommand

    ''' <summary>
    ''' This one declaration makes both lokasi_data and frm Private Strings, each starting as
    ''' Nothing.
    ''' </summary>
    Private lokasi_data As String, frm As String

End Class
