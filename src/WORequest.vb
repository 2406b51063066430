' Declares the designer-held fields of an XtraForm partial class: SearchLookUpEdit controls with
' grid views and columns listed beside them, layout items, a text edit, and private fields for an
' Npgsql PostgreSQL connection and command, two strings and a LINQ instant-feedback source. No
' field is given an initial value, so each one is Nothing until it is assigned.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports Npgsql

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets code elsewhere in the same assembly reach these controls, and WithEvents lets
    ''' methods attach to their events through Handles clauses. S3 to S10 repeat one pattern of
    ''' editor, grid view and column, but the view and column numbers do not follow the editor
    ''' numbers; for example, S7 is listed beside GridView13 and GridColumn17.
    ''' </summary>
    Friend WithEvents S3 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView18 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S4 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView17 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S5 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView16 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S6 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView15 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S7 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView13 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S8 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView30 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S9 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView31 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents S10 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView32 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' S1 comes after the S3 to S10 block and has GridView12 and GridColumn12 beside it.
    ''' </summary>
    Friend WithEvents S1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView12 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' GridColumn20 to GridColumn22 are declared with no editor or view beside them.
    ''' </summary>
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RAISED_BY_USER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes these fields Private. The connection and command are Nothing until
    ''' created, so any use must come after they are assigned.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim lokasi_data As String
    Dim EGI As String
    Dim ifs As DevExpress.Data.Linq.LinqInstantFeedbackSource

End Class
