' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Namespace DevExpress.XtraEditors
    Public Class SearchLookUpEdit
        Inherits TextEdit
    End Class
    Public Class LookUpEdit
        Inherits TextEdit
    End Class
End Namespace
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemButtonEdit
    End Class
End Namespace
