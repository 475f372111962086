Imports System.Data

''' <summary>
''' Reads the view avwEmployeeProcedures: the procedures of an employee (contact), with the expiry
''' and the employee's company.
''' </summary>
Public Class avwEmployeeProceduresDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwEmployeeProceduresDataSet(), "avwEmployeeProcedures", "ContactID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intContactID As Integer)
        FillQuery(dataSet, 0, -1, intContactID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intContactID As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intContactID)
    End Sub

    Public Function GetRecordCount(ByVal intContactID As Integer) As Integer
        Return CountQuery(intContactID)
    End Function

End Class
