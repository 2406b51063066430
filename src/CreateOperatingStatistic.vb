' Declares the DevExpress layout, grid, lookup, text, check and button controls of an XtraForm,
' plus private state fields for an Npgsql PostgreSQL connection and command, an instant-feedback
' data source, three String fields, one String named frm and two Decimal values; no methods appear
' here.
Imports System.Runtime.CompilerServices
Imports Npgsql
Imports DevExpress.XtraSplashScreen
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class CreateOperatingStatistic
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets handlers declared with Handles bind to them, and
    ''' assigning a new instance to one of these fields moves those handlers to the new control.
    ''' Friend access lets other code in the same assembly read or change them.
    ''' </summary>
    Friend WithEvents tombol_reset_meter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tombol_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents tombol_opening_balance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A GridControl shows its rows through a view, and D3View is the GridView type that pairs with
    ''' it; the six GridColumn fields that follow are grid columns.
    ''' </summary>
    Friend WithEvents D3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D3View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' TextEdit controls hold their content in EditValue and Text, and these stay Nothing or empty
    ''' until code or the user fills them.
    ''' </summary>
    Friend WithEvents EGI1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PLANT_NUMBER1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DESC11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DESC21 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A SearchLookUpEdit shows its drop-down rows through an embedded GridView, so each lookup
    ''' control here needs a grid view type such as GridView101 or GridView11.
    ''' </summary>
    Friend WithEvents EQUIP1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView101 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn161 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn171 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn181 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn191 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents STATISTIC_TYPE1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn110 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_comfirm1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents G3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A CheckEdit reports its state through the Boolean Checked property, which is False unless
    ''' set.
    ''' </summary>
    Friend WithEvents chkReversal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These three TextEdit fields, together with JUMLAH_STATISTIC below, are free text editors, so
    ''' any numeric use must parse their text and handle empty or non-numeric input.
    ''' </summary>
    Friend WithEvents DAYS_FOR_AVERAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AVERAGE_STATISTIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MAX_STATISTIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents JUMLAH_STATISTIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Class-level Dim fields are private, and this connection is Nothing until assigned; Npgsql
    ''' requires it to be open before a command using it can run.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Dim frm As String
    ''' <summary>
    ''' A LinqInstantFeedbackSource loads rows for a bound grid in the background, so rows may still
    ''' be arriving while the grid is on screen.
    ''' </summary>
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource
    Dim mulai As String
    ''' <summary>
    ''' These Decimal fields start at 0 and keep exact base-10 values, which avoids binary
    ''' floating-point rounding in sums and differences.
    ''' </summary>
    Dim firstValue As Decimal
    Dim lastValue As Decimal
    Dim ubah As String

End Class
