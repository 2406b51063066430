' Opens a LinqToDB PostgreSQL connection from a connection string and exposes the eq_register
' table for querying.
Imports LinqToDB
Public Class PgDbEQRegister
    Inherits LinqToDB.Data.DataConnection

    Public Sub New(connStr As String)
        MyBase.New("PostgreSQL", connStr)
    End Sub

    Public ReadOnly Property eq_registers As ITable(Of eq_register)
        Get
            Return Me.GetTable(Of eq_register)()
        End Get
    End Property
End Class
