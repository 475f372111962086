Imports System.Data

''' <summary>Reads and writes the aContactUserLnk records (see BusinessComponentDataAdapter).</summary>
Public Class aContactUserLnkDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' The name "aContactUserLnk" must match the table name that aContactUserLnkDataSet
        ' registers.
        MyBase.New(New aContactUserLnkDataSet(), "aContactUserLnk")
    End Sub

    Public Sub FillByContactID(ByVal dataSet As DataSet, ByVal contactID As Object)
        ' The same call as FillPageByContactID, with start 0 and -1 in the maxRows position
        ' instead of values from the caller.
        FillRows(dataSet, 0, -1, "ContactID", contactID)
    End Sub

    Public Sub FillPageByContactID(ByVal dataSet As DataSet, ByVal contactID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' startRow and maxRows are forwarded unchanged. For example, (ds, id, 40, 20) reaches
        ' FillRows as 40 and 20.
        FillRows(dataSet, startRow, maxRows, "ContactID", contactID)
    End Sub

    Public Function GetRecordCountByContactID(ByVal contactID As Object) As Integer
        ' Counts over the same "ContactID" column and key as the two fill methods above.
        Return CountRows("ContactID", contactID)
    End Function

    ''' <summary>
    ''' Filters on the other link column. The three UserID methods mirror the ContactID ones, with
    ''' only the column name changed.
    ''' </summary>
    Public Sub FillByUserID(ByVal dataSet As DataSet, ByVal userID As Object)
        FillRows(dataSet, 0, -1, "UserID", userID)
    End Sub

    Public Sub FillPageByUserID(ByVal dataSet As DataSet, ByVal userID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "UserID", userID)
    End Sub

    Public Function GetRecordCountByUserID(ByVal userID As Object) As Integer
        Return CountRows("UserID", userID)
    End Function

End Class
