' Declares the controls of a DevExpress form and the private state it uses for PostgreSQL access.
' The controls are layout items, a tabbed group, a bar manager with four dock controls, three bar
' buttons, a popup menu, a timer, a grid column and a refresh button. Nothing is assigned in this
' part, so every field starts as Nothing.
Imports Npgsql
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PurchaseOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from the whole assembly. WithEvents lets methods bind
    ''' to them with Handles clauses, and assigning a new instance to a field moves those handlers
    ''' onto that instance.
    ''' </summary>
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' These bar items belong to the BarManager1 item set, and the PUP popup menu is a DevExpress
    ''' PopupMenu that can list them.
    ''' </summary>
    Friend WithEvents tombol_proses_pembelian As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_info_harga As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tombol_hapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PUP As DevExpress.XtraBars.PopupMenu
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XTC As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level declares a Private field, so this state is shared by every method of the
    ''' form instance.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim lokasi_data As String
    Dim CMD As NpgsqlCommand
    Dim KODE_PO As String
    ''' <summary>
    ''' A LinqInstantFeedbackSource fetches rows in the background, so a grid bound to it stays
    ''' responsive while data loads.
    ''' </summary>
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource

End Class
