' Maps the supplier table to a LinqToDB entity and exposes it over a PostgreSQL connection.
' Callers build PgDbSupplier with a connection string, then query rows through Suppliers.
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.Mapping
Imports MyApp.Shared

<Table("supplier")>
Public Class Supplier
    ''' <summary>
    ''' kodesup is the primary key, so LinqToDB uses it to find the row on update and delete.
    ''' </summary>
    <Column("kodesup"), PrimaryKey>
    Public Property kodesup As String
    <Column("nama")>
    Public Property nama As String
    <Column("alamat")>
    Public Property alamat As String
    <Column("cp")>
    Public Property cp As String
    <Column("telp1")>
    Public Property telp1 As String
    <Column("fax")>
    Public Property fax As String
    <Column("email")>
    Public Property email As String
    <Column("keterangan")>
    Public Property keterangan As String
    <Column("t_kontrak")>
    Public Property t_kontrak As Date?
    <Column("npwp")>
    Public Property npwp As String
    <Column("top")>
    Public Property top As Integer
    <Column("ppn")>
    Public Property ppn As Boolean
    <Column("skb")>
    Public Property skb As Boolean
    <Column("masa_berlaku_skb")>
    Public Property masa_berlaku_skb As Date?
    <Column("aktif")>
    Public Property aktif As Boolean
End Class

Public Class PgDbSupplier
    Inherits DataConnection
    Public Sub New(ByVal connStr As String)
        ' "PostgreSQL" picks LinqToDB's PostgreSQL provider.
        MyBase.New("PostgreSQL", connStr)
    End Sub
    Public ReadOnly Property Suppliers As ITable(Of Supplier)
        Get
            ' Queries built on this table run only when enumerated.
            Return Me.GetTable(Of Supplier)()
        End Get
    End Property
End Class
