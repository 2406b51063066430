' Opens a linq2db PostgreSQL connection and exposes mstx rows as a queryable table.
Imports System
Imports LinqToDB.Configuration
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.DataProvider.PostgreSQL

Public Class PgDbMST
    Inherits DataConnection
    Public Sub New(connStr As String)
        ' The provider name selects linq2db's PostgreSQL SQL dialect.
        MyBase.New("PostgreSQL", connStr)
    End Sub

    Public ReadOnly Property mstxs As ITable(Of mstx)
        Get
            Return Me.GetTable(Of mstx)()
        End Get
    End Property
End Class
