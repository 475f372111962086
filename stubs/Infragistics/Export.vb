' Stands in for the Infragistics controls: the grid's Excel exporter of
' Infragistics.Win.UltraWinGrid.ExcelExport, writing an Excel 2003 XML (SpreadsheetML) workbook.
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Xml

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    ''' <summary>
    ''' Export writes one date style, a header row of the visible columns' captions and one row per
    ''' data row. WriteRow types each cell by its value's TypeCode: numbers in invariant culture,
    ''' booleans as 1 or 0, dates as ISO text with the date style, other values as current-culture
    ''' strings, and null or DBNull as an empty cell.
    ''' </summary>
    Public Class UltraGridExcelExporter
        Inherits System.ComponentModel.Component

        Private Const Sheet As String = "urn:schemas-microsoft-com:office:spreadsheet"

        ''' <summary>Writes the grid's shown captions and rows, as typed cells, to fileName.</summary>
        Public Sub Export(ByVal grid As UltraGrid, ByVal fileName As String)
            Dim columns As List(Of DataGridViewColumn) = grid.VisibleColumns()
            Dim settings As New XmlWriterSettings
            settings.Indent = True
            Using writer As XmlWriter = XmlWriter.Create(fileName, settings)
                writer.WriteStartDocument()
                writer.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                writer.WriteStartElement("", "Workbook", Sheet)
                writer.WriteAttributeString("xmlns", "ss", Nothing, Sheet)
                writer.WriteStartElement("", "Styles", Sheet)
                writer.WriteStartElement("", "Style", Sheet)
                writer.WriteAttributeString("ss", "ID", Sheet, "date")
                writer.WriteStartElement("", "NumberFormat", Sheet)
                writer.WriteAttributeString("ss", "Format", Sheet, "Short Date")
                writer.WriteEndElement()
                writer.WriteEndElement()
                writer.WriteEndElement()
                writer.WriteStartElement("", "Worksheet", Sheet)
                writer.WriteAttributeString("ss", "Name", Sheet, "Sheet1")
                writer.WriteStartElement("", "Table", Sheet)
                WriteRow(writer, columns.Select(Function(c) CObj(c.HeaderText)))
                For i As Integer = 0 To grid.Rows.Count - 1
                    Dim cells As DataGridViewCellCollection = grid.BaseRows(i).Cells
                    WriteRow(writer, columns.Select(Function(c) cells(c.Index).Value))
                Next
                writer.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteRow(ByVal writer As XmlWriter, ByVal values As IEnumerable(Of Object))
            writer.WriteStartElement("", "Row", Sheet)
            For Each value As Object In values
                writer.WriteStartElement("", "Cell", Sheet)
                If value IsNot Nothing AndAlso Not IsDBNull(value) Then
                    Dim kind As String = "String"
                    Dim text As String = Convert.ToString(value, CultureInfo.CurrentCulture)
                    Select Case Type.GetTypeCode(value.GetType())
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, _
                             TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            kind = "Number"
                            text = Convert.ToString(value, CultureInfo.InvariantCulture)
                        Case TypeCode.Boolean
                            kind = "Boolean"
                            text = If(CBool(value), "1", "0")
                        Case TypeCode.DateTime
                            kind = "DateTime"
                            text = CDate(value).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
                            writer.WriteAttributeString("ss", "StyleID", Sheet, "date")
                    End Select
                    writer.WriteStartElement("", "Data", Sheet)
                    writer.WriteAttributeString("ss", "Type", Sheet, kind)
                    writer.WriteString(text)
                    writer.WriteEndElement()
                End If
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
        End Sub
    End Class

End Namespace
