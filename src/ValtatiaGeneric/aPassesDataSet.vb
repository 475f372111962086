Imports System.Data

''' <summary>The aPasses records (Passes).</summary>
Public Class aPassesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aPassesDataSet")
        Tables.Add(New aPassesDataTable())
    End Sub

    Public ReadOnly Property aPasses() As aPassesDataTable
        Get
            ' Fails the cast if a non-aPassesDataTable is stored under "aPasses", and yields
            ' Nothing if none is.
            Return CType(Tables("aPasses"), aPassesDataTable)
        End Get
    End Property

    Public Class aPassesDataTable
        Inherits TypedDataTable(Of aPassesRow)

        Public Sub New()
            MyBase.New("aPasses")
            ' PassID is numbered; NDT requests store the weld pass as text in NDTRequestWeldPass,
            ' not as a PassID.
            AutoNumber("PassID")
            AddColumn("PassDescription", GetType(String), 250)
        End Sub
    End Class

    Public Class aPassesRow
        Inherits DataRow

        ''' <summary>
        ''' Only constructor DataRow allows; Friend keeps it inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
