' Sets up the purchase order form when it opens: it connects to PostgreSQL, fills the lookup
' editors, formats the date editors and restores saved grid layouts. Load must call koneksi first,
' because every other method uses myConnection through BukaKoneksi, and aturDSup also reads
' lokasi_data. The lookup loaders and the requisition viewer repeat the same check. A user other
' than "postgres" needs an s_ja row for current_user and the form name in frm with view1 true, or
' the method returns early. CMD and myConnection are shared by all methods, so each query replaces
' the previous command.
Imports DevExpress.Data
Imports DevExpress.Data.Linq
Imports DevExpress.XtraReports.UI
Imports Npgsql

Partial Public Class PurchaseOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub koneksi()
        ' The connection string is copied into lokasi_data so the supplier feed can later build
        ' its own data context from it.
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub

    Private Sub BukaKoneksi()
        ' An open connection is closed first and then reopened, so every caller starts its query
        ' on a freshly opened connection.
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
    End Sub
    Private Sub panggilTK()
        ' Users other than "postgres" see the destination list only when s_ja grants view1 for
        ' this form; a missing row counts as a denial.
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New Npgsql.NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read() Then
                If dr("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If


        BukaKoneksi()
        CMD = New Npgsql.NpgsqlCommand("select tujuan_kirim from tujuan_kirim order by tujuan_kirim asc", myConnection)
        Dim drx As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        With TUJUAN_KIRIM
            ' The list is cleared before filling, so calling this again through refresh does not
            ' duplicate entries; null destinations are skipped.
            .Properties.Items.Clear()
            If drx.HasRows Then
                Do While drx.Read = True
                    If Not drx("tujuan_kirim").Equals(DBNull.Value) Then
                        .Properties.Items.Add(drx("tujuan_kirim").ToString)
                    End If
                Loop
            End If
        End With
    End Sub
    Private Sub panggilMU()
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New Npgsql.NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read() Then
                If dr("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If

        BukaKoneksi()
        ' The table is stored as "bb1" in a new DataSet; the editor shows keterangan and stores
        ' kode.
        Dim DA As New NpgsqlDataAdapter("select * from mu order by mu asc", myConnection)
        Dim DS As New DataSet
        DA.Fill(DS, "bb1")
        TMataUang.Properties.DataSource = DS.Tables("bb1")
        TMataUang.Properties.DisplayMember = "keterangan"
        TMataUang.Properties.ValueMember = "kode"
        BukaKoneksi()
        ' The row flagged is_default becomes the preselected currency; if no row is flagged,
        ' EditValue keeps its current value.
        CMD = New Npgsql.NpgsqlCommand("select kode from mu where is_default = True", myConnection)
        Dim drb As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If drb.Read Then
            TMataUang.EditValue = drb("kode")
        End If

    End Sub
    Private Sub aturDSup()
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New Npgsql.NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read() Then
                If dr("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If
        ' Suppliers load on demand through an instant feedback source keyed on kodesup, so the
        ' editor does not fill them all up front.
        ifs = New LinqInstantFeedbackSource()
        ifs.KeyExpression = "kodesup"
        ' Each time the source asks for a queryable, a new PgDbSupplier is built from lokasi_data,
        ' so koneksi must have run before the editor needs data.
        AddHandler ifs.GetQueryable, Sub(s, eargs)
                                         Dim ctxt As New PgDbSupplier(lokasi_data)
                                         eargs.QueryableSource = ctxt.Suppliers
                                     End Sub
        With TSupplier
            .Properties.DataSource = ifs
            .Properties.DisplayMember = "nama"
            .Properties.ValueMember = "kodesup"
        End With
    End Sub
    Private Sub po_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' frm combines the assembly name and the form name, for example "App.PurchaseOrder", and
        ' it is the kode2 key that every s_ja permission query matches.
        frm = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
        Call koneksi()
        XTC.SelectedTabPageIndex = 0

        '====PPN====
        BukaKoneksi()
        ' Only the first row of set_ppn is read into set_ppn1; with no rows, set_ppn1 keeps its
        ' prior value.
        CMD = New Npgsql.NpgsqlCommand("select set_ppn from set_ppn", myConnection)
        Dim drpp As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If drpp.Read() Then
            set_ppn1 = drpp("set_ppn")
        End If


        With ETD.Properties.Mask
            .UseMaskAsDisplayFormat = True
            .EditMask = "dd-MMM-yyyy"
        End With
        ' ETD and ETA start empty, while TGL_PO and PERIODE start at the current date and time;
        ' PERIODE shows only month and year.
        ETD.EditValue = DBNull.Value


        With TGL_PO.Properties.Mask
            .UseMaskAsDisplayFormat = True
            .EditMask = "dd-MMM-yyyy"
        End With
        TGL_PO.EditValue = Date.Now

        With ETA.Properties.Mask
            .UseMaskAsDisplayFormat = True
            .EditMask = "dd-MMM-yyyy"
        End With
        ETA.EditValue = DBNull.Value


        With PERIODE.Properties.Mask
            .UseMaskAsDisplayFormat = True
            .EditMask = "MMMM-yyyy"
        End With
        PERIODE.EditValue = Date.Now

        Call panggilTK()
        Call panggilMU()
        Call aturDSup()
        Call aturD2()

        G1.Width = 250


        D2View.OptionsMenu.EnableColumnMenu = False
        D2View.OptionsMenu.EnableFooterMenu = False
        D2View.OptionsMenu.EnableGroupPanelMenu = False
        D2View.OptionsCustomization.AllowFilter = False
        D2View.OptionsView.ShowAutoFilterRow = False
        D2View.OptionsCustomization.AllowSort = False
        D2View.OptionsFind.AlwaysVisible = False
        D2View.OptionsCustomization.AllowGroup = False
        D2View.OptionsView.ShowGroupPanel = False
        D2View.OptionsCustomization.AllowColumnMoving = False

        XTC.SelectedTabPageIndex = 0
        mulai = "2"
        ' From here on, errors are ignored, so a layout that was never saved does not stop the
        ' form from loading.
        On Error Resume Next
        ' Layouts are read from keys named after the form plus FRMD1, FRMD2 or FRMLC; the save and
        ' reset handlers use the same names.
        D1View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        D2View.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD2")
        LC.RestoreLayoutFromRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
    End Sub

    Private Sub tombol_save_layout_rev_Click(sender As Object, e As EventArgs) Handles Tombol_Save_Layout.Click
        D1View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        D2View.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD2")
        LC.SaveLayoutToRegistry("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
        MsgBox("Layout has been saved successfully!", vbInformation, "Success")
    End Sub

    Private Sub tombol_reset_layout_rev_Click(sender As Object, e As EventArgs) Handles Tombol_Reset_Layout.Click
        On Error Resume Next
        ' Deleting the keys only takes effect on the next load, because layouts are restored in
        ' Load, so the form closes right after.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD1")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMD2")
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("DevExpress\XtraGrid\Layouts\MainLayout\" & Me.Name & "FRMLC")
        MsgBox("Layout has been reset. Please close and reopen the form.", vbInformation, "Information")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the next number as the four-digit current year followed by a six-digit counter, based
    ''' on the highest counter among this year's POs. For example, a maximum of "000041" becomes 42,
    ''' and Str gives " 42", so it is trimmed to "42" and padded to "000042". With no PO yet this
    ''' year, max returns NULL and the counter starts at 000001. A maximum of 999999 becomes
    ''' 1000000, and taking the right six digits gives "000000".
    ''' </summary>
    Private Sub Auto()
        Call BukaKoneksi()
        Dim Tahun As String
        Tahun = Format(Now, "yyyy")
        CMD = New Npgsql.NpgsqlCommand("select max(right(no_po,6)) as NoUrut from po_pembelian where left(no_po,4) = @tahun", myConnection)
        CMD.Parameters.AddWithValue("@tahun", Tahun)
        Dim dr As Npgsql.NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
        If (dr.Read()) Then
            If IsDBNull(dr("NoUrut")) Then
                NO_PO.Text = Tahun + "000001"
            Else
                Dim urutNomor As Double
                urutNomor = dr("NoUrut") + 1
                Dim NomorUtama As String = Microsoft.VisualBasic.Right("000000" & Trim(Str(urutNomor)), 6)
                NO_PO.Text = Tahun + NomorUtama
            End If
        End If
    End Sub
    Private Sub aturD1()
        Dim sql As String
        sql = "select * from v_tampil_bon
            where date_part('month', v_tampil_bon.tanggal) = @bulan 
                and date_part('year', v_tampil_bon.tanggal) = @tahun"
        BukaKoneksi()
        Dim DA As New Npgsql.NpgsqlDataAdapter(sql, myConnection)
        ' The month and year of PERIODE become integers that are compared with date_part on the
        ' bon date, so one calendar month is loaded.
        DA.SelectCommand.Parameters.AddWithValue("@bulan", CInt(Format(PERIODE.EditValue, "MM")))
        DA.SelectCommand.Parameters.AddWithValue("@tahun", CInt(Format(PERIODE.EditValue, "yyyy")))
        Dim DS As New DataSet
        DA.Fill(DS, "photo1")
        D1.DataSource = DS.Tables("photo1")
        D1View.BestFitColumns()
        ' Grid filters then show only bons with an outstanding amount above zero and status Open,
        ' but the whole month stays in the data source.
        D1View.Columns("os_bon").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[os_bon] > '0'")
        D1View.Columns("status_bon").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[status_bon] = 'Open'")
        XTC.SelectedTabPageIndex = 0
    End Sub

    Private Sub tombol_view_bon_Click(sender As Object, e As EventArgs) Handles tombol_view_bon.Click
        If MyApp.Shared.GlobalConfig.nama_user <> "postgres" Then
            BukaKoneksi()
            CMD = New Npgsql.NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
            CMD.Parameters.AddWithValue("@frm", frm)
            Dim dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
            If dr.Read() Then
                If dr("view1") = False Then
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If
        End If
        ' The empty-period check runs after the permission check, so an unauthorized user gets no
        ' message at all.
        If PERIODE.Text = "" Then
            MsgBox("Chosee Purchase Requisition Period")
        Else
            Call aturD1()
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the destination and currency lists; each one runs its own permission check
    ''' again.
    ''' </summary>
    Private Sub refresh()
        Call panggilTK()
        Call panggilMU()
    End Sub

End Class
