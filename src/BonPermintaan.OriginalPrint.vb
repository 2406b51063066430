' Prints a purchase requisition and records the print, with a key-code gate on reprints, and maps
' the `v_bon_permintaan` view for a date-filtered grid source. The click handler runs three checks
' in order, each a separate command on `myConnection` preceded by `BukaKoneksi`: unapproved detail
' items, the stored print count, and, for a reprint only, the key code. The first print and an
' approved reprint both add one to `cetak`, stamp the print date, time and user, and write a
' history row. The LinqToDB types at the end back `BonPermintaanQuery_GetQueryable`.
Imports Npgsql
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.DataProcessing
Imports modulMaintenance.MainForm
Imports MyApp.Shared.Diagnostics
Imports modulMaintenance.Utils
Imports System.Data.DataRow
Imports System.Data.DataColumnCollection
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports System.Runtime.CompilerServices
Imports modulMaintenance.BonPermintaan
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu

Partial Public Class BonPermintaan
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub tmbol_cetak_asli_Click(sender As Object, e As EventArgs) Handles tmbol_cetak_asli.Click
        Dim dr As NpgsqlDataReader
        Dim temp_jml As Integer

        'cek di detail bon, apakah masih ada data yg belum dijadikan PM
        Call BukaKoneksi()
        ' Counts detail lines of this requisition that have no matching `id_bon` in
        ' `detail_bon_app`. For example, with 3 lines of which 2 are approved, the result is 1 and
        ' printing stops with "= 1 item(s)".
        CMD = New NpgsqlCommand("select coalesce(count(detail_bon.id),0) as cetak 
                    from detail_bon 
                where detail_bon.no_bon = @no_bon
                    and detail_bon.id not in (select id_bon from detail_bon_app)", myConnection)
        CMD.Parameters.AddWithValue("@no_bon", NO_BON_CETAK.Text)
        dr = CMD.ExecuteReader()
        ' Starts at 0 so that a result with no row lets printing proceed.
        temp_jml = 0
        If dr.Read Then
            temp_jml = dr.Item("cetak")
        End If
        If temp_jml > 0 Then
            MsgBox("Cannot proceed, number of items not approved = " & temp_jml & " item(s)")
            Exit Sub
        End If

        Call BukaKoneksi()
        ' A missing `bon_permintaan` row or a null `cetak` both give 0, so the requisition is
        ' handled as a first print.
        CMD = New NpgsqlCommand("select coalesce(cetak,0) as cetak from bon_permintaan where no_bon = @no_bon", myConnection)
        CMD.Parameters.AddWithValue("@no_bon", NO_BON_CETAK.Text)
        dr = CMD.ExecuteReader
        temp_jml = 0
        If dr.Read Then
            temp_jml = dr.Item("cetak")
        End If
        ' Once a first print has set `cetak` to 1 or more, every later print goes through the
        ' key-code check.
        If temp_jml > 0 Then
            Dim password As String
            password = InputBox("Please enter the key code:", "Code")
            Call BukaKoneksi()
            ' The key is valid only when a row in `pass` has this exact name and the typed text.
            ' Cancelling the input box sends the text the box returns.
            CMD = New NpgsqlCommand("select * from pass where nama = 'Reprint Purchase Requisition' and pass = @pass", myConnection)
            CMD.Parameters.AddWithValue("@pass", password)
            dr = CMD.ExecuteReader
            If dr.Read Then
                If currentReport IsNot Nothing Then
                    currentReport.Print()
                Else
                    MessageBox.Show("No report available to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Dim st_sql As String
                ' The date and time are formatted from the client clock into the SQL text, while
                ' `last_print_nk` takes the database's `current_user`.
                st_sql = "update bon_permintaan set cetak = cetak + 1,
                    last_print_date = '" & Format(Now(), "yyyy-MM-dd") & "', 
                    last_print_time = '" & Format(Now(), "HH:mm:ss") & "',
                    last_print_nk = current_user 
                where no_bon = @no_bon;"

                ' Both statements run as one batch through a single `ExecuteNonQuery`, and both
                ' use the same `@no_bon` parameter.
                st_sql = st_sql & "insert into bon_permintaan_hist (no_bon, keterangan)
                    values(@no_bon,'Reprint Purchase Requisition');"

                Call BukaKoneksi()
                CMD = New NpgsqlCommand(st_sql, myConnection)
                CMD.Parameters.AddWithValue("@no_bon", NO_BON_CETAK.Text)
                CMD.ExecuteNonQuery()
            Else
                MsgBox("Wrong Password !!!")
            End If
        Else
            If currentReport IsNot Nothing Then
                currentReport.Print()
                Dim st_sql As String
                st_sql = "update bon_permintaan set cetak = cetak + 1,
                    last_print_date = '" & Format(Now(), "yyyy-MM-dd") & "', 
                    last_print_time = '" & Format(Now(), "HH:mm:ss") & "',
                    last_print_nk = current_user
                where no_bon = @no_bon;"

                ' The history text is "Print" here and "Reprint" in the key-code branch, which
                ' tells first prints apart in `bon_permintaan_hist`.
                st_sql = st_sql & "insert into bon_permintaan_hist (no_bon, keterangan)
                    values(@no_bon,'Print Purchase Requisition');"

                Call BukaKoneksi()
                CMD = New NpgsqlCommand(st_sql, myConnection)
                CMD.Parameters.AddWithValue("@no_bon", NO_BON_CETAK.Text)
                CMD.ExecuteNonQuery()

            Else
                MessageBox.Show("No report available to print.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Read-only shape of the `v_bon_permintaan` view. The property names match the view's column
    ''' names one for one.
    ''' </summary>
    <LinqToDB.Mapping.Table("v_bon_permintaan")>
    Public Class bon_permintaan
        ''' <summary>
        ''' The key and identity attributes make LinqToDB treat this column as the row key.
        ''' </summary>
        <LinqToDB.Mapping.Column("purchase_requisition_no")>
        <LinqToDB.Mapping.PrimaryKey>
        <LinqToDB.Mapping.Identity>
        Public Property purchase_requisition_no As String
        <LinqToDB.Mapping.Column("purchase_requisition_date")>
        Public Property purchase_requisition_date As DateTime
        <LinqToDB.Mapping.Column("region")>
        Public Property region As String
        <LinqToDB.Mapping.Column("district")>
        Public Property district As String
        <LinqToDB.Mapping.Column("warehouse")>
        Public Property warehouse As String
        <LinqToDB.Mapping.Column("last_print_date")>
        Public Property last_print_date As DateTime?
        <LinqToDB.Mapping.Column("last_print_time")>
        Public Property last_print_time As DateTime?
        <LinqToDB.Mapping.Column("last_print_nk")>
        Public Property last_print_nk As String
        ''' <summary>
        ''' Mapped as `String`, unlike the integer approval count below it.
        ''' </summary>
        <LinqToDB.Mapping.Column("number_of_printed")>
        Public Property number_of_printed As String
        <LinqToDB.Mapping.Column("number_of_approved_purchaser_requisitions")>
        Public Property number_of_approved_purchaser_requisitions As Integer
    End Class

    Public Class PgDbBonPermintaan
        Inherits LinqToDB.Data.DataConnection
        ''' <summary>
        ''' "PostgreSQL" selects LinqToDB's PostgreSQL provider for the given connection string.
        ''' </summary>
        Public Sub New(ByVal connStr As String)
            MyBase.New("PostgreSQL", connStr)
        End Sub
        Public ReadOnly Property bon_permintaans As LinqToDB.ITable(Of bon_permintaan)
            Get
                ' The returned table is a query root, so `Where` clauses composed on it are
                ' translated to SQL and not run in memory.
                Return LinqToDB.DataExtensions.GetTable(Of bon_permintaan)(Me)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Supplies the grid's query source. The date editors are read each time this handler runs, so
    ''' changing them takes effect on the next query.
    ''' </summary>
    Private Sub BonPermintaanQuery_GetQueryable(s As Object, eargs As DevExpress.Data.Linq.GetQueryableEventArgs)
        Dim db As New BonPermintaan.PgDbBonPermintaan(lokasi_data)
        Dim start_date As Date = DARI_TANGGAL.EditValue
        Dim end_date As Date = SD_TANGGAL.EditValue

        ' Both bounds are inclusive and are compared as full date-time values. A date taken from
        ' `SD_TANGGAL` at midnight therefore leaves out rows dated later that same day.
        eargs.QueryableSource = From x In db.bon_permintaans
                                Where x.purchase_requisition_date >= start_date AndAlso
                    x.purchase_requisition_date <= end_date
    End Sub
End Class
