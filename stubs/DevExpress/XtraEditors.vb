' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class
    Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize
        Public Event EditValueChanged As EventHandler
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class TextEdit
        Inherits BaseEdit
        Public Event QueryPopUp As CancelEventHandler
    End Class
    Public Class ButtonEdit
        Inherits TextEdit
    End Class
    Public Class MemoEdit
        Inherits TextEdit
    End Class
    Public Class DateEdit
        Inherits TextEdit
    End Class
    Public Class TimeEdit
        Inherits TextEdit
    End Class
    Public Class SpinEdit
        Inherits TextEdit
    End Class
    Public Class ComboBoxEdit
        Inherits TextEdit
        Public Event SelectedIndexChanged As EventHandler
    End Class
    Public Class CheckEdit
        Inherits BaseEdit
    End Class
    Public Class RadioGroup
        Inherits BaseEdit
    End Class
    Public Class PictureEdit
        Inherits BaseEdit
    End Class
    Public Class SimpleButton
        Inherits Button
    End Class
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class GroupControl
        Inherits PanelControl
    End Class
    Public Class XtraMessageBox
    End Class
    Public Enum ContextImageAlignment
        Near
        Far
    End Enum
    Public Enum TileItemImageScaleMode
        [Default]
        ZoomInside
    End Enum
    Public Enum TileItemContentAlignment
        [Default]
        MiddleCenter
    End Enum
End Namespace
Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        DateTime
        RegEx
        Simple
    End Enum
End Namespace
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
    End Class
    Public Class EditorButtonImageOptions
    End Class
    Public Class RadioGroupItem
    End Class
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
        Delete
        Search
        Plus
        Minus
        OK
        Close
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        HotFlat
        Flat
        Simple
    End Enum
    Public Enum PaintStyles
        [Default]
        Light
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
    End Enum
End Namespace
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Event EditValueChanged As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event Click As EventHandler
        Public Event Leave As EventHandler
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
    End Class
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
    End Class
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
    End Class
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
    End Class
End Namespace
