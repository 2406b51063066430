Imports System.Data.SqlClient
Imports MyApp.Shared
Imports DevExpress.XtraGantt.Chart.ViewAdapters
Imports DevExpress.XtraPrinting.Native

Partial Public Class PurchaseOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim mulai As String = "1" ' untuk combo kode supplier
    Dim set_ppn1 As Decimal = "0"
    ''' <summary>
    ''' Running totals start at zero.
    ''' </summary>
    Dim subtotal As Decimal = 0
    Dim total_disc As Decimal = 0
    Dim total_ppn As Decimal = 0
    Dim total_pph As Decimal = 0
    Dim grandtotal As Decimal = 0

    Dim frm As String = "" 'name form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds none, so it must be checked before
        ' disposing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
