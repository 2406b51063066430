Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid

' Equipment set-up: plant numbers and codes, job codes, productive units, class lists, EGI, APL, risk, work groups, register search.
Public Class EquipmentTests
    ' PlantCode and JobCode: add a code, pick it, add a detail code, open both for editing, update both, delete both;
    ' the same detail code under another code stays as it is.
    Private Shared Sub CodesAndDetails(f As Form, table As String, code As String)
        ' c reads a non-public instance property by name through reflection, so one helper can
        ' reach the controls of both PlantCode and JobCode, which share these names. A name the
        ' form lacks gives Nothing from GetProperty, and the GetValue call then throws. The result
        ' is typed Object, so calls such as c("KODE").Text are late-bound.
        Dim c = Function(n As String) f.GetType().GetProperty(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        ' Seeds a second code 'ZZ' whose detail uses the same detail code 'N' that the test adds
        ' below. The detail table's name is the main name plus "1", so "plant_code" gives
        ' "plant_code1".
        Db.Run("insert into " & table & " values ('ZZ', 'Other'); insert into " & table & "1 (" & table & ", keterangan, kode) values ('ZZ', 'Other north', 'N')")
        Dim other = Function() Db.Value("select keterangan from " & table & "1 where " & table & " = 'ZZ'")
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            c("tombol_new_rev").PerformClick()
            c("KODE").Text = "AR" : c("KETERANGAN").Text = "Area"
            c("tombol_simpan_rev").PerformClick()
            ' After the row pick, KODE1 must carry the new code "AR", which shows the detail entry
            ' is bound to that code.
            ClickCell(c("D1"), 0, c("tombol_tambah"))
            Assert.Equal("AR", c("KODE1").Text)
            ' The detail code "N" deliberately repeats ZZ's detail code.
            c("KODE3").Text = "N" : c("KETERANGAN1").Text = "North"
            c("tombol_simpan_rev1").PerformClick()
            ClickCell(c("D1"), 0, c("tombol_edit_d1r"))
            ClickCell(c("D2"), 0, c("tombol_edit_d2"))
            c("KETERANGAN1").Text = "North side"
            c("tombol_simpan_rev1").PerformClick()
            ' Changes the code while both are open for editing. For PlantCode, "AR" becomes
            ' "AREA". For JobCode the value stays "AR", so only the description changes.
            c("KODE").Text = code : c("KETERANGAN").Text = "Plant area"
            c("tombol_simpan_rev").PerformClick()
            ' Excludes ZZ's row and joins code, description and parent code of the first remaining
            ' detail row. For PlantCode this gives "N|North side|AREA", which proves the rename
            ' reached the detail row.
            Assert.Equal("N|North side|" & code, String.Join("|", Db.Query("select kode, keterangan, " & table & " from " & table & "1 where " & table & " <> 'ZZ'").Rows(0).ItemArray))
            Assert.Equal("Plant area", Db.Value("select keterangan from " & table & " where kode = @p0", code))
            ClickCell(c("D1"), 0, c("tombol_tambah"))
            ClickCell(c("D2"), 0, c("tombol_hapus_d2"))
            ' Deleting the detail empties the detail grid of the new code.
            Assert.Equal(0, c("D2View").DataRowCount)
            ' ZZ's detail with the same code 'N' is still there.
            Assert.Equal("Other north", other())
            ' Every box caught must be either a success message or the erase question, so any
            ' error box fails the test.
            Assert.Empty(d.Shown.Where(Function(t) Not t.Contains("Success") AndAlso t <> "Erase Data ?"))
        End Using
        ' A new Dialogs with one Yes for the confirmation that deletes the code itself.
        Using d As New Dialogs(DialogResult.Yes)
            ClickCell(c("D1"), 0, c("tombol_hapus_d1r"))
        End Using
        ' Only ZZ remains. count(*) is bigint in PostgreSQL, so Value returns a Long, hence 1L.
        Assert.Equal(1L, Db.Value("select count(*) from " & table))
        f.Close()
    End Sub

    <Fact>
    Public Sub PlantCodeAddRenameDeleteCodesAndDetails()
        ' Db.Fresh gives the test its own database cloned from the template built from schema.sql.
        Db.Fresh()
        ' With "plant_code", the helper works on the tables plant_code and plant_code1.
        CodesAndDetails(Ui.Open(Of PlantCode)(), "plant_code", "AREA")
    End Sub

    <Fact>
    Public Sub JobCodeAddEditDeleteCodesAndDetails()
        Db.Fresh()
        CodesAndDetails(Ui.Open(Of JobCode)(), "job_code", "AR")
    End Sub

    <Fact>
    Public Sub PlantNumberTemplateSaveAndLayout()
        Db.Fresh()
        Db.Run("insert into eq_class values ('C1', 'Pump', ''); insert into plant_code values ('AR', 'Area'); insert into plant_code1 values ('AR', 'North', 'N')")
        Dim f = Ui.Open(Of PlantNumber)()
        Assert.Equal(1, f.D1View.DataRowCount)
        ClickCell(f.D1, 0, f.tombol_view)
        ' The template grid has six rows. Rows 0 and 1 fill level 1 and level 2, which end up in
        ' the lv1_ and lv2_ columns of plant_number.
        Assert.Equal(6, f.D2View.DataRowCount)
        f.D2View.SetRowCellValue(0, "plan_name", "Area") : f.D2View.SetRowCellValue(0, "size1", 2)
        f.D2View.SetRowCellValue(0, "valid1", True) : f.D2View.SetRowCellValue(0, "plant_code", "AR")
        f.D2View.SetRowCellValue(1, "plan_name", "Unit") : f.D2View.SetRowCellValue(1, "size1", 3) : f.D2View.SetRowCellValue(1, "mand", True)
        ' No answers are queued, so the single box gets OK by Reply's default.
        Using d As New Dialogs()
            f.tombol_simpan.PerformClick()
            Assert.Equal({"Success"}, d.Shown)
        End Using
        ' Booleans print as "True" through ItemArray. The expected text lists both names, both
        ' sizes, level 1's valid flag, level 2's mandatory flag and level 1's code table.
        Assert.Equal("Area|Unit|2|3|True|True|AR", String.Join("|", Db.Query("select lv1_name, lv2_name, lv1_size, lv2_size, lv1_valid, lv2_mand, lv1_table from plant_number where kode_eq_class = 'C1'").Rows(0).ItemArray))
        ClickCell(f.D2, 0, f.tombol_view_plan)
        ' The level-1 plan shows the details of plant code AR, the first being 'N'.
        Assert.Equal("N", f.D3View.GetRowCellValue(0, "kode"))
        Db.Run("insert into eq_class values ('C2', 'Fan', '')")
        ' The class is added outside the form, so only the F5 reload can raise the grid to two
        ' rows.
        Press(Grid(f.D1), Keys.F5)
        Assert.Equal(2, f.D1View.DataRowCount)
        ' The registry key under the current user where the grid layout is saved.
        Dim key = "DevExpress\XtraGrid\Layouts\MainLayout\PlantNumberFRMD1"
        Using d As New Dialogs()
            f.tombol_save_layout_rev.PerformClick()
            Assert.NotNull(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key))
            ' The reset removes the key again and also closes the form, as the asserts below
            ' check.
            f.tombol_reset_layout_rev.PerformClick()
        End Using
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key))
        Assert.True(f.IsDisposed)
    End Sub
    <Fact>
    Public Sub EQSet1EntriesOfOneClassAndCaption()
        Db.Fresh()
        ' The entry of class C2 must outlive the edit and delete of C1's entry.
        Db.Run("insert into eq_class values ('C1', 'Pump', ''), ('C2', 'Fan', ''); insert into t11 values ('C2', 'A', 'Other class')")
        Dim f = Ui.Open(Of EQSet1)()
        Pick(f.EQ_CLASS1, "C1")
        ' Index 0 is the list the asserts find in table t11, with its caption in column t11 of t1.
        f.TABLE_NAME.SelectedIndex = 0
        ' Two OKs for the two saves, then Yes for the delete question.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            f.KODE.Text = "A" : f.KETERANGAN.Text = "Alpha"
            f.TOMBOL_SIMPAN_LIST.PerformClick()
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            f.KETERANGAN.Text = "Alpha 2"
            ' F1 in the description field saves the edit without pressing the button.
            Press(f.KETERANGAN, Keys.F1)
            ' Sorting by the joined text puts "C1 Alpha 2" before "C2 Other class".
            Assert.Equal("C1 Alpha 2,C2 Other class", String.Join(",", Db.Query("select kode_eq_class || ' ' || keterangan from t11 order by 1").AsEnumerable().Select(Function(r) r(0))))
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
            Assert.Equal("C2", Db.Value("select string_agg(kode_eq_class, ',') from t11"))
            f.DESCRIPTION.Text = "Colour"
            f.TOMBOL_SIMPAN_DESC.PerformClick()
        End Using
        ' The caption is stored for class C1 only.
        Assert.Equal("Colour", Db.Value("select t11 from t1 where kode_eq_class = 'C1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub RiskEntriesAndCaption()
        Db.Fresh()
        Dim f = Ui.Open(Of Risk)()
        ' Index 1 is the list kept in table a12, with its caption in column a12 of a1.
        f.TABLE_NAME.SelectedIndex = 1
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            f.KODE.Text = "H" : f.KETERANGAN.Text = "High"
            f.TOMBOL_SIMPAN_LIST.PerformClick()
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            f.KETERANGAN.Text = "Very high"
            f.TOMBOL_SIMPAN_LIST.PerformClick()
            Assert.Equal("Very high", Db.Value("select keterangan from a12 where kode = 'H'"))
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
            f.DESCRIPTION.Text = "Severity"
            f.TOMBOL_SIMPAN_DESC.PerformClick()
        End Using
        ' The delete confirmed by the queued Yes removed the only entry.
        Assert.Equal(0L, Db.Value("select count(*) from a12"))
        Assert.Equal("Severity", Db.Value("select a12 from a1"))
        f.Close()
    End Sub

    <Fact>
    Public Sub FunctionKeysSaveNewAndRefresh()
        Db.Fresh()
        Dim f = Ui.Open(Of Risk)()
        ' Index 0 is the list in table a11.
        f.TABLE_NAME.SelectedIndex = 0
        Using d As New Dialogs()
            f.KODE.Text = "L" : f.KETERANGAN.Text = "Low"
            Press(f.KETERANGAN, Keys.F1)
            Assert.Equal("Low", Db.Value("select keterangan from a11"))
            f.KODE.Text = "X"
            Press(f.KODE, Keys.F3)
            Assert.Equal("", f.KODE.Text)
            Db.Run("insert into a11 values ('M', 'Medium')")
            ' F5 reloads the list: "L" saved by F1 plus "M" inserted directly gives two rows.
            Press(f.KODE, Keys.F5)
            Assert.Equal(2, f.D1View.DataRowCount)
        End Using
        f.Close()
    End Sub
    <Fact>
    Public Sub EGILevel1TreeAndEntries()
        Db.Fresh()
        Db.Run("insert into egi_level values ('E1', 'Engine'), ('E2', 'Cooling'); insert into egi_component values ('C', 'Cylinder');" &
               "insert into egi_modifier values ('M', 'Main'); insert into eq_warranty values ('H', 'Hours')")
        Dim f = Ui.Open(Of EGILevel1)()
        Pick(f.EGI, "E1")
        ' With no sub-groups yet, the tree holds just the picked group.
        Assert.Equal("Engine", f.D3.Nodes.Single().GetValue("keterangan"))
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            Pick(f.COMPONENT, "C") : Pick(f.MODIFIER, "M") : Pick(f.STATISTIC_TYPE, "H") : Pick(f.PREFERED_VALUE, "E2")
            f.QTY.Text = "2"
            f.tombol_simpan_rev.PerformClick()
            Assert.Equal("Cooling", f.D3.Nodes(0).Nodes.Single().GetValue("keterangan"))
            ' The grid shows the component as code, dash, description.
            Assert.Equal("C - Cylinder", f.D1View.GetRowCellValue(0, "component"))
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            Assert.Equal("M", f.MODIFIER.EditValue)
            f.QTY.Text = "3"
            f.tombol_simpan_rev.PerformClick()
            ' The saved row holds the edited quantity, the four picked codes and the group E1 it
            ' belongs to.
            Assert.Equal("3|C|M|H|E2|E1", String.Join("|", Db.Query("select qty, egi_component, egi_modifier, egi_statistic_type, prefered_value, egi_level from egi_level1").Rows(0).ItemArray))
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from egi_level1"))
        ' Groups that name each other as preferred sub-group: the tree stops where a group comes again.
        Db.Run("insert into egi_level1 (egi_level, prefered_value) values ('E1', 'E2'), ('E2', 'E1')")
        ' The tree runs E2 to E1. The next step would reach E2 again, so it ends there and E1's
        ' node has no children.
        Pick(f.EGI, "E2")
        Assert.Empty(f.D3.Nodes.Single().Nodes.Single().Nodes)
        f.Close()
    End Sub

    <Fact>
    Public Sub APLLevel1TreeAndItems()
        Db.Fresh()
        ' The item's unit and type are what the form copies into UOM and TYPE1 after the pick.
        Db.Run("insert into apl_level values ('A1', 'Pump parts'); insert into master_barang (kode_barang, nama_barang, satuan, tipe) values ('B1', 'Bearing', 'pcs', 'Spare')")
        Dim f = Ui.Open(Of APLLevel1)()
        Pick(f.EGI, "A1")
        Assert.Equal("Pump parts", f.D3.Nodes.Single().GetValue("keterangan"))
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            Pick(f.COMPONENT, "B1")
            Assert.Equal("pcs", f.UOM.Text)
            f.QTY_INSTALLED.Text = "4" : f.AKTIF_NON.SelectedIndex = 1
            f.tombol_simpan_rev.PerformClick()
            Assert.Equal("Bearing", f.D3.Nodes(0).Nodes.Single().GetValue("keterangan"))
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            Assert.Equal("Spare", f.TYPE1.Text)
            f.QTY_REQUIRED.Text = "5"
            f.tombol_simpan_rev.PerformClick()
            ' Both quantities, the status text and the list A1 are read back in one row.
            Assert.Equal("B1|4|5|Inactive|A1", String.Join("|", Db.Query("select kode_barang, qty_installted, qty_required, status, apl_level from apl_level1").Rows(0).ItemArray))
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from apl_level1"))
        ' Lists that name each other as preferred list: the tree stops where a list comes again.
        Db.Run("insert into apl_level values ('A2', 'Seals'); insert into apl_level1 (apl_level, prefered_value) values ('A1', 'A2'), ('A2', 'A1')")
        ' The tree runs A2 to A1 and stops before A2 comes again.
        Pick(f.EGI, "A2")
        Assert.Empty(f.D3.Nodes.Single().Nodes.Single().Nodes)
        f.Close()
    End Sub
    <Fact>
    Public Sub EQProductiveUnitBuildPlantNumberAddEditDelete()
        Db.Fresh()
        ' Class C1's template has level 1 "Area", one character, checked against plant code AR,
        ' and level 2 "Unit", three characters, mandatory. Unit 000001 already has number N0015
        ' and equipment EQ9 under it.
        Db.Run("insert into eq_class values ('C1', 'Pump', 'Mandatory'); insert into eq_status values ('S', 'Running'); insert into eq_district values ('D', 'North');" &
               "insert into plant_code values ('AR', 'Area'); insert into plant_code1 values ('AR', 'North', 'N');" &
               "insert into plant_number (kode_eq_class, lv1_name, lv1_size, lv1_valid, lv1_table, lv2_name, lv2_size, lv2_mand) values ('C1', 'Area', 1, true, 'AR', 'Unit', 3, true);" &
               "insert into eq_productive_unit (kode, kode_eq_class, kode_status, kode_district, description, plant_number) values ('000001', 'C1', 'S', 'D', 'Plant', 'N0015');" &
               "insert into eq_register (equipment_number, desc1, eq_class, eq_status, eq_productive_unit) values ('EQ9', 'Motor', 'C1', 'S', '000001')")
        Dim f = Ui.Open(Of EQProductiveUnit)()
        Pick(f.EQ_CLASS1, "C1")
        Assert.Equal("Plant", f.D3.Nodes.Single().GetValue("description"))
        InDialog(Of CariPlantCode)(AddressOf f.tombol_cari.PerformClick,
            Sub(c)
                ' Level 1 is checked against a code table, so its free-text box is disabled and
                ' the code comes from the PLAN_CODE21 pick.
                Assert.False(c.PLAN_CODE11.Enabled)
                Pick(c.PLAN_CODE21, "N")
                c.PLAN_CODE12.Text = "001"
                ' "N" plus "001" gives "N001", and the existing number N0015 begins with it, so it
                ' is listed.
                Assert.Equal("N0015", c.D1View.GetRowCellValue(0, "plant_number"))
                c.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
            End Sub)
        ' The picker hands back the joined levels "N" + "001".
        Assert.Equal("N001", f.PLANT_NUMBER.Text)
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            Pick(f.STATUS, "S") : Pick(f.DISTRICT_CODE, "D") : Pick(f.PARENT, "000001")
            f.DESCRIPTION.Text = "Pump 1"
            f.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
            ' The new unit gets the next code, 000002. Its parent row keeps the level-1 code N,
            ' the level parts N and 001, and parent 000001.
            Assert.Equal("000002|N001|N|N|001|000001", String.Join("|", Db.Query("select u.kode, plant_number, kode_pl1, a1, a2, parent from eq_productive_unit u join eq_productive_unit1 p using (kode)").Rows(0).ItemArray))
            f.XTC.SelectedTabPageIndex = 1
            ' On tab 1, the root's children are EQ9 as "EQ" plus its equipment number and the new
            ' unit as "PU" plus its code. Sorting makes the order irrelevant.
            Assert.Equal({"EQEQ9", "PU000002"}, f.D1.Nodes.Single().Nodes.Select(Function(n) n.GetValue("id")).OrderBy(Function(x) x))
            f.XTC.SelectedTabPageIndex = 0
            ' Row 1 of D3 is the new unit, row 0 being 000001.
            MenuOnRow(f.D3, 1, f.PU_Option, "Edit")
            Assert.Equal("Pump 1", f.DESCRIPTION.Text)
            f.DESCRIPTION.Text = "Pump one" : f.PARENT.EditValue = ""
            f.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
            Assert.Equal("Pump one", Db.Value("select description from eq_productive_unit where kode = '000002'"))
            Assert.Equal(0L, Db.Value("select count(*) from eq_productive_unit1"))
            MenuOnRow(f.D3, 1, f.PU_Option, "Delete")
            ' The queued OK, OK and Yes answer the first three boxes in order. The last "Success"
            ' finds the queue empty and gets the default OK.
            Assert.Equal({"Success", "Success", "Hapus Data ?", "Success"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from eq_productive_unit where kode = '000002'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub WorkGroupAddListEditLeaderEmployeesDelete()
        Db.Fresh()
        Db.Run("insert into work_group_location values ('L1', 'Workshop'); insert into eq_custodian values ('E1', 'Budi'), ('E2', 'Sari')")
        Dim f = Ui.Open(Of WorkGroup)()
        ' Five saves give five OKs. Each delete then shows a confirmation answered Yes and a
        ' success box, which makes nine boxes in all. The ninth finds the queue empty and gets the
        ' default OK.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            f.KODE.Text = "WG1" : f.KETERANGAN.Text = "Mechanics" : f.WORK_PLANNER_STATUS.SelectedIndex = 0
            Pick(f.LOCATION, "L1") : f.BREAKDOWN_ALLOWANCE.Text = "10" : f.HARI1.SelectedIndex = 0
            f.tombol_simpan_rev.PerformClick()
            f.XTC.SelectedTabPageIndex = 1
            ' Lets the form handle what the tab switch queued before the grid is read.
            Dialogs.Pump()
            Assert.Equal("Workshop", f.D1View.GetRowCellValue(0, "work_group_location"))
            MenuOnRow(f.D1, 0, f.PU_Option, "Edit")
            f.XTC.SelectedTabPageIndex = 0
            Assert.Equal("Mechanics", f.KETERANGAN.Text)
            f.KETERANGAN.Text = "Mechanical"
            f.tombol_simpan_rev.PerformClick()
            f.XTC.SelectedTabPageIndex = 1
            Dialogs.Pump()
            MenuOnRow(f.D1, 0, f.PU_Option, "Add Employee")
            ' "Add Employee" moves to tab 2 with the group code already filled in.
            Assert.Equal(2, f.XTC.SelectedTabPageIndex)
            Assert.Equal("WG1", f.WORK_GROUP_CODE.Text)
            Pick(f.TEAM_LEADER, "E1") : f.EFFECTIVE_DATE.EditValue = #2024-01-01# : f.START_DATE.EditValue = #2024-02-01#
            f.tombol_simpan_rev.PerformClick()
            Pick(f.EMPLOYEE, "E2") : f.START_DATE1.EditValue = #2024-03-01#
            f.tombol_simpan_employee.PerformClick()
            Pick(f.EMPLOYEE, "E1") : f.START_DATE1.EditValue = #2024-03-02#
            ' E1 is added second, so it sits at row 1 of D2, and that is the row deleted below.
            f.tombol_simpan_employee.PerformClick()
            ' Casting the dates to text gives the ISO form whatever the culture. Index 0 of HARI1
            ' is stored as "Yes".
            Assert.Equal("Mechanical|E1|2024-01-01|2024-02-01|L1|10|Yes", String.Join("|", Db.Query("select keterangan, team_leader, effective_date::text, start_date::text, work_group_location, breakdown_allowance, hari1 from work_group").Rows(0).ItemArray))
            ' Focuses row 1 before the click, so the employee removed is E1 and E2 remains.
            f.D2View.FocusedRowHandle = 1
            ClickCell(f.D2, 1, f.tombol_hapus_employee)
            Assert.Equal("E2", Db.Value("select string_agg(employee, ',') from work_group1"))
            f.XTC.SelectedTabPageIndex = 1
            Dialogs.Pump()
            Expand(f.D1, 0)
            ' The detail of group row 0 shows the remaining employee by name.
            Assert.Equal("Sari", CType(f.D1View.GetDetailView(0, 0), GridView).GetRowCellValue(0, "employee"))
            MenuOnRow(f.D1, 0, f.PU_Option, "Delete")
            Assert.Equal(9, d.Shown.Count)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from work_group"))
        f.Close()
    End Sub
    ''' <summary>
    ''' Class C1 carries caption "Colour" for its t11 list and entry R "Red". Field F1 is named
    ''' "serial". EQ1 has colour R, an alternate reference of type CO and the text SN-1 in field F1.
    ''' EQ2 has none of these.
    ''' </summary>
    Private Const Register = "insert into eq_class values ('C1', 'Pump', ''); insert into t2 values ('CO', 'Colloquial'); insert into t1 (kode_eq_class, t11) values ('C1', 'Colour');" &
        "insert into t11 values ('C1', 'R', 'Red'); insert into t3 values ('F1', 'C1', null, 'serial', 'TEXT');" &
        "insert into eq_register (equipment_number, desc1, eq_class, t11) values ('EQ1', 'Big pump', 'C1', 'R'), ('EQ2', 'Small pump', 'C1', null);" &
        "insert into eq_register_alt_reff values ('EQ1', 'CO', 'main pump'); insert into eq_register_reff_code (equipment_number, t3, isi_text) values ('EQ1', 'F1', 'SN-1')"

    Private Shared Function RowOf(view As GridView, equipment As String) As Integer
        ' Finds the row by equipment number rather than position. First throws if no row has that
        ' number.
        Return Enumerable.Range(0, view.DataRowCount).First(Function(i) equipment.Equals(view.GetRowCellValue(i, "equipment_number")))
    End Function

    <Fact>
    Public Sub SEQRegisterSearchFilterDeleteEditCopy()
        Db.Fresh()
        Db.Run(Register)
        Dim f = Ui.Open(Of SEQRegister)()
        Pick(f.EQ_CLASS1, "C1")
        f.tombol_cari.PerformClick()
        Dialogs.Pump()
        Assert.Equal(2, f.D1View.DataRowCount)
        Dim r = RowOf(f.D1View, "EQ1")
        ' The t3 field named "serial" appears as a grid column of that name.
        Assert.Equal("SN-1", f.D1View.GetRowCellValue(r, "serial"))
        ' The column's caption comes from t1.t11 of the class.
        Assert.Equal("Colour", f.D1View.Columns("isi_t11").Caption)
        Assert.Equal("Red", f.D1View.GetRowCellValue(r, "isi_t11"))
        Expand(f.D1, r)
        Assert.Equal("main pump", CType(f.D1View.GetDetailView(r, 0), GridView).GetRowCellValue(0, "keterangan"))
        ' "MAIN" matches EQ1's reference "main pump" regardless of case, leaving one row. A text
        ' that no reference holds leaves none.
        f.ALTERNATE_REFERENCE.Text = "MAIN"
        Assert.Equal(1, f.D1View.DataRowCount)
        f.ALTERNATE_REFERENCE.Text = "a*b"
        Assert.Equal(0, f.D1View.DataRowCount)
        f.ALTERNATE_REFERENCE.Text = ""
        Using d As New Dialogs(DialogResult.Yes)
            ' Yes answers the delete question for EQ2.
            MenuOnRow(f.D1, RowOf(f.D1View, "EQ2"), f.PU_Option, "Delete Equipment")
        End Using
        Assert.Equal("EQ1", Db.Value("select string_agg(equipment_number, ',') from eq_register"))
        Assert.Equal(1, f.D1View.DataRowCount)
        MenuOnRow(f.D1, 0, f.PU_Option, "Edit Equipment")
        ' Edit closes the form and leaves proses set with status "-". The disposed form is then
        ' replaced by a new one.
        Assert.True(f.proses AndAlso f.IsDisposed AndAlso f.status = "-")
        f = Ui.Open(Of SEQRegister)()
        Pick(f.EQ_CLASS1, "C1")
        f.tombol_cari.PerformClick()
        MenuOnRow(f.D1, 0, f.PU_Option, "Copy / View Equipment")
        ' Copy / View closes the form the same way, with status "Copy".
        Assert.True(f.proses AndAlso f.IsDisposed AndAlso f.status = "Copy")
    End Sub

    <Fact>
    Public Sub SRevRefreshesAndSearchesDeleteEditCopy()
        Db.Fresh()
        Db.Run(Register)
        ' The search runs as a role that has the table rights of postgres.
        Db.LoginAs("clerk_eq")
        Dim f = Ui.Open(Of SRev)()
        Pick(f.EQ_CLASS1, "C1")
        Using d As New Dialogs()
            f.tombol_cari.PerformClick()
            ' Gives the search half a second of message pumping before the boxes and the grid are
            ' read.
            Dialogs.Pump(500)
            ' No box at all: the search ran without an error message for this role.
            Assert.Empty(d.Shown)
        End Using
        Assert.Equal(2, f.D1View.DataRowCount)
        Dim r = RowOf(f.D1View, "EQ1")
        ' The type's description and the reference text are joined into one column.
        Assert.Equal("Colloquial: main pump", f.D1View.GetRowCellValue(r, "alt_reff"))
        ' EQ1 has no warranty date, and the column's format renders that as empty text.
        Assert.Equal("", f.D1View.Columns("warranty_date").DisplayFormat.GetDisplayText(f.D1View.GetRowCellValue(r, "warranty_date")))
        Assert.True(f.D1View.Columns("isi_t11").Visible)
        Expand(f.D1, r)
        Assert.Equal("main pump", CType(f.D1View.GetDetailView(r, 0), GridView).GetRowCellValue(0, "description"))
        ' The second detail level holds the reference codes, here SN-1 from field F1.
        Assert.Equal("SN-1", CType(f.D1View.GetDetailView(r, 1), GridView).GetRowCellValue(0, "reff_code"))
        Using d As New Dialogs(DialogResult.Yes)
            MenuOnRow(f.D1, RowOf(f.D1View, "EQ2"), f.PU_Option, "Delete Equipment")
            Dialogs.Pump(500)
        End Using
        Assert.Equal("EQ1", Db.Value("select string_agg(equipment_number, ',') from eq_register"))
        Assert.Equal(1, f.D1View.DataRowCount)
        MenuOnRow(f.D1, 0, f.PU_Option, "Copy / View Equipment")
        Assert.True(f.proses AndAlso f.IsDisposed AndAlso f.status = "Copy")
        f = Ui.Open(Of SRev)()
        Pick(f.EQ_CLASS1, "C1")
        f.tombol_cari.PerformClick()
        Dialogs.Pump(500)
        MenuOnRow(f.D1, 0, f.PU_Option, "Edit Equipment")
        Assert.True(f.proses AndAlso f.IsDisposed AndAlso f.status = "-")
    End Sub
    <Fact>
    Public Sub CodeTemplateAndEntryChecksStopTheSave()
        Db.Fresh()
        Db.Run("insert into eq_class values ('C1', 'Pump', ''); insert into egi_level values ('E1', 'Engine')")
        Dim p = Ui.Open(Of PlantCode)()
        Using d As New Dialogs()
            ' Saving with no code shows the first message. Saving a detail with no plant code
            ' chosen shows the second.
            p.tombol_simpan_rev.PerformClick()
            p.KODE3.Text = "N" : p.KETERANGAN1.Text = "North"
            p.tombol_simpan_rev1.PerformClick()
            Assert.Equal({"CODE NOT YET FILLED", "CHOOSE PLANT DESCRIPTION"}, d.Shown)
        End Using
        p.Close()
        Dim f = Ui.Open(Of PlantNumber)()
        ClickCell(f.D1, 0, f.tombol_view)
        Using d As New Dialogs()
            ' Naming level 2 while level 1 is blank is refused first.
            f.D2View.SetRowCellValue(1, "plan_name", "Unit") : f.D2View.SetRowCellValue(1, "size1", 2)
            f.tombol_simpan.PerformClick()
            ' A size of 12 is over the limit of 10.
            f.D2View.SetRowCellValue(0, "plan_name", "Area") : f.D2View.SetRowCellValue(0, "size1", 12)
            f.tombol_simpan.PerformClick()
            ' Level 1 checked against a table without a plant code is refused.
            f.D2View.SetRowCellValue(0, "size1", 2) : f.D2View.SetRowCellValue(0, "valid1", True)
            f.tombol_simpan.PerformClick()
            ' Runs of whitespace collapse to one space, so messages that wrap or double their
            ' spaces compare as one line.
            Assert.Equal({"Please fill in the Plan Name for Level 1 before entering it for Level 2.", "Maximum Size 10 Characters", "Plant Code Must Be Filled In"},
                         d.Shown.Select(Function(t) Text.RegularExpressions.Regex.Replace(t, "\s+", " ")))
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from plant_number"))
        f.Close()
        f = Ui.Open(Of PlantNumber)()
        Using d As New Dialogs()
            ' A refresh leaves no class chosen, so the save is refused.
            f.tombol_refresh_rev.PerformClick()
            f.D2View.SetRowCellValue(0, "plan_name", "Area") : f.D2View.SetRowCellValue(0, "size1", 2)
            f.tombol_simpan.PerformClick()
            Assert.Equal({"Unable To Process, No Class Selected"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from plant_number"))
        f.Close()
        Dim g = Ui.Open(Of EGILevel1)()
        Pick(g.EGI, "E1")
        Using d As New Dialogs()
            ' Saving with an empty quantity is refused before any insert.
            g.tombol_simpan_rev.PerformClick()
            Assert.Equal({"QTY NOT YET FILLED"}, d.Shown)
        End Using
        Assert.Equal(0L, Db.Value("select count(*) from egi_level1"))
        g.Close()
    End Sub

    <Fact>
    Public Sub PlantNumberPickerChecksLevelsAndSearchesAllSix()
        Db.Fresh()
        ' Class C1 is marked 'Mandatory', unlike the '' of other tests. Its template has only
        ' level 1, two characters and mandatory, and level 6, one character. Units 000001 and
        ' 000002 hold X1 and X2.
        Db.Run("insert into eq_class values ('C1', 'Pump', 'Mandatory'); insert into eq_status values ('S', 'Running'); insert into eq_district values ('D', 'North');" &
               "insert into plant_number (kode_eq_class, lv1_name, lv1_size, lv1_mand, lv6_name, lv6_size) values ('C1', 'Area', 2, true, 'Slot', 1);" &
               "insert into eq_productive_unit (kode, kode_eq_class, plant_number) values ('000001', 'C1', 'X1'), ('000002', 'C1', 'X2')")
        Dim f = Ui.Open(Of EQProductiveUnit)()
        Pick(f.EQ_CLASS1, "C1")
        Pick(f.STATUS, "S") : Pick(f.DISTRICT_CODE, "D") : f.DESCRIPTION.Text = "Pump"
        Using d As New Dialogs()
            ' With no plant number, the save of a class marked like this is refused.
            f.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
            Assert.Equal({"Plant Number Is Mandatory, Plant Number Has Not Been Filled In Yet"}, d.Shown)
        End Using
        InDialog(Of CariPlantCode)(AddressOf f.tombol_cari.PerformClick,
            Sub(c)
                c.PLAN_CODE11.Text = "X"
                ' Level 1 "X" together with level 6 "2" leaves only unit 000002, so level 6 takes
                ' part in the search.
                c.PLAN_CODE16.Text = "2"
                Assert.Equal("000002", c.D1View.GetRowCellValue(0, "code"))
                Assert.Equal(1, c.D1View.DataRowCount)
                Using d As New Dialogs()
                    ' An empty mandatory level 1 and a three-character level 1 above its size of 2
                    ' are both refused. Contains is used because other boxes may also appear.
                    c.PLAN_CODE11.Text = ""
                    c.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
                    c.PLAN_CODE11.Text = "XYZ"
                    c.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
                    Assert.Contains("Empty Plant Code, Level 1", d.Shown)
                    Assert.Contains("Plant Code Exceeds The Specified Number Of Characters, Level 1", d.Shown)
                End Using
                c.PLAN_CODE11.Text = "X"
                ' With levels 2 to 5 undefined, "X" and "2" join to "X2".
                c.TOMBOL_SIMPAN_COA_CATEGORY.PerformClick()
            End Sub)
        Assert.Equal("X2", f.PLANT_NUMBER.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub RoleWithoutRightsIsRefused()
        Db.Fresh()
        ' The s_ja row gives clerk_eq only view1 on PlantCode. WorkGroup and SEQRegister get no
        ' row.
        Db.Run("insert into plant_code values ('AR', 'Area'); insert into s_ja (kode1, kode2, view1) values ('clerk_eq', 'modulMaintenance.PlantCode', true)")
        Db.Run("insert into eq_class values ('C1', 'Pump', ''); insert into eq_register (equipment_number, eq_class) values ('EQ1', 'C1')")
        Db.LoginAs("clerk_eq")
        Dim p = Ui.Open(Of PlantCode)()
        ' Viewing is allowed, so the one code loads.
        Assert.Equal(1, p.D1View.DataRowCount)
        Using d As New Dialogs()
            p.KODE.Text = "UN" : p.KETERANGAN.Text = "Unit"
            p.tombol_simpan_rev.PerformClick()
            ClickCell(p.D1, 0, p.tombol_edit_d1r)
            ClickCell(p.D1, 0, p.tombol_hapus_d1r)
            Assert.Equal({"Access Locked", "Access Locked", "Access Locked"}, d.Shown)
        End Using
        Assert.Equal("AR", Db.Value("select string_agg(kode, ',') from plant_code"))
        p.Close()
        Dim w = Ui.Open(Of WorkGroup)()
        Using d As New Dialogs()
            w.KODE.Text = "WG1" : w.KETERANGAN.Text = "Mechanics"
            w.tombol_simpan_rev.PerformClick()
            Assert.Equal({"Access Locked"}, d.Shown)
        End Using
        w.Close()
        Dim s = Ui.Open(Of SEQRegister)()
        Pick(s.EQ_CLASS1, "C1")
        ' For a role without rights on the form, the class list is left without a data source.
        Assert.Null(s.EQ_CLASS1.Properties.DataSource)
        s.Close()
    End Sub

    <Fact>
    Public Sub WorkGroupWithoutDatesOpensEmployeeTabWithBlankDates()
        Db.Fresh()
        Db.Run("insert into work_group (kode, keterangan) values ('WG1', 'Mechanics')")
        ' The culture is saved because all tests run on this one thread, so the id-ID culture set
        ' here must not leak into later tests. The Finally restores it.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            Dim f = Ui.Open(Of WorkGroup)()
            f.XTC.SelectedTabPageIndex = 1
            Dialogs.Pump()
            MenuOnRow(f.D1, 0, f.PU_Option, "Add Employee")
            ' A group stored without dates shows blank date fields under id-ID.
            Assert.Equal("", f.EFFECTIVE_DATE.Text)
            Assert.Equal("", f.START_DATE.Text)
            f.Close()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub
End Class
