Imports System.Data
Imports System.Linq
Imports NetAdvantage.SmartParts
Imports ValtatiaGeneric
Imports Xunit

''' <summary>
''' The grids of NetAdvantage.Controls through the program's user data grids, against the
''' PostgreSQL database of App.config: three tests (aTests) of two test types that each test
''' inserts and deletes again.
''' </summary>
Public Class DataGridTests
    Implements IDisposable

    Private ReadOnly m_Types As New aTestTypesDataSet()
    Private ReadOnly m_Tests As New aTestsDataSet()

    Public Sub New()
        m_Types.aTestTypes.Rows.Add(Nothing, "grid type A")
        m_Types.aTestTypes.Rows.Add(Nothing, "grid type B")
        DataAdapterFactory.GetaTestTypesDataAdapter().Update(m_Types)
        m_Tests.aTests.Rows.Add(Nothing, "grid test 1", "butt", m_Types.aTestTypes(0)("TestTypeID"))
        m_Tests.aTests.Rows.Add(Nothing, "grid test 2", "butt", m_Types.aTestTypes(0)("TestTypeID"))
        m_Tests.aTests.Rows.Add(Nothing, "grid test 3", "fillet", m_Types.aTestTypes(1)("TestTypeID"))
        DataAdapterFactory.GetaTestsDataAdapter().Update(m_Tests)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each row As DataRow In m_Tests.aTests.Rows
            row.Delete()
        Next
        DataAdapterFactory.GetaTestsDataAdapter().Update(m_Tests)
        For Each row As DataRow In m_Types.aTestTypes.Rows
            row.Delete()
        Next
        DataAdapterFactory.GetaTestTypesDataAdapter().Update(m_Types)
    End Sub

    Private Shared Function Descriptions(ByVal view As DataView) As String()
        Return view.Cast(Of DataRowView)().Select(Function(row) CStr(row("TestDescription"))).Where(Function(text) text.StartsWith("grid test")).ToArray()
    End Function

    <Fact>
    Public Sub BusinessComponentGridFillsAllRowsOnePageAndByKey()
        Dim grid As New aTestsUserDataGrid()
        grid.FillByPage = False
        grid.Fill()
        Assert.Equal(DataAdapterFactory.GetaTestsDataAdapter().GetRecordCount(), grid.DataView.Count)
        Assert.Equal({"grid test 1", "grid test 2", "grid test 3"}, Descriptions(grid.DataView))

        grid.FillByPage = True
        grid.PageSize = 2
        grid.Fill()
        Assert.Equal(2, grid.DataView.Count)

        grid.FillMethod = "FillByTestTypeID"
        grid.FillByTestTypeIDTestTypeID = CLng(m_Types.aTestTypes(1)("TestTypeID"))
        grid.Fill()
        Assert.Equal({"grid test 3"}, Descriptions(grid.DataView))
        Assert.Equal(1, grid.DataView.Count)
    End Sub

    <Fact>
    Public Sub DataProviderGridFillsWithAndWithoutParameter()
        Dim grid As New avwTestsUserDataGrid()
        grid.FillByPage = False
        grid.Fill()
        Assert.Equal({"grid test 1", "grid test 2", "grid test 3"}, Descriptions(grid.DataView))

        grid.ParameterstrDescription = "grid test 2"
        grid.Fill()
        Assert.Equal(1, grid.DataView.Count)
        Assert.Equal("grid test 2", grid.DataView(0)("TestDescription"))
        Assert.Equal("grid type A", grid.DataView(0)("TestTypeDescription"))
    End Sub

End Class
