' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Namespace DevExpress.XtraLayout
    Public Class BaseLayoutItem
        Inherits Component
    End Class
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
    End Class
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class
    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class
    Public Class LayoutGroup
        Inherits BaseLayoutItem
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class LayoutControlGroup
        Inherits LayoutGroup
    End Class
    Public Class TabbedGroup
        Inherits BaseLayoutItem
        Implements ISupportInitialize
        Public Event SelectedPageChanged As LayoutTabPageChangedEventHandler
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class TabbedControlGroup
        Inherits TabbedGroup
    End Class
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class LayoutTabPageChangedEventArgs
        Inherits EventArgs
    End Class
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum
End Namespace
Namespace DevExpress.XtraLayout
    Public Delegate Sub LayoutTabPageChangedEventHandler(sender As Object, e As LayoutTabPageChangedEventArgs)
End Namespace
