' Stand-in for Telerik UI for WinForms, a commercial control suite that no package registry serves.
' Written from the program's own calls: shared elements, enums and the message box.
Namespace Telerik.WinControls

    Public Enum ElementVisibility
        Visible
        Hidden
        Collapsed
    End Enum

    Public Enum RadDropDownStyle
        DropDown
        DropDownList
    End Enum

    ' Values match MessageBoxIcon, so a cast picks the WinForms icon.
    Public Enum RadMessageIcon
        [Error] = 16
        Exclamation = 48
        Info = 64
    End Enum

    ' A visual part of a control or an entry of a menu; Changed lets the owning control follow it.
    Public Class RadItem
        Inherits ToolStripMenuItem
        Friend Changed As Action
        Private _vis As ElementVisibility
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value : Changed?.Invoke()
            End Set
        End Property
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = value : Changed?.Invoke()
            End Set
        End Property
        Public Property Visibility As ElementVisibility
            Get
                Return _vis
            End Get
            Set(value As ElementVisibility)
                _vis = value : Changed?.Invoke()
            End Set
        End Property
    End Class

    ' Style-only settings of a control's root or grid element; they are kept, not drawn.
    Public Class RootRadElement
        Public Property ApplyShapeToControl As Boolean
        Public Property Shape As RoundRectShape
        Public Property HighlightColor As Color
        Public Property BorderWidth As Single
    End Class

    Public Class RoundRectShape
        Inherits Component
    End Class

    Public Class RadMessageBoxForm
        Public Property EnableBeep As Boolean = True
    End Class

    Public NotInheritable Class RadMessageBox
        Public Shared ReadOnly Property Instance As New RadMessageBoxForm
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As RadMessageIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, CType(icon, MessageBoxIcon))
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As RadMessageIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, CType(icon, MessageBoxIcon))
        End Function
    End Class

End Namespace
