' Maps rows of the v_apl relation to APL objects and exposes them for LINQ queries over
' PostgreSQL. PgDbAPL is a LinqToDB DataConnection built from a caller-supplied connection string,
' and its APLs property is the query root that LinqToDB turns into SQL against v_apl.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Linq.Expressions
Imports System.Transactions
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.DataProvider
Imports LinqToDB.Mapping
Imports LinqToDB.Tools
Imports Npgsql
Imports Npgsql.PostgresTypes

<Table("v_apl")>
Public Class APL
    ''' <summary>
    ''' The primary key is the column LinqToDB uses to match rows when updating or deleting an APL.
    ''' </summary>
    <PrimaryKey, Identity, Column("kode")> Public Property kode As String
    <Column("keterangan")> Public Property keterangan As String
    <Column("seq")> Public Property seq As String
    <Column("egi")> Public Property egi As String
    <Column("egi_name")> Public Property egi_name As String
    <Column("component")> Public Property component As String
    <Column("component_name")> Public Property component_name As String
    <Column("modifier")> Public Property modifier As String
    <Column("modifier_name")> Public Property modifier_name As String
    <Column("kode_barang")> Public Property kode_barang As String
    <Column("nama_barang")> Public Property nama_barang As String
    <Column("status")> Public Property status As Boolean
    <Column("part_number")> Public Property part_number As String
    <Column("mnemonic")> Public Property mnemonic As String
    <Column("satuan")> Public Property satuan As String
    <Column("qty")> Public Property qty As Decimal
    <Column("apl_level")> Public Property apl_level As String
End Class
Public Class PgDbAPL
    Inherits DataConnection
    Sub New(connStr As String)
        ' The name "PostgreSQL" selects LinqToDB's PostgreSQL provider, and the connection string
        ' is passed on unchanged.
        MyBase.New("PostgreSQL", connStr)
    End Sub
    Public ReadOnly Property APLs As ITable(Of APL)
        Get
            ' No SQL runs until the returned table is enumerated, so this connection must not be
            ' disposed before the query is read.
            Return Me.GetTable(Of APL)()
        End Get
    End Property
End Class
