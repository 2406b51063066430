' Lets the user build a plant code from up to six levels and search existing plant numbers with
' it. On load the form reads the level setup for kode_eq_class from plant_number. For each level
' it enables either a free-text box (PLAN_CODE1x) or a list picker (PLAN_CODE2x), and the picker
' copies its chosen plan_code into the matching text box. Once loading has set mulai to 2, every
' change to a text box runs lihatGrid. lihatGrid joins the six text boxes and lists up to 50
' matches from eq_register or eq_productive_unit, depending on cari_plant. The save button checks
' the mandatory levels and their lengths before closing the form.
Imports Npgsql
Public Class CariPlantCode
    ''' <summary>
    ''' Shared by lihat and lihatGrid; koneksi replaces it with a new connection each time it runs,
    ''' and each query closes it again when done.
    ''' </summary>
    Dim myConnection As NpgsqlConnection
    ''' <summary>
    ''' Used only for the level-setup query in lihat; lihatGrid runs its queries through data
    ''' adapters instead.
    ''' </summary>
    Dim CMD As NpgsqlCommand

    Dim lokasi_data As String       'digunakan untuk menyimpan lokasi data source
    ''' <summary>
    ''' Must be set before the form is shown, because Load queries plant_number with it.
    ''' </summary>
    Public kode_eq_class As String = ""

    ''' <summary>
    ''' Opens only when not already open, so it can be called before every query; callers close the
    ''' connection themselves afterwards.
    ''' </summary>
    Private Sub BukaKoneksi()
        If Not myConnection.State = ConnectionState.Open Then
            myConnection.Open()
        End If
    End Sub
    ''' <summary>
    ''' Builds a new, unopened connection from the global connection string; lihat and lihatGrid
    ''' need it to have run first.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    ''' <summary>
    ''' Order matters: the connection must exist before lihat runs, and mulai is raised to 2 only
    ''' after the form is filled, so text changes during loading do not start a grid search.
    ''' </summary>
    Private Sub CariPlantCode_Load(sender As Object, e As EventArgs) Handles Me.Load
        koneksi()

        lihat()

        ' Tab order runs level by level, text box then list picker for each, with the save button
        ' last.
        PLAN_CODE11.TabIndex = 0
        PLAN_CODE21.TabIndex = 1
        PLAN_CODE12.TabIndex = 2
        PLAN_CODE22.TabIndex = 3
        PLAN_CODE13.TabIndex = 4
        PLAN_CODE23.TabIndex = 5
        PLAN_CODE14.TabIndex = 6
        PLAN_CODE24.TabIndex = 7
        PLAN_CODE15.TabIndex = 8
        PLAN_CODE25.TabIndex = 9
        PLAN_CODE16.TabIndex = 10
        PLAN_CODE26.TabIndex = 11
        TOMBOL_SIMPAN_COA_CATEGORY.TabIndex = 12
        ' Unblocks the PLAN_CODE1x change handlers, which exit while mulai is "1".
        mulai = 2

    End Sub

    ''' <summary>
    ''' Reads the first plant_number row for kode_eq_class and sets up the six levels from its lvN_
    ''' columns; if no row matches, nothing is enabled or filled here.
    ''' </summary>
    Private Sub lihat()
        BukaKoneksi()
        Dim plan As String = ""
        CMD = New NpgsqlCommand("select * from plant_number where kode_eq_class = @kode_eq_class", myConnection)
        CMD.Parameters.AddWithValue("@kode_eq_class", kode_eq_class)
        Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If dr.Read Then
            ' A level with a name is active: lvN_valid True means its code is picked from the list
            ' editor PLAN_CODE2N, otherwise it is typed into PLAN_CODE1N. A level with an empty
            ' name keeps both editors as designed.
            If dr.Item("lv1_name") <> "" Then
                If dr.Item("lv1_valid") = True Then
                    PLAN_CODE21.Enabled = True
                Else
                    PLAN_CODE11.Enabled = True
                End If
            End If
            If dr.Item("lv2_name") <> "" Then
                If dr.Item("lv2_valid") = True Then
                    PLAN_CODE22.Enabled = True
                Else
                    PLAN_CODE12.Enabled = True
                End If
            End If
            If dr.Item("lv3_name") <> "" Then
                If dr.Item("lv3_valid") = True Then
                    PLAN_CODE23.Enabled = True
                Else
                    PLAN_CODE13.Enabled = True
                End If
            End If
            If dr.Item("lv4_name") <> "" Then
                If dr.Item("lv4_valid") = True Then
                    PLAN_CODE24.Enabled = True
                Else
                    PLAN_CODE14.Enabled = True
                End If
            End If
            If dr.Item("lv5_name") <> "" Then
                If dr.Item("lv5_valid") = True Then
                    PLAN_CODE25.Enabled = True
                Else
                    PLAN_CODE15.Enabled = True
                End If
            End If
            If dr.Item("lv6_name") <> "" Then
                If dr.Item("lv6_valid") = True Then
                    PLAN_CODE26.Enabled = True
                Else
                    PLAN_CODE16.Enabled = True
                End If
            End If

            ' Sizes, mandatory flags and names stay on the form because the save button checks
            ' against them.
            SIZE1.Text = dr.Item("lv1_size")
            SIZE2.Text = dr.Item("lv2_size")
            SIZE3.Text = dr.Item("lv3_size")
            SIZE4.Text = dr.Item("lv4_size")
            SIZE5.Text = dr.Item("lv5_size")
            SIZE6.Text = dr.Item("lv6_size")

            MAND1.EditValue = dr.Item("lv1_mand")
            MAND2.EditValue = dr.Item("lv2_mand")
            MAND3.EditValue = dr.Item("lv3_mand")
            MAND4.EditValue = dr.Item("lv4_mand")
            MAND5.EditValue = dr.Item("lv5_mand")
            MAND6.EditValue = dr.Item("lv6_mand")

            VALID1.EditValue = dr.Item("lv1_valid")
            VALID2.EditValue = dr.Item("lv2_valid")
            VALID3.EditValue = dr.Item("lv3_valid")
            VALID4.EditValue = dr.Item("lv4_valid")
            VALID5.EditValue = dr.Item("lv5_valid")
            VALID6.EditValue = dr.Item("lv6_valid")

            PLANT_NAME1.Text = dr.Item("lv1_name")
            PLANT_NAME2.Text = dr.Item("lv2_name")
            PLANT_NAME3.Text = dr.Item("lv3_name")
            PLANT_NAME4.Text = dr.Item("lv4_name")
            PLANT_NAME5.Text = dr.Item("lv5_name")
            PLANT_NAME6.Text = dr.Item("lv6_name")
        End If
        ' The connection is closed here, so every later query opens it again through BukaKoneksi.
        dr.Close()
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' Copies the plan_code of the row picked in the level 1 list into the level 1 text box, which
    ''' holds the value that is searched and validated. The box is cleared first, so an empty or
    ''' unmatched selection leaves it empty. Both the clear and the copy can fire PLAN_CODE11's
    ''' change handler, so one pick may run the grid search twice.
    ''' </summary>
    Private Sub PLAN_CODE21_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE21.EditValueChanged

        PLAN_CODE11.Text = ""

        If PLAN_CODE21.Text = "" Then
            Exit Sub
        End If

        ' TryCast yields Nothing when the selected row is not a DataRowView, leaving the text box
        ' empty.
        Dim bind As DataRowView = TryCast(PLAN_CODE21.GetSelectedDataRow(), DataRowView)
        If bind IsNot Nothing Then
            PLAN_CODE11.Text = bind(("plan_code")).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Same as the level 1 handler: PLAN_CODE22's selection feeds PLAN_CODE12.
    ''' </summary>
    Private Sub PLAN_CODE22_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE22.EditValueChanged

        PLAN_CODE12.Text = ""

        If PLAN_CODE22.Text = "" Then
            Exit Sub
        End If

        Dim bind As DataRowView = TryCast(PLAN_CODE22.GetSelectedDataRow(), DataRowView)
        If bind IsNot Nothing Then
            PLAN_CODE12.Text = bind(("plan_code")).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Level 3 picker feeding PLAN_CODE13, as for level 1.
    ''' </summary>
    Private Sub PLAN_CODE23_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE23.EditValueChanged

        PLAN_CODE13.Text = ""

        If PLAN_CODE23.Text = "" Then
            Exit Sub
        End If

        Dim bind As DataRowView = TryCast(PLAN_CODE23.GetSelectedDataRow(), DataRowView)
        If bind IsNot Nothing Then
            PLAN_CODE13.Text = bind(("plan_code")).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Level 4 picker feeding PLAN_CODE14, as for level 1.
    ''' </summary>
    Private Sub PLAN_CODE24_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE24.EditValueChanged

        PLAN_CODE14.Text = ""

        If PLAN_CODE24.Text = "" Then
            Exit Sub
        End If

        Dim bind As DataRowView = TryCast(PLAN_CODE24.GetSelectedDataRow(), DataRowView)
        If bind IsNot Nothing Then
            PLAN_CODE14.Text = bind(("plan_code")).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Level 5 picker feeding PLAN_CODE15, as for level 1.
    ''' </summary>
    Private Sub PLAN_CODE25_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE25.EditValueChanged

        PLAN_CODE15.Text = ""

        If PLAN_CODE25.Text = "" Then
            Exit Sub
        End If

        Dim bind As DataRowView = TryCast(PLAN_CODE25.GetSelectedDataRow(), DataRowView)
        If bind IsNot Nothing Then
            PLAN_CODE15.Text = bind(("plan_code")).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Level 6 picker feeding PLAN_CODE16, as for level 1.
    ''' </summary>
    Private Sub PLAN_CODE26_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE26.EditValueChanged

        PLAN_CODE16.Text = ""

        If PLAN_CODE26.Text = "" Then
            Exit Sub
        End If

        Dim bind As DataRowView = TryCast(PLAN_CODE26.GetSelectedDataRow(), DataRowView)
        If bind IsNot Nothing Then
            PLAN_CODE16.Text = bind(("plan_code")).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Checks each level in order and stops at the first failure with a message naming that level;
    ''' the form closes only when all six pass, and it writes nothing to the database itself.
    ''' </summary>
    Private Sub TOMBOL_SIMPAN_COA_CATEGORY_Click(sender As Object, e As EventArgs) Handles TOMBOL_SIMPAN_COA_CATEGORY.Click

        ' Levels without a name or not marked mandatory are not checked at all, even if a code was
        ' typed.
        If PLANT_NAME1.Text <> "" And MAND1.EditValue = True Then
            If PLAN_CODE11.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Empty Plant Code, Level 1")
                Exit Sub
            ElseIf Len(PLAN_CODE11.Text) > SIZE1.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Plant Code Exceeds The Specified Number Of Characters, Level 1")
                Exit Sub
            End If
        End If

        If PLANT_NAME2.Text <> "" And MAND2.EditValue = True Then
            If PLAN_CODE12.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Empty Plant Code, Level 2")
                Exit Sub
            ElseIf Len(PLAN_CODE12.Text) > SIZE2.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Plant Code Exceeds The Specified Number Of Characters, Level 2")
                Exit Sub
            End If
        End If

        If PLANT_NAME3.Text <> "" And MAND3.EditValue = True Then
            If PLAN_CODE13.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Empty Plant Code, Level 3")
                Exit Sub
            ElseIf Len(PLAN_CODE13.Text) > SIZE3.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Plant Code Exceeds The Specified Number Of Characters, Level 3")
                Exit Sub
            End If
        End If

        If PLANT_NAME4.Text <> "" And MAND4.EditValue = True Then
            If PLAN_CODE14.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Empty Plant Code, Level 4")
                Exit Sub
            ElseIf Len(PLAN_CODE14.Text) > SIZE4.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Plant Code Exceeds The Specified Number Of Characters, Level 4")
                Exit Sub
            End If
        End If

        If PLANT_NAME5.Text <> "" And MAND5.EditValue = True Then
            If PLAN_CODE15.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Empty Plant Code, Level 5")
                Exit Sub
            ElseIf Len(PLAN_CODE15.Text) > SIZE5.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Plant Code Exceeds The Specified Number Of Characters, Level 5")
                Exit Sub
            End If
        End If

        If PLANT_NAME6.Text <> "" And MAND6.EditValue = True Then
            If PLAN_CODE16.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Empty Plant Code, Level 6")
                Exit Sub
            ElseIf Len(PLAN_CODE16.Text) > SIZE6.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Plant Code Exceeds The Specified Number Of Characters, Level 6")
                Exit Sub
            End If
        End If

        Me.Close()

    End Sub
    ''' <summary>
    ''' Starts as "1" (the Integer 1 converted to String), which keeps the PLAN_CODE1x handlers from
    ''' searching until Load sets it to 2.
    ''' </summary>
    Dim mulai As String = 1
    ''' <summary>
    ''' Holds the "Master" result table across searches; lihatGrid empties it before each refill.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Chooses the search source: "Equipment" queries eq_register, "PU" queries eq_productive_unit,
    ''' and any other value leaves the grid empty.
    ''' </summary>
    Public cari_plant As String = ""
    ''' <summary>
    ''' Runs on every text box change after load; the grid is unbound first, so an empty combined
    ''' code ends the search with an empty grid.
    ''' </summary>
    Public Sub lihatGrid()
        koneksi()

        Dim plan As String = ""

        ' Levels 1 to 6 are joined with no separator, so "A1" and "07" search for "A107".
        plan = PLAN_CODE11.Text & PLAN_CODE12.Text & PLAN_CODE13.Text & PLAN_CODE14.Text & PLAN_CODE15.Text & PLAN_CODE16.Text

        D1.DataSource = Nothing

        If plan = "" Then
            Exit Sub
        End If

        ' Fill adds rows to an existing table, so without this clear each search would append to
        ' the previous results.
        If ds.Tables.Contains("Master") Then
            ds.Tables("Master").Clear()
        End If

        Dim i As Integer
        ' Walks backwards so that removing a column does not shift the indexes still to visit;
        ' only unbound columns are dropped.
        For i = D1View.Columns.Count - 1 To 0 Step -1
            Dim col As DevExpress.XtraGrid.Columns.GridColumn = D1View.Columns(i)
            If col.UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                D1View.Columns.Remove(col)
            End If
        Next

        If cari_plant = "Equipment" Then

            BukaKoneksi()
            ' Matches the combined code anywhere in plant_number, ignoring case, so "a107" finds
            ' "XA107B"; the 50 rows with the highest plant_number values are returned. A % or _ in
            ' the typed code acts as a LIKE wildcard.
            Dim da As New NpgsqlDataAdapter("select equipment_number, plant_number, desc1, desc2 from eq_register
                where plant_number ilike '%' || @plan || '%' order by plant_number desc limit 50", myConnection)
            da.SelectCommand.Parameters.AddWithValue("@plan", plan)
            da.Fill(ds, "Master")
            myConnection.Close()
            D1.DataSource = ds.Tables("Master")
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
                ' Periksa apakah FieldName tersedia
                If Not String.IsNullOrEmpty(column.FieldName) Then
                    ' Captions come from the field name, e.g. plant_number becomes PLANT NUMBER;
                    ' desc1 and desc2 get fixed captions just below.
                    column.Caption = column.FieldName.Replace("_", " ").ToUpper()

                    ' Atur AllowEdit menjadi False
                    column.OptionsColumn.AllowEdit = False

                End If
                Select Case column.FieldName.ToLower()
                    Case "desc1"
                        column.Caption = "Description 1"
                    Case "desc2"
                        column.Caption = "Description 2"
                End Select
            Next

            ' Lets users filter the returned rows further; auto width is off so BestFitColumns can
            ' size each column to its content.
            D1View.OptionsView.ShowAutoFilterRow = True
            D1View.OptionsView.ColumnAutoWidth = False
            D1View.BestFitColumns()
        End If

        If cari_plant = "PU" Then

            BukaKoneksi()
            ' Same substring match as the equipment search; kode is shown under the alias code.
            Dim da As New NpgsqlDataAdapter("select kode as code, plant_number, description from eq_productive_unit
                where plant_number ilike '%' || @plan || '%' order by plant_number desc limit 50", myConnection)
            da.SelectCommand.Parameters.AddWithValue("@plan", plan)
            da.Fill(ds, "Master")
            myConnection.Close()
            D1.DataSource = ds.Tables("Master")
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In D1View.Columns
                ' Periksa apakah FieldName tersedia
                If Not String.IsNullOrEmpty(column.FieldName) Then
                    column.Caption = column.FieldName.Replace("_", " ").ToUpper()

                    ' Atur AllowEdit menjadi False
                    column.OptionsColumn.AllowEdit = False
                End If
                Select Case column.FieldName.ToLower()
                End Select
            Next

            D1View.OptionsView.ShowAutoFilterRow = True
            D1View.OptionsView.ColumnAutoWidth = False
            D1View.BestFitColumns()
        End If

    End Sub


    ''' <summary>
    ''' Each text box change reruns the search once loading is done, including changes written by
    ''' the list-picker handlers.
    ''' </summary>
    Private Sub PLAN_CODE11_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE11.EditValueChanged
        If mulai = "1" Then Exit Sub
        lihatGrid()
    End Sub
    Private Sub PLAN_CODE12_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE12.EditValueChanged
        If mulai = "1" Then Exit Sub
        lihatGrid()
    End Sub

    Private Sub PLAN_CODE13_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE13.EditValueChanged
        If mulai = "1" Then Exit Sub
        lihatGrid()
    End Sub

    Private Sub PLAN_CODE14_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE14.EditValueChanged
        If mulai = "1" Then Exit Sub
        lihatGrid()
    End Sub

    Private Sub PLAN_CODE15_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE15.EditValueChanged
        If mulai = "1" Then Exit Sub
        lihatGrid()
    End Sub

    Private Sub PLAN_CODE16_EditValueChanged(sender As Object, e As EventArgs) Handles PLAN_CODE16.EditValueChanged
        If mulai = "1" Then Exit Sub
        lihatGrid()
    End Sub
End Class
