' Stand-in for Telerik UI for WinForms, a commercial control suite that no package registry serves.
' Written from the program's own calls: the grid is built on DataGridView, its rows are DataGridViewRows.
Imports System.Text.RegularExpressions
Imports Telerik.WinControls

Namespace Telerik.WinControls.UI

    Public Enum GridViewAutoSizeColumnsMode
        None
        Fill
    End Enum

    Public Class TableViewDefinition
    End Class

    ' Applies its Cell* values to a cell when Expression ("a=b", a side may name a column) holds.
    Public Class ExpressionFormattingObject
        Public Property Name As String
        Public Property Expression As String
        Public Property CellBackColor As Color
        Public Property CellForeColor As Color
        Public Property CellFont As Font
        ''' <summary>
        ''' RowBackColor, RowForeColor and RowFont are only stored; this stub's formatting applies
        ''' just the Cell* values, while Telerik uses the Row* values to format the whole row.
        ''' </summary>
        Public Property RowBackColor As Color
        Public Property RowForeColor As Color
        Public Property RowFont As Font
        ''' <summary>
        ''' Only a single "=" between two sides is understood here, and the sides are compared as
        ''' text ignoring case; any other expression counts as false, while Telerik evaluates its
        ''' full expression language with other operators and functions.
        ''' </summary>
        Friend Function Holds(row As DataGridViewRow) As Boolean
            Dim sides = If(Expression, "").Split("="c)
            If sides.Length <> 2 Then Return False
            Dim v = Function(s As String) As String
                        s = s.Trim()
                        If row.DataGridView.Columns.Contains(s) Then Return Convert.ToString(row.Cells(s).Value)
                        Return s.Trim("'"c, """"c)
                    End Function
            Return String.Equals(v(sides(0)), v(sides(1)), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class GridViewDataColumn
        Inherits DataGridViewTextBoxColumn
        Public Property AllowFiltering As Boolean = True
        Public Property EnableExpressionEditor As Boolean = True
        Public Property VisibleInColumnChooser As Boolean = True
        ''' <summary>
        ''' MaxWidth is only stored here and never limits the column, unlike Telerik, where it caps
        ''' the column's width.
        ''' </summary>
        Public Property MaxWidth As Integer
        Public ReadOnly Property ConditionalFormattingObjectList As New List(Of ExpressionFormattingObject)
        Public Property IsVisible As Boolean
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Public Property MinWidth As Integer
            Get
                Return MinimumWidth
            End Get
            Set(value As Integer)
                MinimumWidth = Math.Max(2, value)
            End Set
        End Property
        ' In Fill mode the columns share the width in proportion to Width, as they do in Telerik.
        Public Shadows Property Width As Integer
            Get
                Return MyBase.Width
            End Get
            Set(value As Integer)
                MyBase.Width = value
                FillWeight = Math.Max(1, value)
            End Set
        End Property
        Public Property TextAlignment As ContentAlignment
            Get
                Return CType(CInt(DefaultCellStyle.Alignment), ContentAlignment)
            End Get
            Set(value As ContentAlignment)
                DefaultCellStyle.Alignment = CType(CInt(value), DataGridViewContentAlignment)
            End Set
        End Property
        Public Property WrapText As Boolean
            Get
                Return DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End Get
            Set(value As Boolean)
                DefaultCellStyle.WrapMode = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property
    End Class

    Public Class GridViewTextBoxColumn
        Inherits GridViewDataColumn
    End Class

    Public Class MasterGridViewTemplate
        Implements ISupportInitialize
        Private ReadOnly g As RadGridView
        Friend Sub New(grid As RadGridView)
            g = grid
        End Sub
        Public ReadOnly Property Columns As DataGridViewColumnCollection
            Get
                Return g.Columns
            End Get
        End Property
        Public Property AllowAddNewRow As Boolean
            Get
                Return g.AllowUserToAddRows
            End Get
            Set(value As Boolean)
                g.AllowUserToAddRows = value
            End Set
        End Property
        Public Property AllowDeleteRow As Boolean
            Get
                Return g.AllowUserToDeleteRows
            End Get
            Set(value As Boolean)
                g.AllowUserToDeleteRows = value
            End Set
        End Property
        Public Property AllowEditRow As Boolean
            Get
                Return Not g.ReadOnly
            End Get
            Set(value As Boolean)
                g.ReadOnly = Not value
            End Set
        End Property
        Public Property AllowColumnReorder As Boolean
            Get
                Return g.AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                g.AllowUserToOrderColumns = value
            End Set
        End Property
        Public Property AllowRowResize As Boolean
            Get
                Return g.AllowUserToResizeRows
            End Get
            Set(value As Boolean)
                g.AllowUserToResizeRows = value
            End Set
        End Property
        Public Property ShowRowHeaderColumn As Boolean
            Get
                Return g.RowHeadersVisible
            End Get
            Set(value As Boolean)
                g.RowHeadersVisible = value
            End Set
        End Property
        Public Property AutoSizeColumnsMode As GridViewAutoSizeColumnsMode
            Get
                Return If(g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.None)
            End Get
            Set(value As GridViewAutoSizeColumnsMode)
                g.AutoSizeColumnsMode = If(value = GridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property
        ''' <summary>
        ''' These settings are only stored here, so no column chooser, drag-to-group, search row,
        ''' alternating colours, filtering, grouping or paging appears; Telerik turns those features
        ''' on with them.
        ''' </summary>
        Public Property AllowColumnChooser As Boolean
        Public Property AllowDragToGroup As Boolean
        Public Property AllowSearchRow As Boolean
        Public Property EnableAlternatingRowColor As Boolean
        Public Property EnableFiltering As Boolean
        Public Property EnableGrouping As Boolean
        Public Property ShowFilteringRow As Boolean
        Public Property PageSize As Integer
        Public Property ViewDefinition As TableViewDefinition
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, while Telerik uses them to hold back
        ''' updates while the designer code sets the grid up.
        ''' </summary>
        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    ' The grid's rows without the "new row" line DataGridView keeps at the end.
    Public Class GridViewRowCollection
        Private ReadOnly g As DataGridView
        Friend Sub New(grid As DataGridView)
            g = grid
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return g.Rows.Count - If(g.NewRowIndex >= 0, 1, 0)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As DataGridViewRow
            Get
                Return g.Rows(index)
            End Get
        End Property
        Public Function Add(ParamArray values() As Object) As DataGridViewRow
            Return g.Rows(g.Rows.Add(values))
        End Function
        Public Sub RemoveAt(index As Integer)
            g.Rows.RemoveAt(index)
        End Sub
        Public Sub Clear()
            g.Rows.Clear()
        End Sub
    End Class

    Public Class GridViewCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As DataGridViewRow
        Public ReadOnly Property Value As Object
        Public Sub New(row As DataGridViewRow, value As Object)
            Me.Row = row : Me.Value = value
        End Sub
    End Class

    Public Class GridCellElement
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Text As String
    End Class

    Public Class CellFormattingEventArgs
        Inherits EventArgs
        Public ReadOnly Property CellElement As New GridCellElement
    End Class

    ' Telerik's events replace DataGridView's own CellFormatting and CellValueChanged. Cell text in
    ' "<html><span style=font-size:..;color:..>" form is shown as plain text in that size and colour,
    ' its paragraphs and line breaks on one line, in a row as tall as that size needs.
    Public Class RadGridView
        Inherits DataGridView
        Private _oldValue As Object
        Public Shadows Event CellFormatting As EventHandler(Of CellFormattingEventArgs)
        Public Shadows Event CellValueChanged As EventHandler(Of GridViewCellEventArgs)
        Public ReadOnly Property MasterTemplate As MasterGridViewTemplate
        Public Shadows ReadOnly Property Rows As GridViewRowCollection
        Public ReadOnly Property RootElement As New RootRadElement
        Public ReadOnly Property GridViewElement As New RootRadElement
        ''' <summary>
        ''' EnableHotTracking and ShowGroupPanel are only stored here; Telerik highlights the row
        ''' under the mouse and shows the group panel with them.
        ''' </summary>
        Public Property EnableHotTracking As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property AutoScroll As Boolean

        Public Sub New()
            MasterTemplate = New MasterGridViewTemplate(Me)
            Rows = New GridViewRowCollection(Me)
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        End Sub

        Public Shadows Property CurrentRow As DataGridViewRow
            Get
                Return MyBase.CurrentRow
            End Get
            Set(value As DataGridViewRow)
                Dim col = Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
                CurrentCell = If(value Is Nothing OrElse col Is Nothing, Nothing, value.Cells(col.Index))
            End Set
        End Property

        Public Property AutoSizeRows As Boolean
            Get
                Return AutoSizeRowsMode <> DataGridViewAutoSizeRowsMode.None
            End Get
            Set(value As Boolean)
                AutoSizeRowsMode = If(value, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
            End Set
        End Property

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            RowTemplate.Height = Math.Max(24, Font.Height + 8)
        End Sub
        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            BackgroundColor = BackColor
            DefaultCellStyle.BackColor = BackColor
        End Sub
        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            DefaultCellStyle.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex = NewRowIndex Then Return
            Dim row = MyBase.Rows(e.RowIndex)
            Dim text = Convert.ToString(e.Value)
            Dim a As New CellFormattingEventArgs
            With a.CellElement
                .Font = If(e.CellStyle.Font, Font) : .ForeColor = e.CellStyle.ForeColor : .BackColor = e.CellStyle.BackColor
                .Text = text
                Dim dc = TryCast(Columns(e.ColumnIndex), GridViewDataColumn)
                If dc IsNot Nothing Then
                    For Each f In dc.ConditionalFormattingObjectList.Where(Function(x) x.Holds(row))
                        If Not f.CellForeColor.IsEmpty Then .ForeColor = f.CellForeColor
                        If Not f.CellBackColor.IsEmpty Then .BackColor = f.CellBackColor
                        If f.CellFont IsNot Nothing Then .Font = f.CellFont
                    Next
                End If
                RaiseEvent CellFormatting(Me, a)
                If .Text IsNot Nothing AndAlso .Text.StartsWith("<html>", StringComparison.OrdinalIgnoreCase) Then
                    Dim m = Regex.Match(.Text, "color:\s*(#[0-9a-fA-F]{6})")
                    If m.Success Then .ForeColor = ColorTranslator.FromHtml(m.Groups(1).Value)
                    m = Regex.Match(.Text, "font-size:\s*(\d+)")
                    If m.Success AndAlso .Font IsNot Nothing Then .Font = New Font(.Font.FontFamily, CSng(m.Groups(1).Value), .Font.Style)
                    If .Font IsNot Nothing AndAlso row.Height < .Font.Height + 8 Then row.Height = .Font.Height + 8
                    .Text = Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(.Text, "<(p|br)\b[^>]*>", " "), "<[^>]*>", ""))
                End If
                e.CellStyle.Font = .Font : e.CellStyle.ForeColor = .ForeColor : e.CellStyle.BackColor = .BackColor
                If .Text <> text Then e.Value = .Text : e.FormattingApplied = True
            End With
        End Sub

        ' Telerik raises CellValueChanged once the user's edit is committed, not for values set in code.
        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            _oldValue = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        End Sub
        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            Dim row = MyBase.Rows(e.RowIndex), v = row.Cells(e.ColumnIndex).Value
            If Not Equals(Convert.ToString(v), Convert.ToString(_oldValue)) Then
                RaiseEvent CellValueChanged(Me, New GridViewCellEventArgs(row, v))
            End If
        End Sub
        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then BeginEdit(True)
        End Sub
    End Class

End Namespace
