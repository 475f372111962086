Namespace Controls
''' <summary>
''' The xAddresses records: all of them, or for FillMethod "FillByCompanyID", "FillByCountryID",
''' "FillBySuburbID", "FillByStateID", "FillByAddressTypeID", "FillByPostcodeID" those with the key
''' held in the FillBy property of that method.
''' </summary>
Public Class xAddressesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Each FillBy key below is read only when FillMethod names its matching method; all default to
    ''' 0 and are ignored otherwise.
    ''' </summary>
    Public Property FillByCompanyIDCompanyID() As Long
    Public Property FillByCountryIDCountryID() As Long
    Public Property FillBySuburbIDSuburbID() As Long
    Public Property FillByStateIDStateID() As Long
    Public Property FillByAddressTypeIDAddressTypeID() As Long
    Public Property FillByPostcodeIDPostcodeID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xAddressesDataSet()
    End Function

    ''' <summary>
    ''' Exactly one adapter call runs per fill: the case picks the key, then the sign of maxRows
    ''' picks paged or unpaged.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xAddressesDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxAddressesDataAdapter()
        ' FillMethod must equal one of the case labels exactly as written. For example,
        ' "FillByStateID" with FillByStateIDStateID = 7 and maxRows -1 calls
        ' FillByStateID(dataSet, 7), while maxRows 25 calls FillPageByStateID(dataSet, 7,
        ' startRow, 25).
        Select Case FillMethod
            Case "FillByCompanyID"
                ' A negative maxRows means no paging, so startRow is not passed.
                If maxRows < 0 Then
                    adapter.FillByCompanyID(dataSet, FillByCompanyIDCompanyID)
                Else
                    adapter.FillPageByCompanyID(dataSet, FillByCompanyIDCompanyID, startRow, maxRows)
                End If
            Case "FillByCountryID"
                If maxRows < 0 Then
                    adapter.FillByCountryID(dataSet, FillByCountryIDCountryID)
                Else
                    adapter.FillPageByCountryID(dataSet, FillByCountryIDCountryID, startRow, maxRows)
                End If
            Case "FillBySuburbID"
                If maxRows < 0 Then
                    adapter.FillBySuburbID(dataSet, FillBySuburbIDSuburbID)
                Else
                    adapter.FillPageBySuburbID(dataSet, FillBySuburbIDSuburbID, startRow, maxRows)
                End If
            Case "FillByStateID"
                If maxRows < 0 Then
                    adapter.FillByStateID(dataSet, FillByStateIDStateID)
                Else
                    adapter.FillPageByStateID(dataSet, FillByStateIDStateID, startRow, maxRows)
                End If
            Case "FillByAddressTypeID"
                If maxRows < 0 Then
                    adapter.FillByAddressTypeID(dataSet, FillByAddressTypeIDAddressTypeID)
                Else
                    adapter.FillPageByAddressTypeID(dataSet, FillByAddressTypeIDAddressTypeID, startRow, maxRows)
                End If
            ' Setting more than one FillBy key has no combined effect, because only the key for
            ' the selected method is passed.
            Case "FillByPostcodeID"
                If maxRows < 0 Then
                    adapter.FillByPostcodeID(dataSet, FillByPostcodeIDPostcodeID)
                Else
                    adapter.FillPageByPostcodeID(dataSet, FillByPostcodeIDPostcodeID, startRow, maxRows)
                End If
            ' Any other FillMethod value, including an empty string or Nothing, loads every
            ' xAddresses record with no key filter.
            Case Else
                If maxRows < 0 Then
                    adapter.Fill(dataSet)
                Else
                    ' The unfiltered load still honours startRow and maxRows, so paging works
                    ' without choosing a FillBy method.
                    adapter.FillPage(dataSet, startRow, maxRows)
                End If
        End Select
    End Sub
End Class
End Namespace
