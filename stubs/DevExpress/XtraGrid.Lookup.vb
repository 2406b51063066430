' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Namespace DevExpress.XtraEditors
    ' Holds the ValueMember value of a row of Properties.DataSource and shows its DisplayMember; the popup is Properties.View.
    Public Class SearchLookUpEdit
        Inherits TextEdit
        Private Shared _next As RepositoryItemSearchLookUpEdit
        Private _inPlace As Boolean
        ' An editor laid over a grid cell, working on the column's repository item.
        Friend Shared Function InPlace(props As RepositoryItemSearchLookUpEdit) As SearchLookUpEdit
            _next = props
            Return New SearchLookUpEdit() With {._inPlace = True}
        End Function
        Protected Overrides Function CreateProperties() As RepositoryItem
            Dim p = If(_next, New RepositoryItemSearchLookUpEdit())
            _next = Nothing
            Return p
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property
        ' The row object of the selected row (a DataRowView for a DataTable source).
        Public Function GetSelectedDataRow() As Object
            Return Properties.RowOf(EditValue)
        End Function
        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            Properties.FocusValue(EditValue)
            MyBase.OnEditValueChanged(e)
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Dim v = Properties.View
            v.ResetFind()
            Properties.FocusValue(EditValue)
            AddHandler v.RowActivated, AddressOf RowPicked
            Dim s = Properties.PopupFormSize
            v.Display.Size = New Size(Math.Max(Width, s.Width), If(s.Height > 0, s.Height, 300))
            Return v.Display
        End Function
        Private Sub RowPicked(sender As Object, e As EventArgs)
            EditValue = Properties.View.GetFocusedRowCellValue(Properties.ValueMember)
            ClosePopup()
        End Sub
        Protected Overrides Sub OnPopupClosed(popup As Control)
            RemoveHandler Properties.View.RowActivated, AddressOf RowPicked
            Properties.FocusValue(EditValue)
            If Not _inPlace Then Return
            Properties.OwnerEdit = Nothing
            DevExpress.XtraGrid.Later.Run(Sub()
                                              Parent?.Controls.Remove(Me)
                                              Dispose()
                                          End Sub)
        End Sub
    End Class
End Namespace
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _ds As Object, _display As String = "", _value As String = "", _view As GridView
        Public Property PopupFormSize As Size
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                View.SetDataSource(value)
                Changed()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = If(value, "") : Changed()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = If(value, "") : Changed()
            End Set
        End Property
        Public Property PopupView As GridView
            Get
                If _view Is Nothing Then Me.PopupView = New GridView()
                Return _view
            End Get
            Set(value As GridView)
                If _view IsNot Nothing Then RemoveHandler _view.DataLoaded, AddressOf ViewLoaded
                _view = value
                If value Is Nothing Then Return
                AddHandler value.DataLoaded, AddressOf ViewLoaded
                value.AlwaysShowFind = True
                value.SetDataSource(_ds)
            End Set
        End Property
        Public ReadOnly Property View As GridView
            Get
                Return PopupView
            End Get
        End Property
        Public Sub PopulateViewColumns()
            View.PopulateColumns()
        End Sub
        Private Sub ViewLoaded(sender As Object, e As EventArgs)
            Changed()
        End Sub
        Private Sub Changed()
            FocusValue(OwnerEdit?.EditValue)
            OnPropertiesChanged()
        End Sub
        Friend Function RowOf(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            Dim s = Convert.ToString(value)
            For Each r In View.List
                Dim v = View.ValueOf(r, _value)
                If v IsNot Nothing AndAlso (Object.Equals(v, value) OrElse Convert.ToString(v) = s) Then Return r
            Next
            Return Nothing
        End Function
        Friend Sub FocusValue(value As Object)
            If OwnerEdit IsNot Nothing Then View.FocusedRowHandle = View.Rows.IndexOf(RowOf(value))
        End Sub
        ' The DisplayMember text of the row whose ValueMember equals the value; NullText when no row matches.
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim r = RowOf(value)
            Return If(r Is Nothing, NullText, Convert.ToString(View.ValueOf(r, If(_display <> "", _display, _value))))
        End Function
        Public Overrides Function ParseEditValue(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            For Each r In View.List
                If Convert.ToString(View.ValueOf(r, If(_display <> "", _display, _value))) = text Then Return View.ValueOf(r, _value)
            Next
            Throw New FormatException()
        End Function
    End Class
End Namespace
