' Maps rows of the PostgreSQL view v_standart_job onto std_job objects through LINQ to DB
' attributes, and exposes them as a queryable table. Callers create PgDbESTDjob with a connection
' string, then build queries on std_jobs, which become SQL when enumerated.
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.Mapping

<Table("v_standart_job")>
Public Class std_job
    ''' <summary>
    ''' Key column for LINQ to DB, also flagged as Identity, so inserts treat its value as
    ''' database-generated.
    ''' </summary>
    <Column("kode"), PrimaryKey, Identity> Public Property standart_job_code As String
    <Column("keterangan")> Public Property standart_job_description As String
    <Column("work_order_type_ket")> Public Property work_order_type As String
    <Column("maintenance_type_ket")> Public Property maintenance_type As String
    <Column("work_group_ket")> Public Property work_group As String
    <Column("assigned_to_ket")> Public Property assigned_to As String
    <Column("originator_id_ket")> Public Property originator_id As String
    <Column("creation_by")> Public Property creation_by As String
    <Column("creation_date")> Public Property creation_date As DateTime
    <Column("creation_time")> Public Property creation_time As TimeSpan
    <Column("modified_by")> Public Property modified_by As String
    ''' <summary>
    ''' Nullable, unlike the creation columns, so rows without modification data map to Nothing.
    ''' </summary>
    <Column("modified_date")> Public Property modified_date As DateTime?
    <Column("modified_time")> Public Property modified_time As TimeSpan?
    <Column("status")> Public Property status As String
    <Column("priority_ket")> Public Property priority As String
    <Column("egi_component_ket")> Public Property egi_component As String
    <Column("egi_modifier_ket")> Public Property egi_modifier As String
    <Column("district_ket")> Public Property district As String
End Class
Public Class PgDbESTDjob : Inherits DataConnection

    Public Sub New(ByVal connStr As String)
        ' The provider name selects LINQ to DB's PostgreSQL data provider for this connection.
        MyBase.New("PostgreSQL", connStr)
    End Sub
    Public ReadOnly Property std_jobs() As ITable(Of std_job)
        Get
            ' Each call returns a new query root bound to this connection.
            Return GetTable(Of std_job)()
        End Get
    End Property
End Class
