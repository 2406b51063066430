' Maps each row of the database object v_eq_register to one eq_register instance for LinqToDB.
' Queries built on this class fill these properties from the columns. Writes send the property
' values back under the same column names. Every member is an auto-property bound to a column by
' its Column attribute, and the class holds no logic. The attribute strings, not the property
' names, decide which column each value uses.
Imports System
Imports LinqToDB
Imports LinqToDB.Common
Imports LinqToDB.Mapping
''' <summary>
''' The Table attribute names the object that every query and write through this class targets, so
''' changing it redirects all of them at once.
''' </summary>
<Table("v_eq_register")>
Public Class eq_register

#Region "Column Mapping"

    ''' <summary>
    ''' PrimaryKey makes LinqToDB locate the row by equipment_number when an instance is updated or
    ''' deleted, so two instances holding the same value address the same row.
    ''' </summary>
    <Column("equipment_number"), PrimaryKey, Identity> Public Property equipment_number() As String
    ''' <summary>
    ''' The property name differs from its column here, so renaming the property is harmless, but
    ''' the string collo must keep matching the database column.
    ''' </summary>
    <Column("collo")> Public Property colloquial() As String
    <Column("eq_class")> Public Property eq_class() As String
    <Column("desc1")> Public Property desc1() As String
    <Column("desc2")> Public Property desc2() As String
    <Column("desc3")> Public Property desc3() As String
    ''' <summary>
    ''' The kode_ columns are separate strings from the text columns beside them, and nothing in
    ''' this class keeps a text value and its kode_ value consistent.
    ''' </summary>
    <Column("kode_eq_class")> Public Property kode_eq_class() As String
    <Column("plant_number")> Public Property plant_number() As String
    ''' <summary>
    ''' The six kode_plant columns are distinct properties rather than a collection, so any code
    ''' that reads or fills them must name each one.
    ''' </summary>
    <Column("kode_plant1")> Public Property kode_plant1() As String
    <Column("kode_plant2")> Public Property kode_plant2() As String
    <Column("kode_plant3")> Public Property kode_plant3() As String
    <Column("kode_plant4")> Public Property kode_plant4() As String
    <Column("kode_plant5")> Public Property kode_plant5() As String
    <Column("kode_plant6")> Public Property kode_plant6() As String
    <Column("eq_status")> Public Property eq_status() As String
    <Column("eq_productive_unit")> Public Property eq_productive_unit() As String
    <Column("eq_custodian")> Public Property eq_custodian() As String
    <Column("eq_warranty")> Public Property eq_warranty() As String
    <Column("kode_eq_status")> Public Property kode_eq_status() As String
    <Column("kode_eq_productive_unit")> Public Property kode_eq_productive_unit() As String
    <Column("kode_eq_custodian")> Public Property kode_eq_custodian() As String
    <Column("kode_eq_warranty")> Public Property kode_eq_warranty() As String
    ''' <summary>
    ''' Nullable, so an empty warranty date stays empty when read, inserted or updated.
    ''' </summary>
    <Column("warranty_date")> Public Property warranty_date() As DateTime?
    ''' <summary>
    ''' Unlike warranty_date, this is not nullable. A new instance therefore holds 0, and that 0 is
    ''' what gets written unless the property is set first.
    ''' </summary>
    <Column("warranty_value")> Public Property warranty_value() As Decimal
    <Column("eq_type")> Public Property eq_type() As String
    <Column("egi_level")> Public Property egi_level() As String
    <Column("eq_location")> Public Property eq_location() As String
    <Column("eq_district")> Public Property eq_district() As String
    <Column("kode_eq_type")> Public Property kode_eq_type() As String
    <Column("kode_egi_level")> Public Property kode_egi_level() As String
    <Column("kode_eq_location")> Public Property kode_eq_location() As String
    ''' <summary>
    ''' There are twenty t columns, in the order t11 to t19 and then t110 to t120. Sorted as text,
    ''' their names do not follow this declared order.
    ''' </summary>
    <Column("t11")> Public Property t11() As String
    <Column("t12")> Public Property t12() As String
    <Column("t13")> Public Property t13() As String
    <Column("t14")> Public Property t14() As String
    <Column("t15")> Public Property t15() As String
    <Column("t16")> Public Property t16() As String
    <Column("t17")> Public Property t17() As String
    <Column("t18")> Public Property t18() As String
    <Column("t19")> Public Property t19() As String
    <Column("t110")> Public Property t110() As String
    <Column("t111")> Public Property t111() As String
    <Column("t112")> Public Property t112() As String
    <Column("t113")> Public Property t113() As String
    <Column("t114")> Public Property t114() As String
    <Column("t115")> Public Property t115() As String
    <Column("t116")> Public Property t116() As String
    <Column("t117")> Public Property t117() As String
    <Column("t118")> Public Property t118() As String
    <Column("t119")> Public Property t119() As String
    <Column("t120")> Public Property t120() As String
    ''' <summary>
    ''' The six columns a1 to a6 are independent strings with no shared mapping.
    ''' </summary>
    <Column("a1")> Public Property a1() As String
    <Column("a2")> Public Property a2() As String
    <Column("a3")> Public Property a3() As String
    <Column("a4")> Public Property a4() As String
    <Column("a5")> Public Property a5() As String
    <Column("a6")> Public Property a6() As String
    ''' <summary>
    ''' The isi_t columns repeat the twenty t suffixes one for one in the same order. That shared
    ''' suffix is the only link between the two lists, and nothing here enforces it.
    ''' </summary>
    <Column("isi_t11")> Public Property isi_t11() As String
    <Column("isi_t12")> Public Property isi_t12() As String
    <Column("isi_t13")> Public Property isi_t13() As String
    <Column("isi_t14")> Public Property isi_t14() As String
    <Column("isi_t15")> Public Property isi_t15() As String
    <Column("isi_t16")> Public Property isi_t16() As String
    <Column("isi_t17")> Public Property isi_t17() As String
    <Column("isi_t18")> Public Property isi_t18() As String
    <Column("isi_t19")> Public Property isi_t19() As String
    <Column("isi_t110")> Public Property isi_t110() As String
    <Column("isi_t111")> Public Property isi_t111() As String
    <Column("isi_t112")> Public Property isi_t112() As String
    <Column("isi_t113")> Public Property isi_t113() As String
    <Column("isi_t114")> Public Property isi_t114() As String
    <Column("isi_t115")> Public Property isi_t115() As String
    <Column("isi_t116")> Public Property isi_t116() As String
    <Column("isi_t117")> Public Property isi_t117() As String
    <Column("isi_t118")> Public Property isi_t118() As String
    <Column("isi_t119")> Public Property isi_t119() As String
    <Column("isi_t120")> Public Property isi_t120() As String
    <Column("alt_reff")> Public Property alt_reff() As String
    <Column("reff_code")> Public Property reff_code() As String
    ''' <summary>
    ''' The property region_code reads and writes the column named region. As with colloquial, the
    ''' attribute string, not the property name, sets the mapping.
    ''' </summary>
    <Column("region")> Public Property region_code() As String
    <Column("region_name")> Public Property region_name() As String
#End Region

End Class
