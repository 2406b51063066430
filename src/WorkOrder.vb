' Declares one part of the WorkOrder form, a DevExpress XtraForm. The form holds two
' SearchLookUpEdit completion-code pickers, each beside its own grid view, along with buttons,
' layout items, grid columns and an image collection. It also keeps form-level Npgsql connection
' and command fields and several string fields.
Imports System.ComponentModel
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports MyApp.Shared
Imports Npgsql
Imports NpgsqlTypes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WorkOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind to these controls' events. Assigning a new
    ''' instance to one of these fields moves any bound handlers to that instance.
    ''' </summary>
    Friend WithEvents COMPLETION_CODE As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_complete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem126 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup29 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents COMPLETION_CODE_TASK As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView22 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_complete_task As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem127 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tombol_add_task As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem128 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tombol_rebuild As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem129 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' At class level, Dim makes these fields Private to WorkOrder. None is initialized here, so
    ''' each starts as Nothing.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    Dim CMD As NpgsqlCommand
    Dim CMD1 As NpgsqlCommand
    ''' <summary>
    ''' Each of these Strings also starts as Nothing, so calling an instance method on it before it
    ''' is assigned throws NullReferenceException.
    ''' </summary>
    Dim lokasi_data As String
    Dim ID_TASK As String
    Dim selectedFileId As String
    Dim selectedFileName As String

End Class
