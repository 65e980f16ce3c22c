' Stand-in for Telerik UI for WinForms, a commercial control suite that no package registry serves.
' Written from the program's own calls: each control is built on the Windows Forms control it is like.
Imports Telerik.WinControls

Namespace Telerik.WinControls.UI

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize
        Public Sub New()
            AutoSize = True
        End Sub
        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButtonElement
        Inherits RadItem
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize
        Private ReadOnly _element As New RadButtonElement
        Public Sub New()
            _element.Changed = Sub() Text = _element.Text
        End Sub
        ''' <summary>
        ''' The index is ignored and the single button element always comes back, whereas Telerik's
        ''' GetChildAt returns the root element's child at that index, which for a button is its
        ''' element only at index 0.
        ''' </summary>
        Public Function GetChildAt(index As Integer) As RadItem
            Return _element
        End Function
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadSpinEditor
        Inherits NumericUpDown
        Public ReadOnly Property RootElement As New RootRadElement
        Public Property TextAlignment As HorizontalAlignment
            Get
                Return TextAlign
            End Get
            Set(value As HorizontalAlignment)
                TextAlign = value
            End Set
        End Property
        ' Values outside Minimum..Maximum are brought into range instead of throwing.
        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(value As Decimal)
                MyBase.Value = Math.Min(Maximum, Math.Max(Minimum, value))
            End Set
        End Property
        ' Mono's UpDownBase leaves ChangingText set when an update writes the text the box already
        ' holds, so the next number typed is not taken as the user's edit and Value keeps the old one.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                ChangingText = False
            End Set
        End Property
    End Class

    Public Class StateChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class RadCheckBox
        Inherits CheckBox
        Implements ISupportInitialize
        Public Event ToggleStateChanged As EventHandler(Of StateChangedEventArgs)
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            ' The arguments raised here carry nothing, unlike Telerik's StateChangedEventArgs,
            ' which hold the new ToggleState, so a handler that reads the state from the arguments
            ' gets nothing in this stub.
            RaiseEvent ToggleStateChanged(Me, New StateChangedEventArgs)
        End Sub
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadRadioButton
        Inherits RadioButton
        Implements ISupportInitialize
        Public Property IsChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    ' An ON/OFF push button whose Value is its checked state.
    Public Class RadToggleSwitch
        Inherits CheckBox
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            ' The captions are fixed as OFF and ON in this stub, while Telerik's toggle switch
            ' takes them from its OnText and OffText properties.
            Text = "OFF"
        End Sub
        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Text = If(Checked, "ON", "OFF")
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadListDataItem
        Public Property Text As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ' Disabled items are drawn grey and cannot be chosen.
    Public Class RadDropDownList
        Inherits ComboBox
        Implements ISupportInitialize
        Private _last As Integer = -1
        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub
        ''' <summary>
        ''' The flag is only stored and the list opens the same way either way, while in Telerik it
        ''' turns the drop-down's opening animation on or off.
        ''' </summary>
        Public Property DropDownAnimationEnabled As Boolean
        Public Shadows Property DropDownStyle As RadDropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, RadDropDownStyle.DropDownList, RadDropDownStyle.DropDown)
            End Get
            Set(value As RadDropDownStyle)
                MyBase.DropDownStyle = If(value = RadDropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        Public Shadows ReadOnly Property SelectedItem As RadListDataItem
            Get
                Return TryCast(MyBase.SelectedItem, RadListDataItem)
            End Get
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If SelectedItem IsNot Nothing AndAlso Not SelectedItem.Enabled Then
                SelectedIndex = _last
                Return
            End If
            _last = SelectedIndex
            MyBase.OnSelectedIndexChanged(e)
        End Sub
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                Dim item = TryCast(Items(e.Index), RadListDataItem)
                Dim fore = If(item IsNot Nothing AndAlso Not item.Enabled, SystemColors.GrayText, e.ForeColor)
                TextRenderer.DrawText(e.Graphics, Convert.ToString(Items(e.Index)), e.Font, e.Bounds, fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            e.DrawFocusRectangle()
        End Sub
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ListViewDataItem
        Public Property Text As String
        Public Property Tag As Object
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class RadListView
        Inherits ListBox
        Implements ISupportInitialize
        ''' <summary>
        ''' ItemSize and GroupItemSize are only stored here and do not size the rows of the
        ''' underlying list box, whereas Telerik's list view lays out its items and group headers
        ''' with them.
        ''' </summary>
        Public Property ItemSize As Size
        Public Property GroupItemSize As Size
        Public Shadows ReadOnly Property SelectedItem As ListViewDataItem
            Get
                Return TryCast(MyBase.SelectedItem, ListViewDataItem)
            End Get
        End Property
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPageViewPage
        Inherits TabPage
        Friend Owner As RadPageView
        Public ReadOnly Property Item As New RadItem
        Public Sub New()
            Item.Changed = Sub() Owner?.ShowOrHide(Me)
        End Sub
    End Class

    ' Pages whose Item is not Visible leave the tab strip and come back in their first place.
    Public Class RadPageView
        Inherits TabControl
        Implements ISupportInitialize
        Private ReadOnly _all As New List(Of RadPageViewPage)
        Private _quiet As Boolean
        Public Event SelectedPageChanged As EventHandler
        Public ReadOnly Property Pages As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property
        Public Property SelectedPage As RadPageViewPage
            Get
                Return TryCast(SelectedTab, RadPageViewPage)
            End Get
            Set(value As RadPageViewPage)
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, RadPageViewPage)
            If p IsNot Nothing AndAlso Not _all.Contains(p) Then _all.Add(p) : p.Owner = Me
        End Sub
        Friend Sub ShowOrHide(p As RadPageViewPage)
            Dim shown = TabPages.Contains(p)
            If p.Item.Visibility = ElementVisibility.Visible AndAlso Not shown Then
                Dim sel = SelectedTab
                TabPages.Insert(_all.TakeWhile(Function(x) x IsNot p).Count(Function(x) TabPages.Contains(x)), p)
                ' The same page stays selected (Mono would keep the index and show the wrong page).
                If sel IsNot Nothing Then _quiet = True : SelectedTab = sel : _quiet = False
            ElseIf p.Item.Visibility <> ElementVisibility.Visible AndAlso shown Then
                ' Hiding a page takes it out of TabPages, and so out of Pages, so counts and
                ' indexes over Pages skip hidden pages here, while in Telerik a page whose item is
                ' collapsed stays in Pages and only its tab is hidden.
                TabPages.Remove(p)
            End If
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _quiet Then RaiseEvent SelectedPageChanged(Me, e)
        End Sub
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadMenu
        Inherits MenuStrip
        Implements ISupportInitialize
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadMenuItem
        Inherits RadItem
        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
    End Class

    Public Class RadGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        ''' <summary>
        ''' HeaderMargin is kept but never used for layout, unlike Telerik's group box, which spaces
        ''' its header with it.
        ''' </summary>
        Public Property HeaderMargin As Padding
        Public Property HeaderText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPictureBox
        Inherits PictureBox
    End Class

    ' A thin line across the middle of the control, along its longer side.
    Public Class RadSeparator
        Inherits Control
        Implements ISupportInitialize
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New Pen(Color.Gray)
                If Width >= Height Then
                    e.Graphics.DrawLine(pen, 0, Height \ 2, Width, Height \ 2)
                Else
                    e.Graphics.DrawLine(pen, Width \ 2, 0, Width \ 2, Height)
                End If
            End Using
        End Sub
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadProgressBarElement
        Public ReadOnly Property IndicatorElement1 As New RadItem With {.BackColor = Color.SteelBlue}
    End Class

    ' Draws Value2 behind Value1 on a Minimum..Maximum scale, with Text centred on top.
    Public Class RadProgressBar
        Inherits Control
        Implements ISupportInitialize
        Private _max As Integer = 100, _v1 As Integer, _v2 As Integer
        Public ReadOnly Property ProgressBarElement As New RadProgressBarElement
        Public Sub New()
            DoubleBuffered = True
            ProgressBarElement.IndicatorElement1.Changed = AddressOf Invalidate
        End Sub
        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value : Invalidate()
            End Set
        End Property
        Public Property Value1 As Integer
            Get
                Return _v1
            End Get
            Set(value As Integer)
                _v1 = value : Invalidate()
            End Set
        End Property
        Public Property Value2 As Integer
            Get
                Return _v2
            End Get
            Set(value As Integer)
                _v2 = value : Invalidate()
            End Set
        End Property
        Private Function Part(v As Integer) As Integer
            Return If(_max <= 0, 0, CInt(Width * Math.Min(Math.Max(v, 0), _max) / _max))
        End Function
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim ind = ProgressBarElement.IndicatorElement1.BackColor
            Using b2 As New SolidBrush(Color.FromArgb(80, ind)), b1 As New SolidBrush(ind)
                e.Graphics.FillRectangle(b2, 0, 0, Part(_v2), Height)
                e.Graphics.FillRectangle(b1, 0, 0, Part(_v1), Height)
            End Using
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.Gray, ButtonBorderStyle.Solid)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
