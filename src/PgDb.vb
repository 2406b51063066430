' Maps rows of the PostgreSQL view v_master_barang onto Customer objects. PgDb opens a connection
' from a connection string and exposes those rows as a queryable table.
Imports LinqToDB.Mapping
Imports LinqToDB

<Table("v_master_barang")>
Public Class Customer
    ''' <summary>
    ''' kode is marked both primary key and identity, so LINQ to DB uses it to identify rows and
    ''' treats its value as generated by the database.
    ''' </summary>
    <Column("kode"), PrimaryKey, Identity>
    Property kode As String
    <Column("mb")>
    Property mb As String
    <Column("kode_jenis")>
    Property kode_jenis As String
    <Column("jenis")>
    Property jenis As String
    <Column("stok_min")>
    Property stok_min As Decimal
    <Column("stok_max")>
    Property stok_max As Decimal
    <Column("satuan")>
    Property satuan As String
    <Column("status")>
    Property status As Boolean
    <Column("part_number")>
    Property part_number As String
    <Column("mnemonic")>
    Property mnemonic As String
    <Column("keterangan")>
    Property keterangan As String
    <Column("kode_bon")>
    Property kode_bon As String
    <Column("soh")>
    Property soh As Decimal
    <Column("available")>
    Property available As Decimal
    <Column("tipe")>
    Property tipe As String
End Class

Public Class PgDb
    Inherits LinqToDB.Data.DataConnection
    Public Sub New(connStr As String)
        ' "PostgreSQL" picks LINQ to DB's PostgreSQL provider by name.
        MyBase.New("PostgreSQL", connStr)
    End Sub

    Public ReadOnly Property Customers As ITable(Of Customer)
        Get
            ' Queries built on this table run only when they are enumerated.
            Return Me.GetTable(Of Customer)()
        End Get
    End Property
End Class
