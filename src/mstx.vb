' Maps each row of v_mst to one mstx object for linq2db, with each property bound to the column
' named in its attribute; PgDbMST.mstxs queries rows through this mapping.
Imports System
Imports LinqToDB.Mapping

<Table("v_mst")>
Public Class mstx


    ''' <summary>
    ''' PrimaryKey lets linq2db locate rows for updates and deletes, and Identity marks the value as
    ''' database-generated, so linq2db leaves it out of insert statements.
    ''' </summary>
    <Column("id"), PrimaryKey, Identity>
    Public Property id As String

    <Column("equipment_number")>
    Public Property equipment_number As String

    <Column("plant_number")>
    Public Property plant_number As String

    <Column("egi")>
    Public Property egi As String

    <Column("equipment_description1")>
    Public Property equipment_description1 As String

    <Column("equipment_description2")>
    Public Property equipment_description2 As String

    ''' <summary>
    ''' Integer, Date and Decimal properties are non-nullable value types, unlike the String
    ''' columns.
    ''' </summary>
    <Column("task_number")>
    Public Property task_number As Integer

    <Column("task_description")>
    Public Property task_description As String

    <Column("work_group")>
    Public Property work_group As String

    <Column("work_group_name")>
    Public Property work_group_name As String

    ''' <summary>
    ''' The attribute text must match the database column exactly, since the attribute, not the
    ''' property name, drives the mapping.
    ''' </summary>
    <Column("standart_job")>
    Public Property standart_job As String

    <Column("standart_job_name")>
    Public Property standart_job_name As String

    <Column("job_desc_code")>
    Public Property job_desc_code As String

    <Column("job_desc_name")>
    Public Property job_desc_name As String

    <Column("expired_date")>
    Public Property expired_date As Date

    <Column("schedule_indicator")>
    Public Property schedule_indicator As String

    <Column("statistic_type")>
    Public Property statistic_type As String

    <Column("statistic_name")>
    Public Property statistic_name As String

    <Column("schedule_freq1")>
    Public Property schedule_freq1 As Decimal

    <Column("last_schedule_stat1")>
    Public Property last_schedule_stat1 As Decimal

    <Column("next_sched_date")>
    Public Property next_sched_date As Date

    <Column("next_day")>
    Public Property next_day As Integer

    <Column("last_entry_date")>
    Public Property last_entry_date As Date



End Class
