' Stand-in for ComponentOne's C1FlexGrid: a control that keeps a table of cells and draws them.
' Row 0 is the header row and shows each column's Caption. Only the members that the forms
' call are here.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace C1.Win.C1FlexGrid

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_rows As RowCollection
        Private ReadOnly m_cols As ColumnCollection

        Public Sub New()
            m_rows = New RowCollection(Me)
            m_cols = New ColumnCollection(Me)
            m_rows.Count = 1
            m_cols.Count = 10
            BackColor = SystemColors.Window
            DoubleBuffered = True
        End Sub

        Public Property AllowEditing() As Boolean

        ''' <summary>Layout string; its first field is the number of columns.</summary>
        Public Property ColumnInfo() As String
            Get
                ' The getter puts only the column count into an otherwise fixed layout string, and
                ' the setter reads only that first field, so widths, captions and visibility never
                ' pass through ColumnInfo as they do in the C1FlexGrid library.
                Return m_cols.Count & ",1,0,0,0,85,Columns:"
            End Get
            Set(ByVal value As String)
                Dim count As Integer
                If Integer.TryParse(value.Split(","c)(0), count) Then
                    m_cols.Count = count
                End If
            End Set
        End Property

        Public ReadOnly Property Rows() As RowCollection
            Get
                Return m_rows
            End Get
        End Property

        Public ReadOnly Property Cols() As ColumnCollection
            Get
                Return m_cols
            End Get
        End Property

        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Dim value As Object = Nothing
                m_rows(row).Cells.TryGetValue(col, value)
                Return value
            End Get
            Set(ByVal value As Object)
                If col < 0 OrElse col >= m_cols.Count Then
                    Throw New ArgumentOutOfRangeException("col")
                End If
                m_rows(row).Cells(col) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Widens or narrows the column to its longest text.</summary>
        Public Sub AutoSizeCols(ByVal col As Integer)
            Dim width As Integer = 20
            For i As Integer = 0 To m_rows.Count - 1
                width = Math.Max(width, TextRenderer.MeasureText(CellText(i, col), Font).Width + 6)
            Next
            m_cols(col).Width = width
        End Sub

        Private Function CellText(ByVal row As Integer, ByVal col As Integer) As String
            ' Row 0 always shows the column's Caption, so a value stored in row 0 through Item is
            ' kept but never drawn; in the C1FlexGrid library the caption is the text of that
            ' header cell.
            If row = 0 Then
                Return m_cols(col).Caption
            End If
            Return Convert.ToString(Item(row, col))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y As Integer = 0
            For r As Integer = 0 To m_rows.Count - 1
                ' Rows below the control's height are not drawn, and there are no scroll bars to
                ' reach them, unlike the C1FlexGrid library, which scrolls.
                If y > Height Then Exit For
                Dim x As Integer = 0
                For c As Integer = 0 To m_cols.Count - 1
                    If Not m_cols(c).Visible Then Continue For
                    Dim cell As New Rectangle(x, y, m_cols(c).Width, m_rows.DefaultSize)
                    If r = 0 Then
                        e.Graphics.FillRectangle(SystemBrushes.Control, cell)
                    End If
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, cell)
                    TextRenderer.DrawText(e.Graphics, CellText(r, c), Font, cell, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    x += m_cols(c).Width
                Next
                y += m_rows.DefaultSize
            Next
        End Sub

        ''' <summary>Adds new items to, or removes them from, the end of the list.</summary>
        Friend Shared Sub ResizeList(Of T)(ByVal list As List(Of T), ByVal count As Integer, ByVal create As Func(Of T))
            Do While list.Count < count
                list.Add(create())
            Loop
            If list.Count > count Then
                list.RemoveRange(count, list.Count - count)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

    End Class

    Public Class Row
        Private ReadOnly m_owner As RowCollection
        Friend ReadOnly Cells As New Dictionary(Of Integer, Object)

        Friend Sub New(ByVal owner As RowCollection)
            m_owner = owner
        End Sub

        Public ReadOnly Property Index() As Integer
            Get
                Return m_owner.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly m_grid As C1FlexGrid
        Private ReadOnly m_list As New List(Of Row)

        Friend Sub New(ByVal grid As C1FlexGrid)
            m_grid = grid
            DefaultSize = 17
        End Sub

        Public Property DefaultSize() As Integer

        Public Property Count() As Integer
            Get
                Return m_list.Count
            End Get
            Set(ByVal value As Integer)
                C1FlexGrid.ResizeList(m_list, value, Function() New Row(Me))
                m_grid.Invalidate()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return m_list(index)
            End Get
        End Property

        Public Function Insert(ByVal index As Integer) As Row
            Dim newRow As New Row(Me)
            m_list.Insert(index, newRow)
            m_grid.Invalidate()
            Return newRow
        End Function

        Friend Function IndexOf(ByVal r As Row) As Integer
            Return m_list.IndexOf(r)
        End Function
    End Class

    Public Class Column
        Private ReadOnly m_grid As C1FlexGrid
        Private m_visible As Boolean = True
        Private m_caption As String = ""
        Private m_width As Integer = 85

        Friend Sub New(ByVal grid As C1FlexGrid)
            m_grid = grid
        End Sub

        Public Property Visible() As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                m_visible = value
                m_grid.Invalidate()
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return m_caption
            End Get
            Set(ByVal value As String)
                m_caption = value
                m_grid.Invalidate()
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_width
            End Get
            Set(ByVal value As Integer)
                m_width = value
                m_grid.Invalidate()
            End Set
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly m_grid As C1FlexGrid
        Private ReadOnly m_list As New List(Of Column)

        Friend Sub New(ByVal grid As C1FlexGrid)
            m_grid = grid
        End Sub

        Public Property Count() As Integer
            Get
                Return m_list.Count
            End Get
            Set(ByVal value As Integer)
                C1FlexGrid.ResizeList(m_list, value, Function() New Column(m_grid))
                m_grid.Invalidate()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return m_list(index)
            End Get
        End Property
    End Class

End Namespace
