' Partial designer half of a DevExpress XtraForm that declares its grid, layout, editor and button
' controls along with the form-level state fields. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form is torn down.
Imports Npgsql
Imports DevExpress.Data.Linq
Imports DevExpress.XtraReports.UI
Imports MyApp.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class BonPermintaan
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only if the designer added components, and managed parts are
        ' released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form always frees its handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses, and Friend exposes
    ''' them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AVAILABLE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SOH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NamaLaporan As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmbol_cetak_asli As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NO_BON_CETAK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PC As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' The connection and command are declared without instances, so both stay Nothing until code
    ''' assigns them.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim lokasi_data As String
    Dim CMD As NpgsqlCommand
    ''' <summary>
    ''' A new Settings instance is created with each form.
    ''' </summary>
    Dim settings As New Settings
    Dim KodeBon As String
    Dim mulai As String = "1"
    Dim nama_grid As String = ""
    ''' <summary>
    ''' Both focused-row handles start at 0.
    ''' </summary>
    Dim mainFocusedRowHandle As Integer = 0
    Dim detailFocusedRowHandle As Integer = 0
    Dim NO_BON As String
    Dim frm As String = ""
    ''' <summary>
    ''' This instant-feedback source begins as Nothing.
    ''' </summary>
    Private ifs As LinqInstantFeedbackSource
    Dim KODE_BON As String
    Private currentReport As XtraReport
End Class
