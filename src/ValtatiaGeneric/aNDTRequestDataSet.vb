Imports System.Data

''' <summary>The aNDTRequest records (NDT Request).</summary>
Public Class aNDTRequestDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds the set with its one aNDTRequest table; aNDTRequestDataAdapter creates a new instance
    ''' of this set in its own constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("aNDTRequestDataSet")
        Tables.Add(New aNDTRequestDataTable())
    End Sub

    Public ReadOnly Property aNDTRequest() As aNDTRequestDataTable
        Get
            Return CType(Tables("aNDTRequest"), aNDTRequestDataTable)
        End Get
    End Property

    Public Class aNDTRequestDataTable
        Inherits TypedDataTable(Of aNDTRequestRow)

        Public Sub New()
            MyBase.New("aNDTRequest")
            ' NDTRequestID is the numbered key; WeldID is the only column aNDTRequestDataAdapter
            ' filters on.
            AutoNumber("NDTRequestID")
            ' NDTRequestIsComplete and NDTRequestIsCancelled are separate Boolean columns, so the
            ' two flags are set independently of each other.
            AddColumn("NDTRequestIsComplete", GetType(Boolean))
            AddColumn("NDTRequestDate", GetType(Date))
            AddColumn("WeldID", GetType(Long))
            AddColumn("NDTRequestIsCancelled", GetType(Boolean))
            AddColumn("NDTRequestComment", GetType(String), 250)
            AddColumn("NDTRequestWeldNo", GetType(String), 250)
            AddColumn("NDTRequestSpoolNo", GetType(String), 250)
            AddColumn("NDTRequestDrawing", GetType(String), 250)
            ' NDTRequestOD, NDTRequestWT and NDTRequestVisual are the Decimal columns; material,
            ' welder code and similar details are free text up to 250 rather than keys.
            AddColumn("NDTRequestOD", GetType(Decimal))
            AddColumn("NDTRequestWT", GetType(Decimal))
            AddColumn("NDTRequestMaterial", GetType(String), 250)
            AddColumn("NDTRequestWPS", GetType(String), 250)
            AddColumn("NDTRequestWelderCode", GetType(String), 250)
            AddColumn("NDTRequestWeldPass", GetType(String), 250)
            AddColumn("NDTRequestNDTType", GetType(String), 250)
            ' NDTRequestJobID is Long but not named JobID, so filters written for the JobID column
            ' elsewhere do not apply to it.
            AddColumn("NDTRequestJobID", GetType(Long))
            AddColumn("NDTRequestLocation", GetType(String), 250)
            AddColumn("NDTRequestVisual", GetType(Decimal))
            AddColumn("NDTRequestProductionTest", GetType(String), 250)
            AddColumn("NDTRequestCode", GetType(String), 250)
            AddColumn("NDTRequestType", GetType(String), 250)
        End Sub
    End Class

    Public Class aNDTRequestRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
