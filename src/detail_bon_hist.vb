' Maps the detail_bon_hist table onto detail_bon_hist objects for LinqToDB and supplies
' PgDbdetail_bon_hist, a PostgreSQL DataConnection that exposes that table for queries. The
' property names differ from the column names, so only the Column attributes decide which database
' column each property reads and writes.
Imports System
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.Mapping

<Table(Name:="detail_bon_hist")> _
Public Class detail_bon_hist


    Private _id As String
    Private _description As String
    Private _transaction_no As String
    Private _transaction_date As System.DateTime
    Private _transaction_time As System.DateTime
    Private _transaction_by As String


    ''' <summary>
    ''' id is both primary key and identity, so LinqToDB leaves it out of inserts and keys updates
    ''' and deletes on it.
    ''' </summary>
    <PrimaryKey, Identity, Column("id")> _
    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property

    ''' <summary>
    ''' Column names are given explicitly because they differ from the property names. Keep each
    ''' attribute's name when renaming a property.
    ''' </summary>
    <Column("keterangan")> _
    Public Property description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    <Column("no_transaksi")> _
    Public Property transaction_no() As String
        Get
            Return _transaction_no
        End Get
        Set(ByVal value As String)
            _transaction_no = value
        End Set
    End Property

    ''' <summary>
    ''' Transaction date and time are two separate, non-nullable DateTime columns.
    ''' </summary>
    <Column("tanggal")> _
    Public Property transaction_date() As System.DateTime
        Get
            Return _transaction_date
        End Get
        Set(ByVal value As System.DateTime)
            _transaction_date = value
        End Set
    End Property

    <Column("jam")> _
    Public Property transaction_time() As System.DateTime
        Get
            Return _transaction_time
        End Get
        Set(ByVal value As System.DateTime)
            _transaction_time = value
        End Set
    End Property

    <Column("nk")> _
    Public Property transaction_by() As String
        Get
            Return _transaction_by
        End Get
        Set(ByVal value As String)
            _transaction_by = value
        End Set
    End Property

End Class

''' <summary>
''' Database Connection.
''' </summary>
Public Class PgDbdetail_bon_hist
    Inherits DataConnection

    ''' <summary>
    ''' Uses the same PostgreSQL provider name as PgDbBonPermintaanApp, together with the caller's
    ''' connection string.
    ''' </summary>
    Public Sub New(ByVal connStr As String)
        MyBase.New("PostgreSQL", connStr)
    End Sub

    Public ReadOnly Property detail_bon_hists() As ITable(Of detail_bon_hist)
        Get
            Return Me.GetTable(Of detail_bon_hist)()
        End Get
    End Property

End Class
