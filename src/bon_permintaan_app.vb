' Maps rows of the database object v_bon_permintaan_app onto bon_permintaan_app objects through
' LinqToDB attributes, and supplies PgDbBonPermintaanApp, a PostgreSQL DataConnection that exposes
' those rows as a queryable table. Each property passes straight through to a private field.
' LinqToDB matches properties to columns by the name in each Column attribute, not by the property
' name. A caller creates the connection with a connection string, builds LINQ queries over
' bon_permintaan_apps, and disposes the connection when finished.
Imports System
Imports LinqToDB
Imports LinqToDB.Data
Imports LinqToDB.Mapping

''' <summary>
''' The Table attribute fixes the mapped object name. Renaming the class leaves the mapping intact,
''' but changing this string redirects every query built through PgDbBonPermintaanApp.
''' </summary>
<Table(Name:="v_bon_permintaan_app")> _
Public Class bon_permintaan_app

    ''' <summary>
    ''' These fields hold the values LinqToDB fills in for each row. On a newly constructed instance
    ''' the Decimal fields start at zero and the DateTime fields at DateTime.MinValue until
    ''' something sets them.
    ''' </summary>
    Private _id As String
    Private _purchase_requisition_no As String
    Private _purchase_requisition_date As System.DateTime
    Private _region As String
    Private _district As String
    Private _warehouse As String
    ''' <summary>
    ''' _last_print_date and _last_print_time are not read by properties of the same name. They back
    ''' item_code and name_code below, so changing either field changes what those columns carry.
    ''' </summary>
    Private _last_print_date As String
    Private _last_print_time As String
    Private _qty As System.Decimal
    Private _unit_of_measure As String
    Private _stock_on_hand As System.Decimal
    Private _available_stock As System.Decimal
    Private _estimated_date_of_use As System.DateTime
    Private _remarks As String
    Private _purchase_order_qty As System.Decimal
    Private _purchase_requisition_os As System.Decimal
    Private _purchase_requisition_app As System.Decimal
    Private _purchase_order_os As System.Decimal
    Private _item_category As String
    Private _status As String
    ''' <summary>
    ''' The close and approval date and time fields are Nullable, so a missing value comes through
    ''' as Nothing. The other DateTime fields have no such empty state and hold a default DateTime
    ''' instead.
    ''' </summary>
    Private _purchase_requisition_close_date As System.Nullable(Of System.DateTime)
    Private _purchase_requisition_close_time As System.Nullable(Of System.DateTime)
    Private _purchase_requisition_closed_by As String
    Private _purchase_requisition_app_date As System.Nullable(Of System.DateTime)
    Private _purchase_requisition_app_time As System.Nullable(Of System.DateTime)
    Private _purchase_requisition_app_by As String
    Private _purchase_requisition_closed_qty As System.Decimal
    Private _number_of_printed As String


    ''' <summary>
    ''' Because id is both PrimaryKey and Identity, LinqToDB uses it to find the row for key-based
    ''' updates and deletes. It also leaves id out of the column list on insert, so the value is
    ''' expected to come from the database.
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

    <Column("purchase_requisition_no")> _
    Public Property purchase_requisition_no() As String
        Get
            Return _purchase_requisition_no
        End Get
        Set(ByVal value As String)
            _purchase_requisition_no = value
        End Set
    End Property

    <Column("purchase_requisition_date")> _
    Public Property purchase_requisition_date() As System.DateTime
        Get
            Return _purchase_requisition_date
        End Get
        Set(ByVal value As System.DateTime)
            _purchase_requisition_date = value
        End Set
    End Property

    <Column("region")> _
    Public Property region() As String
        Get
            Return _region
        End Get
        Set(ByVal value As String)
            _region = value
        End Set
    End Property

    <Column("district")> _
    Public Property district() As String
        Get
            Return _district
        End Get
        Set(ByVal value As String)
            _district = value
        End Set
    End Property

    <Column("warehouse")> _
    Public Property warehouse() As String
        Get
            Return _warehouse
        End Get
        Set(ByVal value As String)
            _warehouse = value
        End Set
    End Property

    ''' <summary>
    ''' Column item_code is read and written through _last_print_date. The field name does not
    ''' follow the column name, so trace this value by the field, not by the column.
    ''' </summary>
    <Column("item_code")> _
    Public Property item_code() As String
        Get
            Return _last_print_date
        End Get
        Set(ByVal value As String)
            _last_print_date = value
        End Set
    End Property

    ''' <summary>
    ''' Column name_code is read and written through _last_print_time, again with a field name that
    ''' does not match the column.
    ''' </summary>
    <Column("name_code")> _
    Public Property name_code() As String
        Get
            Return _last_print_time
        End Get
        Set(ByVal value As String)
            _last_print_time = value
        End Set
    End Property

    ''' <summary>
    ''' Quantity and stock columns use Decimal, so fractional amounts pass between the database and
    ''' the object without binary floating-point rounding.
    ''' </summary>
    <Column("qty")> _
    Public Property qty() As System.Decimal
        Get
            Return _qty
        End Get
        Set(ByVal value As System.Decimal)
            _qty = value
        End Set
    End Property

    <Column("unit_of_measure")> _
    Public Property unit_of_measure() As String
        Get
            Return _unit_of_measure
        End Get
        Set(ByVal value As String)
            _unit_of_measure = value
        End Set
    End Property

    <Column("stock_on_hand")> _
    Public Property stock_on_hand() As System.Decimal
        Get
            Return _stock_on_hand
        End Get
        Set(ByVal value As System.Decimal)
            _stock_on_hand = value
        End Set
    End Property

    <Column("available_stock")> _
    Public Property available_stock() As System.Decimal
        Get
            Return _available_stock
        End Get
        Set(ByVal value As System.Decimal)
            _available_stock = value
        End Set
    End Property

    <Column("estimated_date_of_use")> _
    Public Property estimated_date_of_use() As System.DateTime
        Get
            Return _estimated_date_of_use
        End Get
        Set(ByVal value As System.DateTime)
            _estimated_date_of_use = value
        End Set
    End Property

    <Column("remarks")> _
    Public Property remarks() As String
        Get
            Return _remarks
        End Get
        Set(ByVal value As String)
            _remarks = value
        End Set
    End Property

    <Column("purchase_order_qty")> _
    Public Property purchase_order_qty() As System.Decimal
        Get
            Return _purchase_order_qty
        End Get
        Set(ByVal value As System.Decimal)
            _purchase_order_qty = value
        End Set
    End Property

    <Column("purchase_requisition_os")> _
    Public Property purchase_requisition_os() As System.Decimal
        Get
            Return _purchase_requisition_os
        End Get
        Set(ByVal value As System.Decimal)
            _purchase_requisition_os = value
        End Set
    End Property

    <Column("purchase_requisition_app")> _
    Public Property purchase_requisition_app() As System.Decimal
        Get
            Return _purchase_requisition_app
        End Get
        Set(ByVal value As System.Decimal)
            _purchase_requisition_app = value
        End Set
    End Property

    <Column("purchase_order_os")> _
    Public Property purchase_order_os() As System.Decimal
        Get
            Return _purchase_order_os
        End Get
        Set(ByVal value As System.Decimal)
            _purchase_order_os = value
        End Set
    End Property

    <Column("item_category")> _
    Public Property item_category() As String
        Get
            Return _item_category
        End Get
        Set(ByVal value As String)
            _item_category = value
        End Set
    End Property

    <Column("status")> _
    Public Property status() As String
        Get
            Return _status
        End Get
        Set(ByVal value As String)
            _status = value
        End Set
    End Property

    ''' <summary>
    ''' Closing is recorded across close_date, close_time, closed_by and closed_qty. The two
    ''' time-related values are separate nullable columns, and each may be Nothing on its own.
    ''' </summary>
    <Column("purchase_requisition_close_date")> _
    Public Property purchase_requisition_close_date() As System.Nullable(Of System.DateTime)
        Get
            Return _purchase_requisition_close_date
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _purchase_requisition_close_date = value
        End Set
    End Property

    <Column("purchase_requisition_close_time")> _
    Public Property purchase_requisition_close_time() As System.Nullable(Of System.DateTime)
        Get
            Return _purchase_requisition_close_time
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _purchase_requisition_close_time = value
        End Set
    End Property

    <Column("purchase_requisition_closed_by")> _
    Public Property purchase_requisition_closed_by() As String
        Get
            Return _purchase_requisition_closed_by
        End Get
        Set(ByVal value As String)
            _purchase_requisition_closed_by = value
        End Set
    End Property

    ''' <summary>
    ''' Approval follows the same layout as closing: separate nullable date and time columns plus
    ''' the approver in purchase_requisition_app_by.
    ''' </summary>
    <Column("purchase_requisition_app_date")> _
    Public Property purchase_requisition_app_date() As System.Nullable(Of System.DateTime)
        Get
            Return _purchase_requisition_app_date
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _purchase_requisition_app_date = value
        End Set
    End Property

    <Column("purchase_requisition_app_time")> _
    Public Property purchase_requisition_app_time() As System.Nullable(Of System.DateTime)
        Get
            Return _purchase_requisition_app_time
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _purchase_requisition_app_time = value
        End Set
    End Property

    <Column("purchase_requisition_app_by")> _
    Public Property purchase_requisition_app_by() As String
        Get
            Return _purchase_requisition_app_by
        End Get
        Set(ByVal value As String)
            _purchase_requisition_app_by = value
        End Set
    End Property

    <Column("purchase_requisition_closed_qty")> _
    Public Property purchase_requisition_closed_qty() As System.Decimal
        Get
            Return _purchase_requisition_closed_qty
        End Get
        Set(ByVal value As System.Decimal)
            _purchase_requisition_closed_qty = value
        End Set
    End Property

    ''' <summary>
    ''' number_of_printed is mapped as a String, so any arithmetic on it needs the caller to parse
    ''' it first.
    ''' </summary>
    <Column("number_of_printed")> _
    Public Property number_of_printed() As String
        Get
            Return _number_of_printed
        End Get
        Set(ByVal value As String)
            _number_of_printed = value
        End Set
    End Property


End Class

''' <summary>
''' Database Connection.
''' </summary>
Public Class PgDbBonPermintaanApp
    Inherits DataConnection

    ''' <summary>
    ''' Passes the provider name PostgreSQL to DataConnection, so LinqToDB generates SQL for that
    ''' database. The connection string is handed on unchanged.
    ''' </summary>
    Public Sub New(ByVal connStr As String)
        MyBase.New("PostgreSQL", connStr)
    End Sub

    ''' <summary>
    ''' Each read calls GetTable again and returns a query root bound to this connection. Nothing
    ''' runs against the database until a query built on it is enumerated or executed.
    ''' </summary>
    Public ReadOnly Property bon_permintaan_apps() As ITable(Of bon_permintaan_app)
        Get
            Return Me.GetTable(Of bon_permintaan_app)()
        End Get
    End Property


End Class
