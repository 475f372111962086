Imports System.Data

''' <summary>The rows of the vwPostcodes data provider: postcodes by number.</summary>
Public Class vwPostcodesDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the one table that the property below returns.
        MyBase.New("vwPostcodesDataSet")
        Tables.Add(New vwPostcodesDataTable())
    End Sub

    Public ReadOnly Property vwPostcodes() As vwPostcodesDataTable
        Get
            ' The key must equal the table's constructor name, or the property returns Nothing.
            Return CType(Tables("vwPostcodes"), vwPostcodesDataTable)
        End Get
    End Property

    Public Class vwPostcodesDataTable
        Inherits TypedDataTable(Of vwPostcodesRow)

        Public Sub New()
            MyBase.New("vwPostcodes")
            AddColumn("PostcodeID", GetType(Long))
            ' PostcodeNumber is a String, not a number, so any leading zeros stay as stored and it
            ' can be pattern-matched as text.
            AddColumn("PostcodeNumber", GetType(String))
        End Sub
    End Class

    Public Class vwPostcodesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so only this assembly builds rows directly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
