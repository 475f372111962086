Imports System.Data

''' <summary>
''' Reads the view vwUsers: users with their privilege, by name, privilege and whether active.
''' </summary>
Public Class vwUsersDataProvider
    Inherits DataProviderBase

    ''' <summary>
    ''' Binds a fresh vwUsersDataSet to the view vwUsers with three filter expressions. The first
    ''' two use ILIKE, the case-insensitive pattern operator of PostgreSQL, and UserIsActive has no
    ''' operator.
    ''' </summary>
    Public Sub New()
        MyBase.New(New vwUsersDataSet(), "vwUsers", "UserName ILIKE", "PrivilegeDescription ILIKE", "UserIsActive")
    End Sub

    ''' <summary>
    ''' Makes the same call as FillPage, with start row 0 and max rows -1 in place of a page. The
    ''' values follow the order of the constructor's filter expressions, so change both together.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal strName As String, ByVal strDescription As String, ByVal blnIsActive As Boolean)
        FillQuery(dataSet, 0, -1, strName, strDescription, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strName As String, ByVal strDescription As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strName, strDescription, blnIsActive)
    End Sub

    ''' <summary>
    ''' Counts rows with the same three filters as Fill, without filling a data set.
    ''' </summary>
    Public Function GetRecordCount(ByVal strName As String, ByVal strDescription As String, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(strName, strDescription, blnIsActive)
    End Function

End Class
