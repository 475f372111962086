Imports System.Data

''' <summary>Reads and writes the aTests records (see BusinessComponentDataAdapter).</summary>
Public Class aTestsDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Binds a new aTestsDataSet to the table name "aTests".
    ''' </summary>
    Public Sub New()
        MyBase.New(New aTestsDataSet(), "aTests")
    End Sub

    ''' <summary>
    ''' Fills the tests of one test type, with start 0 and maximum -1.
    ''' </summary>
    Public Sub FillByTestTypeID(ByVal dataSet As DataSet, ByVal testTypeID As Object)
        FillRows(dataSet, 0, -1, "TestTypeID", testTypeID)
    End Sub

    ''' <summary>
    ''' Same TestTypeID filter as FillByTestTypeID, with the caller's startRow and maxRows.
    ''' </summary>
    Public Sub FillPageByTestTypeID(ByVal dataSet As DataSet, ByVal testTypeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "TestTypeID", testTypeID)
    End Sub

    ''' <summary>
    ''' Counts with the "TestTypeID" filter shared by both fill methods.
    ''' </summary>
    Public Function GetRecordCountByTestTypeID(ByVal testTypeID As Object) As Integer
        Return CountRows("TestTypeID", testTypeID)
    End Function

End Class
