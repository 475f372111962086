Imports System.Data

''' <summary>
''' Reads the view sLogon: the user with this name and password, with the privilege.
''' </summary>
Public Class sLogonDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Three filters in this order: UserName, UserPassword, UserIsActive. Each method passes
        ' the name, password and active flag in the same order.
        MyBase.New(New sLogonDataSet(), "sLogon", "UserName", "UserPassword", "UserIsActive")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean)
        ' Start row 0 and max rows -1 take the place of FillPage's window. The three filter values
        ' are passed on unchanged.
        FillQuery(dataSet, 0, -1, strName, strPassword, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strName, strPassword, blnIsActive)
    End Sub

    Public Function GetRecordCount(ByVal strName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean) As Integer
        ' Counts with the same three values as Fill, so it covers the same name, password and
        ' active flag.
        Return CountQuery(strName, strPassword, blnIsActive)
    End Function

End Class
