Imports System.Data

''' <summary>
''' Reads the view avwEquipment: equipment by code, description and whether it is active.
''' </summary>
Public Class avwEquipmentDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two ILIKE terms, then EquipmentIsActive as a bare column. Each method passes code,
        ' description and the flag in that order.
        MyBase.New(New avwEquipmentDataSet(), "avwEquipment", "EquipmentCode ILIKE", "EquipmentDescription ILIKE", "EquipmentIsActive")
    End Sub

    ''' <summary>
    ''' blnIsActive is a Boolean, so every call supplies either True or False for the third filter
    ''' term.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strDescription As String, ByVal blnIsActive As Boolean)
        FillQuery(dataSet, 0, -1, strCode, strDescription, blnIsActive)
    End Sub

    ''' <summary>
    ''' Same values as Fill, plus the caller's startRow and maxRows in place of the fixed 0 and -1.
    ''' </summary>
    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strDescription As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strCode, strDescription, blnIsActive)
    End Sub

    ''' <summary>
    ''' Counts under the same three filter values, in the same order, as the fills.
    ''' </summary>
    Public Function GetRecordCount(ByVal strCode As String, ByVal strDescription As String, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(strCode, strDescription, blnIsActive)
    End Function

End Class
