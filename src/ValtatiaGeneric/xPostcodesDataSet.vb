Imports System.Data

''' <summary>The xPostcodes records (Postcodes).</summary>
Public Class xPostcodesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Sets DataSetName, which ADO.NET also writes as the XML root element, and adds the set's only
    ''' table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xPostcodesDataSet")
        Tables.Add(New xPostcodesDataTable())
    End Sub

    Public ReadOnly Property xPostcodes() As xPostcodesDataTable
        Get
            ' Found by the name the table's constructor passes on; if the two strings ever differ,
            ' Tables gives Nothing and so does this property.
            Return CType(Tables("xPostcodes"), xPostcodesDataTable)
        End Get
    End Property

    Public Class xPostcodesDataTable
        Inherits TypedDataTable(Of xPostcodesRow)

        Public Sub New()
            MyBase.New("xPostcodes")
            AutoNumber("PostcodeID")
            AddColumn("PostcodeNumber", GetType(String), 50)
        End Sub
    End Class

    Public Class xPostcodesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
