Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Xunit

''' <summary>The Infragistics stand-in: grid, editors, Excel export and printing over bound data.</summary>
Public Class InfragisticsTests

    Private Shared Function ChargeTypes() As DataTable
        Dim table As New DataTable("aChargeType")
        table.Columns.Add("ChargeTypeID", GetType(Integer))
        table.Columns.Add("ChargeTypeDescription", GetType(String))
        table.Columns.Add("ChargeTypeRate", GetType(Decimal))
        table.Rows.Add(1, "Welding", 12.5D)
        table.Rows.Add(2, "Cutting", 8D)
        Return table
    End Function

    ''' <summary>A grid laid out the way the user data grid designers do it, bound on a form.</summary>
    Private Shared Function BoundGrid(ByVal form As Form, ByVal table As DataTable) As UltraGrid
        Dim grid As New UltraGrid
        Dim band As New UltraGridBand("aChargeType", -1)
        Dim id As New UltraGridColumn("ChargeTypeID")
        Dim description As New UltraGridColumn("ChargeTypeDescription")
        Dim rate As New UltraGridColumn("ChargeTypeRate")
        id.Hidden = True
        description.Header.Caption = "Description"
        rate.Header.Caption = "Rate"
        rate.Format = "F2"
        band.Columns.Add(description)
        description.Header.VisiblePosition = 1
        band.Columns.Add(rate)
        rate.Header.VisiblePosition = 0
        band.Columns.Add(id)
        grid.DisplayLayout.BandsSerializer.Add(band)
        form.Controls.Add(grid)
        grid.DataSource = table.DefaultView
        Return grid
    End Function

    <Fact>
    Public Sub GridShowsTheBandLayoutAndRaisesAfterRowActivate()
        Using form As New Form
            Dim grid As UltraGrid = BoundGrid(form, ChargeTypes())
            Dim shown As String() = (From column As DataGridViewColumn In grid.Columns _
                                     Where column.Visible Select column.HeaderText).ToArray()
            Assert.Equal(New String() {"Rate", "Description"}, shown)
            Assert.Equal(2, grid.Rows.Count)

            Dim activated As Integer = 0
            AddHandler grid.AfterRowActivate, Sub(sender, e) activated += 1
            grid.Rows(1).Activate()
            Assert.Equal(1, activated)
            Assert.Equal("Cutting", CType(grid.ActiveRow.ListObject, DataRowView)("ChargeTypeDescription"))
        End Using
    End Sub

    <Fact>
    Public Sub NumericEditorCarriesTheColumnValueBothWaysDBNullIncluded()
        Dim table As DataTable = ChargeTypes()
        table.Rows(1)("ChargeTypeRate") = DBNull.Value
        Using form As New Form
            Dim source As New BindingSource(table, "")
            Dim editor As New UltraNumericEditor
            editor.NumericType = NumericType.Double
            editor.MaskInput = "{LOC}-nnnnnnnn.nn"
            editor.Nullable = True
            form.Controls.Add(editor)
            editor.DataBindings.Add(New Binding("Value", source, "ChargeTypeRate"))
            form.Show()
            Assert.Equal(12.5D.ToString("F2", CultureInfo.CurrentCulture), editor.Text)

            editor.Text = 9.25D.ToString(CultureInfo.CurrentCulture)
            editor.DataBindings(0).WriteValue()
            source.EndEdit()
            Assert.Equal(Of Object)(9.25D, table.Rows(0)("ChargeTypeRate"))
            editor.Text = ""
            editor.DataBindings(0).WriteValue()
            source.EndEdit()
            Assert.Equal(Of Object)(DBNull.Value, table.Rows(0)("ChargeTypeRate"))

            source.Position = 1
            Assert.Equal("", editor.Text)
            editor.Text = "3"
            editor.DataBindings(0).WriteValue()
            source.EndEdit()
            Assert.Equal(Of Object)(3D, table.Rows(1)("ChargeTypeRate"))
        End Using
    End Sub

    <Fact>
    Public Sub ExcelExportWritesTheShownCaptionsAndRows()
        Using form As New Form
            Dim grid As UltraGrid = BoundGrid(form, ChargeTypes())
            Dim fileName As String = Path.GetTempFileName()
            Try
                Dim exporter As New UltraGridExcelExporter
                exporter.Export(grid, fileName)
                Dim sheet As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
                Dim rows As String()() = (From row In XDocument.Load(fileName).Descendants(sheet + "Row") _
                                          Select (From cell In row.Elements(sheet + "Cell") Select cell.Value).ToArray()).ToArray()
                Assert.Equal(3, rows.Length)
                Assert.Equal(New String() {"Rate", "Description"}, rows(0))
                Assert.Equal(New String() {"12.5", "Welding"}, rows(1))
            Finally
                File.Delete(fileName)
            End Try
        End Using
    End Sub

    ''' <summary>Runs the document's pages on a bitmap as a printer does (Mono's Print wants an installed printer).</summary>
    Private Class BitmapPrinter
        Inherits UltraGridPrintDocument

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Public Function PrintPages() As Integer
            Dim pages As Integer = 0
            OnBeginPrint(New PrintEventArgs)
            Using page As New Bitmap(850, 1100), graphics As Graphics = Graphics.FromImage(page)
                Dim e As PrintPageEventArgs
                Do
                    e = New PrintPageEventArgs(graphics, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), Nothing)
                    OnPrintPage(e)
                    pages += 1
                Loop While e.HasMorePages AndAlso pages < 100
            End Using
            Return pages
        End Function
    End Class

    <Fact>
    Public Sub PrintDocumentPrintsThePagesOfABoundGrid()
        Dim table As DataTable = ChargeTypes()
        Using form As New Form, printer As New BitmapPrinter
            printer.Grid = BoundGrid(form, table)
            Assert.Equal(1, printer.PrintPages())
            For i As Integer = 3 To 80
                table.Rows.Add(i, "Charge " & i, i)
            Next
            Assert.Equal(2, printer.PrintPages())
        End Using
    End Sub

End Class
