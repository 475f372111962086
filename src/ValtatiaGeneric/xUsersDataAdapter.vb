Imports System.Data

''' <summary>Reads and writes the xUsers records (see BusinessComponentDataAdapter).</summary>
Public Class xUsersDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Passes a new xUsersDataSet and the table name xUsers, the same name xUsersDataTable gives
    ''' itself.
    ''' </summary>
    Public Sub New()
        MyBase.New(New xUsersDataSet(), "xUsers")
    End Sub

    ''' <summary>
    ''' Same as FillPageByPrivilegeID, but with start row 0 and a max-rows value of -1 in place of
    ''' the caller's page.
    ''' </summary>
    Public Sub FillByPrivilegeID(ByVal dataSet As DataSet, ByVal privilegeID As Object)
        FillRows(dataSet, 0, -1, "PrivilegeID", privilegeID)
    End Sub

    Public Sub FillPageByPrivilegeID(ByVal dataSet As DataSet, ByVal privilegeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "PrivilegeID", privilegeID)
    End Sub

    ''' <summary>
    ''' Counts on the same PrivilegeID column and value as the two fill methods, with no paging.
    ''' </summary>
    Public Function GetRecordCountByPrivilegeID(ByVal privilegeID As Object) As Integer
        Return CountRows("PrivilegeID", privilegeID)
    End Function

End Class
