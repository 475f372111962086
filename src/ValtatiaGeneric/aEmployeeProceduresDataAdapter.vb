Imports System.Data

''' <summary>Reads and writes the aEmployeeProcedures records (see BusinessComponentDataAdapter).</summary>
Public Class aEmployeeProceduresDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' The name "aEmployeeProcedures" must stay identical to the table name that
        ' aEmployeeProceduresDataSet registers.
        MyBase.New(New aEmployeeProceduresDataSet(), "aEmployeeProcedures")
    End Sub

    Public Sub FillByContactID(ByVal dataSet As DataSet, ByVal contactID As Object)
        ' The same FillRows call as the page version, with 0 and -1 fixed in the startRow and
        ' maxRows positions.
        FillRows(dataSet, 0, -1, "ContactID", contactID)
    End Sub

    Public Sub FillPageByContactID(ByVal dataSet As DataSet, ByVal contactID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "ContactID", contactID)
    End Sub

    Public Function GetRecordCountByContactID(ByVal contactID As Object) As Integer
        ' Uses the same column and key as the ContactID fills, so the count matches what they
        ' filter on.
        Return CountRows("ContactID", contactID)
    End Function

    Public Sub FillByProcedureID(ByVal dataSet As DataSet, ByVal procedureID As Object)
        ' Filters on ProcedureID. The three ProcedureID methods repeat the ContactID pattern with
        ' only the column name changed.
        FillRows(dataSet, 0, -1, "ProcedureID", procedureID)
    End Sub

    Public Sub FillPageByProcedureID(ByVal dataSet As DataSet, ByVal procedureID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Passes the caller's startRow and maxRows through unchanged.
        FillRows(dataSet, startRow, maxRows, "ProcedureID", procedureID)
    End Sub

    Public Function GetRecordCountByProcedureID(ByVal procedureID As Object) As Integer
        Return CountRows("ProcedureID", procedureID)
    End Function

End Class
