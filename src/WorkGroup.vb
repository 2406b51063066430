' Declares the controls and class-level state of one part of a partial DevExpress form. Text
' editors hold location and work group codes and names, search lookups select a team leader and an
' employee, and date editors hold start and effective dates. A grid, layout groups and items, and
' three kinds of button arrange the screen. Npgsql connection and command fields, three string
' fields and an instant feedback source are shared by every member of the class.
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraEditors
Imports Npgsql
Imports NpgsqlTypes
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class WorkGroup
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Friend opens them to any code in the same assembly.
    ''' </summary>
    Friend WithEvents LOCATION_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LOCATION_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WORK_GROUP_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WORK_GROUP_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A SearchLookUpEdit lists its choices in a popup grid view, and its EditValue holds the value
    ''' field of the chosen row.
    ''' </summary>
    Friend WithEvents TEAM_LEADER As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents START_DATE As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EFFECTIVE_DATE As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents D2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents D2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tombol_simpan_employee As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents START_DATE1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EMPLOYEE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is never placed on the form directly; a grid column takes it as its
    ''' in-place editor, so its buttons appear in each cell of that column.
    ''' </summary>
    Friend WithEvents tombol_hapus_employee As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tombol_tambah_employee As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level makes these fields Private, and they hold Nothing until assigned; an
    ''' Npgsql command runs only on an open connection.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Dim frm As String
    Dim kode_awal As String
    ''' <summary>
    ''' In instant feedback mode this source loads grid rows asynchronously from the queryable that
    ''' its GetQueryable event supplies.
    ''' </summary>
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource

End Class
