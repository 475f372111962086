Imports System.Data

''' <summary>
''' Reads the view avwcEmployeeProcedures: the procedures an employee (contact) is qualified for,
''' with the expiry date.
''' </summary>
Public Class avwcEmployeeProceduresDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, ContactID then ProcedureID. The same pair of values goes through Fill,
        ' FillPage and GetRecordCount in that order.
        MyBase.New(New avwcEmployeeProceduresDataSet(), "avwcEmployeeProcedures", "ContactID", "ProcedureID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intContactID As Integer, ByVal intProcedureID As Integer)
        ' Both IDs are Integer here. Start row 0 and max rows -1 take the place of FillPage's
        ' window.
        FillQuery(dataSet, 0, -1, intContactID, intProcedureID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intContactID As Integer, ByVal intProcedureID As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intContactID, intProcedureID)
    End Sub

    Public Function GetRecordCount(ByVal intContactID As Integer, ByVal intProcedureID As Integer) As Integer
        ' Takes the same contact and procedure IDs as Fill, so the count fits the rows that
        ' FillPage pages through.
        Return CountQuery(intContactID, intProcedureID)
    End Function

End Class
