Imports System.Data

''' <summary>
''' The rows of the avwNDTRequest data provider: NDT requests by weld, state and job.
''' </summary>
Public Class avwNDTRequestDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwNDTRequestDataSet")
        ' Adds the single table reached through the avwNDTRequest property.
        Tables.Add(New avwNDTRequestDataTable())
    End Sub

    Public ReadOnly Property avwNDTRequest() As avwNDTRequestDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwNDTRequest"), avwNDTRequestDataTable)
        End Get
    End Property

    Public Class avwNDTRequestDataTable
        Inherits TypedDataTable(Of avwNDTRequestRow)

        Public Sub New()
            MyBase.New("avwNDTRequest")
            ' NDTRequestID identifies the row; the weld number, spool number and drawing are
            ' String.
            AddColumn("NDTRequestID", GetType(Long))
            AddColumn("NDTRequestWeldNo", GetType(String))
            AddColumn("NDTRequestSpoolNo", GetType(String))
            AddColumn("NDTRequestDrawing", GetType(String))
            ' OD and WT are Decimal, so fractional sizes fit.
            AddColumn("NDTRequestOD", GetType(Decimal))
            AddColumn("NDTRequestWT", GetType(Decimal))
            ' Material, WPS, welder code, weld pass, NDT type and comment are all String.
            AddColumn("NDTRequestMaterial", GetType(String))
            AddColumn("NDTRequestWPS", GetType(String))
            AddColumn("NDTRequestWelderCode", GetType(String))
            AddColumn("NDTRequestWeldPass", GetType(String))
            AddColumn("NDTRequestNDTType", GetType(String))
            AddColumn("NDTRequestComment", GetType(String))
            ' All four columns the provider filters on (IsComplete, IsCancelled, NDTRequestJobID,
            ' WeldID) are in this table, so loaded rows can be checked against the filter values.
            AddColumn("NDTRequestIsComplete", GetType(Boolean))
            AddColumn("NDTRequestIsCancelled", GetType(Boolean))
            AddColumn("NDTRequestJobID", GetType(Long))
            AddColumn("WeldID", GetType(Long))
            ' NDTRequestVisual is Decimal, unlike the String columns around it.
            AddColumn("NDTRequestVisual", GetType(Decimal))
            AddColumn("NDTRequestLocation", GetType(String))
            AddColumn("NDTRequestProductionTest", GetType(String))
            AddColumn("NDTRequestCode", GetType(String))
            ' NDTRequestType is a separate column from NDTRequestNDTType, and both are String.
            AddColumn("NDTRequestType", GetType(String))
        End Sub
    End Class

    Public Class avwNDTRequestRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
