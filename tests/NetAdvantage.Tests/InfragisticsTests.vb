Imports System.Globalization
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

''' <summary>The rule the record forms' numeric fields rest on: an emptied field stores no value, not zero.</summary>
Public Class InfragisticsTests

    ''' <summary>
    ''' Two charge types with rates 12.5 and 8. The test replaces row 1's rate with DBNull to check
    ''' how an empty value loads.
    ''' </summary>
    Private Shared Function ChargeTypes() As DataTable
        Dim table As New DataTable("aChargeType")
        table.Columns.Add("ChargeTypeID", GetType(Integer))
        table.Columns.Add("ChargeTypeDescription", GetType(String))
        table.Columns.Add("ChargeTypeRate", GetType(Decimal))
        table.Rows.Add(1, "Welding", 12.5D)
        table.Rows.Add(2, "Cutting", 8D)
        Return table
    End Function

    <Fact>
    Public Sub NumericEditorCarriesTheColumnValueBothWaysDBNullIncluded()
        Dim table As DataTable = ChargeTypes()
        table.Rows(1)("ChargeTypeRate") = DBNull.Value
        Using form As New Form
            Dim source As New BindingSource(table, "")
            Dim editor As New UltraNumericEditor
            editor.NumericType = NumericType.Double
            ' {LOC} makes the mask use the current culture's separators, which is why the expected
            ' texts are built with CultureInfo.CurrentCulture. The two decimal places make 12.5
            ' show as "F2" formats it.
            editor.MaskInput = "{LOC}-nnnnnnnn.nn"
            ' Nullable is what lets the emptied text below store DBNull instead of 0.
            editor.Nullable = True
            form.Controls.Add(editor)
            editor.DataBindings.Add(New Binding("Value", source, "ChargeTypeRate"))
            form.Show()
            Assert.Equal(12.5D.ToString("F2", CultureInfo.CurrentCulture), editor.Text)

            editor.Text = 9.25D.ToString(CultureInfo.CurrentCulture)
            ' WriteValue pushes the editor's value into the current row and EndEdit commits it.
            ' The column then holds the Decimal 9.25 although the editor works as Double.
            editor.DataBindings(0).WriteValue()
            source.EndEdit()
            Assert.Equal(Of Object)(9.25D, table.Rows(0)("ChargeTypeRate"))
            editor.Text = ""
            editor.DataBindings(0).WriteValue()
            source.EndEdit()
            Assert.Equal(Of Object)(DBNull.Value, table.Rows(0)("ChargeTypeRate"))

            ' Row 1's rate is DBNull, so the editor must show an empty text. Typing 3 there must
            ' store 3 as a Decimal.
            source.Position = 1
            Assert.Equal("", editor.Text)
            editor.Text = "3"
            editor.DataBindings(0).WriteValue()
            source.EndEdit()
            Assert.Equal(Of Object)(3D, table.Rows(1)("ChargeTypeRate"))
        End Using
    End Sub

End Class
