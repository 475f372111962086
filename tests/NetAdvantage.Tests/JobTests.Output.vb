Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Partial Public Class JobTests

    ''' <summary>
    ''' Calls answer with the modal window that opens (a print preview, a file dialog) at each tick
    ''' until it returns True or five seconds passed, then closes it and the windows it opened.
    ''' </summary>
    Private Sub WhenWindow(ByVal answer As Func(Of Form, Boolean))
        Dim timer As New Timer With {.Interval = 50}
        m_Answers.Add(timer)
        Dim ticks As Integer = 0
        AddHandler timer.Tick,
            Sub()
                Dim window As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                If window Is Nothing Then Return
                Dim done As Boolean = True
                Try
                    done = answer(window)
                Catch ex As Exception
                    m_Failure = If(m_Failure, ex)
                End Try
                ticks += 1
                If Not done AndAlso ticks < 100 Then Return
                timer.Dispose()
                For Each shown As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal).Reverse().ToList()
                    shown.Close()
                Next
            End Sub
        timer.Start()
    End Sub

    Public Shared Function Screens() As IEnumerable(Of Object())
        Return EntriesWhere(Function(d) Not d.IsFolder)
    End Function

    ''' <summary>
    ''' Print shows the preview of the screen's grid with its pages; ExportExcel writes the grid's
    ''' captions and rows to the file named in the file dialog.
    ''' </summary>
    <Theory(), MemberData(NameOf(Screens))>
    Public Sub AListPrintsAndExportsItsGrid(ByVal entry As String)
        ' A charge type, so that the charge type list and provider have a row at least.
        Dim chargeTypes As New ValtatiaGeneric.aChargeTypeDataSet()
        Dim chargeType As DataRow = chargeTypes.Tables(0).Rows.Add()
        chargeType("ChargeTypeDescription") = entry
        chargeType("ChargeTypeRate") = 12.5D
        ValtatiaGeneric.DataAdapterFactory.GetaChargeTypeDataAdapter().Update(chargeTypes)
        Dim fileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
        Try
            Dim list As Control = Open(entry)
            Dim shown As DataGridView = Grid(list)
            Dim pages As Integer = 0, generated As Boolean = False, printed As UltraGrid = Nothing
            WhenWindow(Function(window)
                           Dim preview As PrintPreviewDialog = Assert.IsAssignableFrom(Of PrintPreviewDialog)(window)
                           If printed Is Nothing Then
                               printed = CType(preview.Document, UltraGridPrintDocument).Grid
                               AddHandler preview.Document.PrintPage, Sub() pages += 1
                               AddHandler preview.Document.EndPrint, Sub() generated = True
                               preview.PrintPreviewControl.InvalidatePreview()
                           End If
                           Return generated
                       End Function)
            Click(list, "Print")
            Assert.Same(shown, printed)
            Assert.True(pages > 0, "no page in the preview")

            WhenWindow(Function(window)
                           window.ActiveControl.Text = fileName
                           CType(window.AcceptButton, Button).PerformClick()
                           Return True
                       End Function)
            ' Mono starts no program for a document (Process.Start fails after the export); the
            ' program's Sub Main shows that and goes on.
            Dim opening As Exception = Record.Exception(Sub() Click(list, "ExportExcel"))
            Assert.True(opening Is Nothing OrElse TypeOf opening Is Win32Exception, If(opening Is Nothing, "", opening.ToString()))

            Dim sheet As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim rows As String()() = XDocument.Load(fileName).Descendants(sheet + "Row").Select(Function(r) r.Elements(sheet + "Cell").Select(Function(c) c.Value).ToArray()).ToArray()
            Dim columns As List(Of DataGridViewColumn) = shown.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Assert.Equal(columns.Select(Function(c) c.HeaderText), rows(0))
            Assert.Equal(Grid(list).Rows.Count, rows.Length - 1)
            For i As Integer = 1 To rows.Length - 1
                Dim cells As DataGridViewCellCollection = shown.Rows(i - 1).Cells
                Assert.Equal(columns.Select(Function(c) Exported(cells(c.Index).Value)), rows(i))
            Next
        Finally
            File.Delete(fileName)
            chargeType.Delete()
            ValtatiaGeneric.DataAdapterFactory.GetaChargeTypeDataAdapter().Update(chargeTypes)
        End Try
    End Sub

    ''' <summary>A value as a workbook cell holds it.</summary>
    Private Shared Function Exported(ByVal value As Object) As String
        If TypeOf value Is Date Then Return CDate(value).ToString("s")
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

End Class
