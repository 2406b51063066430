' Lets the request form fill its lookup lists from a PostgreSQL database. On load the form sets
' date and time masks and attaches handlers to its SearchLookUpEdit controls. Each control named
' S1 to S10 reloads its list from a table on every popup. That table is named from the digits in
' the control's name. Any SearchLookUpEdit whose value is cleared gets blank null text.
Imports Npgsql
Imports DevExpress.XtraEditors
Imports System.Text.RegularExpressions
Partial Public Class WORequest
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only builds the connection object without opening it, so it must run before BukaKoneksi or
    ''' any query that uses myConnection.
    ''' </summary>
    Private Sub koneksi()
        lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
        myConnection = New NpgsqlConnection(lokasi_data)
    End Sub
    ''' <summary>
    ''' Closing an open connection first means each caller starts from a freshly opened one. In any
    ''' other state, such as Broken, neither branch runs and the connection is left as it is.
    ''' </summary>
    Private Sub BukaKoneksi()
        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        If myConnection.State = ConnectionState.Closed Then
            myConnection.Open()
        End If
    End Sub
    Private Sub EQRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name
        koneksi()
        Me.XTC.SelectedTabPageIndex = 0
        Dim customDateMaskRD As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = REQUIRED_BY_DATE.Properties
        customDateMaskRD.Mask.UseMaskAsDisplayFormat = True
        customDateMaskRD.Mask.EditMask = "dd-MMM-yyyy"
        ' The required-by date defaults to the current moment only while tombol_simpan_rev is
        ' enabled; otherwise the field keeps its existing value.
        If tombol_simpan_rev.Enabled Then
            REQUIRED_BY_DATE.EditValue = Now
        End If
        Dim customDateMaskPD As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = RAISED_DATE.Properties
        customDateMaskPD.Mask.UseMaskAsDisplayFormat = True
        customDateMaskPD.Mask.EditMask = "dd-MMM-yyyy"

        Dim customTimeMaskRD As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = REQUIRED_BY_TIME.Properties
        customTimeMaskRD.Mask.UseMaskAsDisplayFormat = True
        customTimeMaskRD.Mask.EditMask = "HH:mm:ss"
        Dim customTimeMaskPD As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = RAISED_TIME.Properties
        customTimeMaskPD.Mask.UseMaskAsDisplayFormat = True
        customTimeMaskPD.Mask.EditMask = "HH:mm:ss"
        ' Find with True also searches nested containers such as tab pages. A missing name gives
        ' Nothing, which fails the TypeOf test and is skipped.
        For i As Integer = 1 To 10
            Dim x As String = "S" & i.ToString()
            Dim ctrl As Control = Me.Controls.Find(x, True).FirstOrDefault()
            If TypeOf ctrl Is SearchLookUpEdit Then
                AddHandler DirectCast(ctrl, SearchLookUpEdit).QueryPopUp, AddressOf ComboBox_QueryPopUp
            End If
        Next

        ' The recursion reaches every nested SearchLookUpEdit, so S1 to S10 get both this handler
        ' and the popup handler.
        For Each ctrl As Control In Me.Controls
            TambahkanHandler(ctrl)
        Next
        mulai = 2
    End Sub
    Private Sub TambahkanHandler(ctrl As Control)
        If TypeOf ctrl Is SearchLookUpEdit Then
            AddHandler DirectCast(ctrl, SearchLookUpEdit).EditValueChanged, AddressOf SearchLookupEdit_EditValueChanged
        End If
        For Each subCtrl As Control In ctrl.Controls
            TambahkanHandler(subCtrl)
        Next
    End Sub
    Private Sub SearchLookupEdit_EditValueChanged(sender As Object, e As EventArgs)
        Dim searchLookupEdit As DevExpress.XtraEditors.SearchLookUpEdit = TryCast(sender, DevExpress.XtraEditors.SearchLookUpEdit)
        If searchLookupEdit IsNot Nothing Then
            ' Trim makes a value of only spaces count as empty.
            If searchLookupEdit.EditValue Is Nothing OrElse searchLookupEdit.EditValue.ToString().Trim() = "" Then
                searchLookupEdit.Properties.NullText = ""
            End If
        End If
    End Sub
    Private Sub ComboBox_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim searchLookUpEdit As SearchLookUpEdit = DirectCast(sender, SearchLookUpEdit)
        Dim emptext As String = DirectCast(sender, Control).Name
        ' Keeps only the digits and prefixes "a1", so S7 gives table a17 and S10 gives a110.
        emptext = "a1" & Regex.Replace(emptext, "[^\d]", "")

        Try
            BukaKoneksi()
            ' Runs on every popup, so each time the list is opened it is reloaded from the table's
            ' current rows.
            Dim da As New NpgsqlDataAdapter("SELECT kode, CONCAT(kode, ' - ', keterangan) as keterangan 
                                         FROM " + emptext + " 
                                         ORDER BY kode ASC", myConnection)

            Dim ds As New DataSet()
            da.Fill(ds, "sales")

            searchLookUpEdit.Properties.DataSource = ds.Tables("sales")
            searchLookUpEdit.Properties.DisplayMember = "keterangan" ' Kolom yang akan ditampilkan
            searchLookUpEdit.Properties.ValueMember = "kode"
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
        Finally
            ' Runs whether or not the fill failed, so the connection is closed after each popup.
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

    End Sub
End Class
