' Maps rows of the v_eq_register view to a four-field class and exposes them as a LINQ to DB table
' through a PostgreSQL DataConnection.
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.Mapping

<Table("v_eq_register")>
Public Class eq_register_sederhana
    <PrimaryKey, Identity, Column("equipment_number")>
    Public Property equipment_number As String
    <Column("plant_number")>
    Public Property plant_number As String
    <Column("desc1")>
    Public Property desc1 As String
    <Column("desc2")>
    Public Property desc2 As String
End Class
Public Class PgDbStandartJob
    Inherits DataConnection
    ''' <summary>
    ''' Passes the "PostgreSQL" provider name and the given connection string to the LINQ to DB base
    ''' connection.
    ''' </summary>
    Public Sub New(connStr As String)
        MyBase.New("PostgreSQL", connStr)
    End Sub
    Public ReadOnly Property eq_register_sederhanas As ITable(Of eq_register_sederhana)
        Get
            Return Me.GetTable(Of eq_register_sederhana)()
        End Get
    End Property
End Class
