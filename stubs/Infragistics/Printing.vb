' Stands in for the Infragistics controls: the grid print document of Infragistics.Win.UltraWinGrid
' (prints the grid's shown captions and rows, page after page) and the print preview dialog of
' Infragistics.Win.Printing over the Windows Forms one.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridPrintDocument
        Inherits PrintDocument

        Private m_Grid As UltraGrid
        Private m_NextRow As Integer

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Grid() As UltraGrid
            Get
                Return m_Grid
            End Get
            Set(ByVal value As UltraGrid)
                m_Grid = value
            End Set
        End Property

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            m_NextRow = 0
            MyBase.OnBeginPrint(e)
        End Sub

        ''' <summary>
        ''' Prints the captions, then as many rows as the page holds; the columns keep the grid's
        ''' widths, narrowed together when they are wider than the page.
        ''' </summary>
        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If m_Grid Is Nothing Then Return
            Dim columns As List(Of DataGridViewColumn) = m_Grid.VisibleColumns()
            Dim area As Rectangle = e.MarginBounds
            Dim total As Integer = columns.Sum(Function(c) c.Width)
            Dim scale As Single = 1
            If total > area.Width Then scale = CSng(area.Width / total)
            ' Every cell prints in a fixed black 8-point sans-serif font, with no borders, images
            ' or cell appearances, whereas the Infragistics print document takes its fonts and
            ' colours from the grid's layout and appearances.
            Using font As New Font(FontFamily.GenericSansSerif, 8), bold As New Font(font, FontStyle.Bold)
                Dim line As New RectangleF(area.Left, area.Top, area.Width, font.GetHeight(e.Graphics) + 4)
                PrintLine(e.Graphics, bold, columns, columns.Select(Function(c) c.HeaderText), line, scale)
                line.Y += line.Height
                e.Graphics.DrawLine(Pens.Black, line.Left, line.Top - 2, line.Right, line.Top - 2)
                While m_NextRow < m_Grid.Rows.Count AndAlso line.Bottom <= area.Bottom
                    Dim row As Integer = m_NextRow
                    PrintLine(e.Graphics, font, columns, columns.Select(Function(c) m_Grid.CellText(row, c)), line, scale)
                    line.Y += line.Height
                    m_NextRow += 1
                End While
            End Using
            e.HasMorePages = m_NextRow < m_Grid.Rows.Count
        End Sub

        Private Shared Sub PrintLine(ByVal graphics As Graphics, ByVal font As Font, ByVal columns As List(Of DataGridViewColumn), _
                                     ByVal texts As IEnumerable(Of String), ByVal line As RectangleF, ByVal scale As Single)
            Dim text As List(Of String) = texts.ToList()
            Dim left As Single = line.Left
            Using format As New StringFormat(StringFormatFlags.NoWrap)
                format.Trimming = StringTrimming.EllipsisCharacter
                For i As Integer = 0 To columns.Count - 1
                    Dim width As Single = columns(i).Width * scale
                    Select Case columns(i).DefaultCellStyle.Alignment
                        Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, _
                             DataGridViewContentAlignment.BottomRight
                            format.Alignment = StringAlignment.Far
                        Case Else
                            format.Alignment = StringAlignment.Near
                    End Select
                    graphics.DrawString(text(i), font, Brushes.Black, New RectangleF(left, line.Top, width - 2, line.Height), format)
                    left += width
                Next
            End Using
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.Printing

    Public Class UltraPrintPreviewDialog
        Inherits PrintPreviewDialog

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
