' Maps rows of v_operation_statistic to OperationStatistic through linq2db and opens a PostgreSQL
' connection for them. OperationStatistics returns a queryable table, so filters added to it run
' on the server when enumerated.
Imports LinqToDB.Mapping
Imports LinqToDB
Imports LinqToDB.Data

<Table("v_operation_statistic")>
Public Class OperationStatistic
    ''' <summary>
    ''' The id column is the key that linq2db uses to tell rows apart.
    ''' </summary>
    <PrimaryKey, Identity>
    <Column("id")> Public Property id() As String
    <Column("equipment_number")> Public Property equipment_number() As String
    <Column("statistic_type")> Public Property statistic_type() As String
    <Column("entry_date")> Public Property entry_date() As Date
    <Column("shift")> Public Property shift() As String
    <Column("nama_shift")> Public Property nama_shift() As String
    <Column("statistic_value")> Public Property statistic_value() As Decimal
    <Column("cumulative_value")> Public Property cumulative_value() As Decimal
    <Column("meter_value")> Public Property meter_value() As Decimal
    <Column("entry_format")> Public Property entry_format() As String
End Class

Public Class PgDbOperationStatistic
    Inherits DataConnection

    Public Sub New(ByVal connStr As String)
        ' The "PostgreSQL" provider name selects linq2db's PostgreSQL dialect for the given
        ' connection string.
        MyBase.New("PostgreSQL", connStr)
    End Sub

    Public ReadOnly Property OperationStatistics() As ITable(Of OperationStatistic)
        Get
            Return GetTable(Of OperationStatistic)()
        End Get
    End Property
End Class
