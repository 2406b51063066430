' Manages the work group form: on load it builds its PostgreSQL connection from the global
' configuration, sets date masks, clears the entry fields and fills the lookup lists. aturD1
' checks the view right in s_ja for the current user and this form, except for the postgres user.
' It then binds the master grid to an instant-feedback source over the work group table, with a
' detail level listing each group's employees. myConnection and ifs are shared form state, and the
' form-closed handler releases both.
Imports Npgsql
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Text.RegularExpressions
Imports DevExpress.XtraLayout

Partial Public Class WorkGroup
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Closes the connection first if it is open, so the connection always leaves this method
	''' freshly opened.
	''' </summary>
	Private Sub BukaKoneksi()
		If myConnection.State = ConnectionState.Open Then
			myConnection.Close()
		End If
		If myConnection.State = ConnectionState.Closed Then
			myConnection.Open()
		End If
	End Sub
	Private Sub user1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
		If myConnection.State = ConnectionState.Open Then
			myConnection.Close()
		End If
		If ifs IsNot Nothing Then ifs.Dispose()
	End Sub
	Private Sub user1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' The assembly name plus the form name, which aturD1 matches against kode2 in the s_ja
		' rights table.
		frm = Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name
		XTC.SelectedTabPageIndex = 0
		' Creates myConnection, which aturD1, the detail query and the form-closed handler all
		' use.
		koneksi()
		EFFECTIVE_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
		EFFECTIVE_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
		' With NullDate set to Nothing, an empty value shows as blank rather than as a default
		' date.
		EFFECTIVE_DATE.Properties.NullDate = Nothing
		START_DATE.Properties.Mask.UseMaskAsDisplayFormat = True
		START_DATE.Properties.Mask.EditMask = "dd-MMM-yyyy"
		START_DATE.EditValue = Nothing

		START_DATE1.Properties.Mask.UseMaskAsDisplayFormat = True
		START_DATE1.Properties.Mask.EditMask = "dd-MMM-yyyy"
		START_DATE1.EditValue = Nothing
		Kosong()
		panggil_location()
		panggil_printer()
		panggil_employee()

	End Sub
	Private Sub D1View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles D1View.PopupMenuShowing
		' Only data rows show the menu, because group rows and special rows have negative handles.
		If e.HitInfo.InRow And e.HitInfo.RowHandle >= 0 Then
			PU_Option.ShowPopup(MousePosition)
		End If
	End Sub
	Private Sub koneksi()
		lokasi_data = MyApp.Shared.GlobalConfig.KoneksiString
		myConnection = New Npgsql.NpgsqlConnection(lokasi_data)
	End Sub
	Private Sub aturD1()
		' The postgres account skips the rights lookup and always gets the grid.
		If MyApp.Shared.GlobalConfig.nama_user = "postgres" Then
			' ok
		Else
			BukaKoneksi()
			CMD = New NpgsqlCommand("select * from s_ja where kode1 = current_user and kode2 = @frm", myConnection)
			CMD.Parameters.AddWithValue("@frm", frm)
			Using dr As NpgsqlDataReader = CMD.ExecuteReader(CommandBehavior.Default)
			' If there is no rights row, or view1 is False, the method returns before binding, so
			' the grid keeps its previous source.
			If dr.Read Then
				If dr("view1") = False Then
					Exit Sub
				End If
			Else
				Exit Sub
			End If
			End Using
		End If

		' The old source is disposed only after the grid holds the new one, so the grid is never
		' bound to a disposed source.
		Dim ifsLama = ifs
		ifs = New LinqInstantFeedbackSource()
		ifs.KeyExpression = "work_group_code"

		AddHandler ifs.GetQueryable,
			Sub(s, eargs)
				' Each queryable request gets its own data context, and Tag carries it to
				' DismissQueryable for disposal.
				Dim dc As New PgDbwork_group(lokasi_data)
				eargs.QueryableSource = dc.work_groups
				eargs.Tag = dc
			End Sub
		AddHandler ifs.DismissQueryable,
			Sub(s, eargs)
				Dim d = TryCast(eargs.Tag, IDisposable)
				If d IsNot Nothing Then d.Dispose()
			End Sub

		D1.DataSource = ifs
		If ifsLama IsNot Nothing Then ifsLama.Dispose()
		D1View.OptionsView.ColumnAutoWidth = False
		D1View.OptionsView.ShowAutoFilterRow = True
		Dim asin As Boolean = False
		AddHandler D1View.AsyncCompleted, Sub()
											  If asin = True Then
												  Exit Sub
											  End If
											  asin = True
										  End Sub

		Dim gvD As New GridView(D1)
		gvD.OptionsView.ShowGroupPanel = False
		gvD.PopulateColumns()
		' This level name must equal the RelationName given below, or the detail grid will not use
		' gvD.
		D1.LevelTree.Nodes.Add("Work Group Detail", gvD)

		AddHandler D1View.MasterRowGetRelationCount,
		Sub(s, e)
			e.RelationCount = 1
		End Sub

		AddHandler D1View.MasterRowGetRelationName,
		Sub(s, e)
			If e.RelationIndex = 0 Then
				e.RelationName = "Work Group Detail"
			End If
		End Sub

		AddHandler D1View.MasterRowGetChildList,
		Sub(s, e)
			' Reads the master row key and queries work_group1 again each time a row is expanded.
			Dim eqNum As String = D1View.GetRowCellValue(e.RowHandle, "work_group_code").ToString()
			Select Case e.RelationIndex
				Case 0
					Dim queryStr As String = "select eq_custodian.keterangan as employee,
                        work_group1.start_date
                        from work_group1
    	                    join eq_custodian on work_group1.employee = eq_custodian.kode
                        where work_group1.work_group = @eqNum"

					' If myConnection is closed, Fill opens it and closes it again; if it is open,
					' Fill leaves it open.
					Dim sqlDataAdapter1 As New NpgsqlDataAdapter(queryStr, myConnection)
					sqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@eqNum", eqNum)

					Dim dtD1 As New DataTable()

					sqlDataAdapter1.Fill(dtD1)
					e.ChildList = dtD1.DefaultView

			End Select
		End Sub
		' Custom caption
		AddHandler D1View.MasterRowExpanded,
		Sub(s, e)
			Dim gridView As GridView = TryCast(D1View.GetDetailView(e.RowHandle, e.RelationIndex), GridView)
			If gridView IsNot Nothing Then
				gridView.OptionsView.ColumnAutoWidth = False
				gridView.OptionsView.ShowGroupPanel = False

				For Each col As GridColumn In gridView.Columns
					If Not String.IsNullOrEmpty(col.FieldName) Then
						' For example, the field start_date gets the caption START DATE, and every
						' detail column is read-only.
						col.Caption = col.FieldName.Replace("_", " ").ToUpper()
						col.OptionsColumn.AllowEdit = False
						Select Case col.FieldName.ToLower()
							Case "start_date"
								col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
								col.DisplayFormat.FormatString = "dd MMM yyyy"
						End Select
					End If
				Next

				gridView.BestFitColumns()
			End If
		End Sub

	End Sub
	''' <summary>
	''' Resets the form for a new entry: the code field is editable and empty, and the button reads
	''' Save.
	''' </summary>
	Private Sub Kosong()
		KODE.Enabled = True
		KODE.Text = ""
		KETERANGAN.Text = ""

		WORK_PLANNER_STATUS.Text = ""
		LOCATION.EditValue = ""
		PRINTER.EditValue = ""
		BREAKDOWN_ALLOWANCE.Text = ""
		ASSIGN_TO_OTHER.Text = ""
		AVAILABILITY_CALCULATION_TYPE.Text = ""
		WORKS_ON_PUB_HOLS.Text = ""
		HARI1.Text = ""
		HARI2.Text = ""
		HARI3.Text = ""
		HARI4.Text = ""
		HARI5.Text = ""
		HARI6.Text = ""
		HARI7.Text = ""
		tombol_simpan_rev.Text = "Save"
		KODE.Select()
	End Sub
End Class
