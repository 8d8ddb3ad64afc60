' Stand-in for the XPTable grid control library, which can't be had: a table that draws its
' TableModel's rows in its ColumnModel's columns and raises CellButtonClicked, with the column
' index and the cell, when a cell of a ButtonColumn is clicked.
Namespace XPTable.Editors
    Public Enum EditStartAction
        DoubleClick
        SingleClick
        CustomKey
    End Enum
End Namespace

Namespace XPTable.Events
    Public Class CellButtonEventArgs
        Inherits EventArgs

        Public ReadOnly Property Cell As XPTable.Models.Cell
        Public ReadOnly Property Column As Integer

        Public Sub New(ByVal cell As XPTable.Models.Cell, ByVal column As Integer)
            Me.Cell = cell
            Me.Column = column
        End Sub
    End Class
End Namespace

Namespace XPTable.Models
    Public Enum GridLines
        None
        Columns
        Rows
        Both
    End Enum

    Public Class Column
        Public Property Text As String = ""
        Public Property Width As Integer = 75
        Public Property Editable As Boolean = True
    End Class

    Public Class TextColumn
        Inherits Column
    End Class

    Public Class ButtonColumn
        Inherits Column
    End Class

    Public Class ColumnModel
        Public ReadOnly Property Columns As New List(Of Column)
        Public Property HeaderHeight As Integer = 20
    End Class

    Public Class Cell
        Private _text As String

        Public Sub New(ByVal text As String)
            _text = text
        End Sub

        Public Property Row As Row

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Row IsNot Nothing AndAlso Row.TableModel IsNot Nothing Then Row.TableModel.Repaint()
            End Set
        End Property
    End Class

    Public Class Row
        Public Property TableModel As TableModel
        Public ReadOnly Property Cells As New CellCollection(Me)

        Public ReadOnly Property Index As Integer
            Get
                If TableModel Is Nothing Then Return -1
                Return TableModel.Rows.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class CellCollection
        Inherits System.Collections.ObjectModel.Collection(Of Cell)

        Private ReadOnly _row As Row

        Public Sub New(ByVal row As Row)
            _row = row
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Cell)
            item.Row = _row
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class RowCollection
        Inherits System.Collections.ObjectModel.Collection(Of Row)

        Private ReadOnly _model As TableModel

        Public Sub New(ByVal model As TableModel)
            _model = model
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Row)
            item.TableModel = _model
            MyBase.InsertItem(index, item)
            _model.Repaint()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _model.Repaint()
        End Sub
    End Class

    Public Class TableModel
        Friend Table As Table
        Public ReadOnly Property Rows As RowCollection
        Public Property RowHeight As Integer = 20

        Public Sub New()
            Rows = New RowCollection(Me)
        End Sub

        Friend Sub Repaint()
            If Table IsNot Nothing Then Table.Invalidate()
        End Sub
    End Class

    Public Class Table
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private _tableModel As TableModel

        Public Event CellButtonClicked(ByVal sender As Object, ByVal e As XPTable.Events.CellButtonEventArgs)

        Public Property ColumnModel As ColumnModel
        ''' <summary>
        ''' EditStartAction is stored but never read, since this stub opens no cell editor, whereas
        ''' XPTable starts editing an editable cell on the chosen action.
        ''' </summary>
        Public Property EditStartAction As XPTable.Editors.EditStartAction
        Public Property GridLines As GridLines
        Public Property HeaderFont As Font
        Public Property HeaderStyle As ColumnHeaderStyle
        ''' <summary>
        ''' HeaderStyle and NoItemsText are stored but never used here, whereas XPTable draws
        ''' NoItemsText when the table has no rows.
        ''' </summary>
        Public Property NoItemsText As String

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = SystemColors.Window
        End Sub

        Public Property TableModel As TableModel
            Get
                Return _tableModel
            End Get
            Set(ByVal value As TableModel)
                _tableModel = value
                If value IsNot Nothing Then value.Table = Me
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ColumnModel Is Nothing OrElse TableModel Is Nothing Then Return
            Dim x As Integer = 0
            For c As Integer = 0 To ColumnModel.Columns.Count - 1
                Dim column As Column = ColumnModel.Columns(c)
                DrawCell(e.Graphics, column.Text, If(HeaderFont, Font), New Rectangle(x, 0, column.Width, ColumnModel.HeaderHeight), SystemColors.Control)
                For r As Integer = 0 To TableModel.Rows.Count - 1
                    Dim cells As CellCollection = TableModel.Rows(r).Cells
                    Dim text As String = If(c < cells.Count, cells(c).Text, "")
                    ' A ButtonColumn cell only gets the control colour behind its text here, with
                    ' no button face drawn as XPTable draws one.
                    Dim back As Color = If(TypeOf column Is ButtonColumn, SystemColors.Control, BackColor)
                    DrawCell(e.Graphics, text, Font, New Rectangle(x, ColumnModel.HeaderHeight + r * TableModel.RowHeight, column.Width, TableModel.RowHeight), back)
                Next
                x += column.Width
            Next
        End Sub

        Private Sub DrawCell(ByVal g As Graphics, ByVal text As String, ByVal cellFont As Font, ByVal bounds As Rectangle, ByVal back As Color)
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, bounds)
            End Using
            TextRenderer.DrawText(g, text, cellFont, bounds, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            ' Here any GridLines value but None outlines every cell, header included, whereas
            ' XPTable draws only column lines, only row lines or both, as chosen.
            If GridLines <> GridLines.None Then g.DrawRectangle(SystemPens.ControlDark, bounds)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If ColumnModel Is Nothing OrElse TableModel Is Nothing OrElse e.Y < ColumnModel.HeaderHeight Then Return
            Dim r As Integer = (e.Y - ColumnModel.HeaderHeight) \ TableModel.RowHeight
            If r >= TableModel.Rows.Count Then Return
            Dim x As Integer = 0
            For c As Integer = 0 To ColumnModel.Columns.Count - 1
                x += ColumnModel.Columns(c).Width
                If e.X < x Then
                    If TypeOf ColumnModel.Columns(c) Is ButtonColumn AndAlso c < TableModel.Rows(r).Cells.Count Then
                        RaiseEvent CellButtonClicked(Me, New XPTable.Events.CellButtonEventArgs(TableModel.Rows(r).Cells(c), c))
                    End If
                    Return
                End If
            Next
        End Sub
    End Class
End Namespace
