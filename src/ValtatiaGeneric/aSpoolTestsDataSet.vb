Imports System.Data

''' <summary>The aSpoolTests records (Spool Tests).</summary>
Public Class aSpoolTestsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds the DataSet around its single aSpoolTests table.
    ''' </summary>
    Public Sub New()
        MyBase.New("aSpoolTestsDataSet")
        Tables.Add(New aSpoolTestsDataTable())
    End Sub

    Public ReadOnly Property aSpoolTests() As aSpoolTestsDataTable
        Get
            ' Lookup by "aSpoolTests"; this string must match the table constructor's name.
            Return CType(Tables("aSpoolTests"), aSpoolTestsDataTable)
        End Get
    End Property

    Public Class aSpoolTestsDataTable
        Inherits TypedDataTable(Of aSpoolTestsRow)

        Public Sub New()
            MyBase.New("aSpoolTests")
            ' SpoolID and TestID are Long, like the SpoolID and TestID auto-number columns of
            ' aSpools and aTests, and are the two columns aSpoolTestsDataAdapter filters on.
            AutoNumber("SpoolTestID")
            AddColumn("SpoolID", GetType(Long))
            AddColumn("TestID", GetType(Long))
        End Sub
    End Class

    Public Class aSpoolTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Rows come from the table through DataRowBuilder; the Friend constructor blocks outside
        ''' code from using New.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
