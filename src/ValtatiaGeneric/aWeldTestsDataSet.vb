Imports System.Data

''' <summary>The aWeldTests records (Weld Tests).</summary>
Public Class aWeldTestsDataSet
    Inherits DataSet

    ''' <summary>
    ''' The single table is created and added here, so the aWeldTests property can return it as soon
    ''' as the DataSet exists.
    ''' </summary>
    Public Sub New()
        MyBase.New("aWeldTestsDataSet")
        Tables.Add(New aWeldTestsDataTable())
    End Sub

    ''' <summary>
    ''' Looks the table up by the name its constructor passes to the base. If the two strings ever
    ''' differ, the collection lookup returns Nothing, and so does this property.
    ''' </summary>
    Public ReadOnly Property aWeldTests() As aWeldTestsDataTable
        Get
            Return CType(Tables("aWeldTests"), aWeldTestsDataTable)
        End Get
    End Property

    Public Class aWeldTestsDataTable
        Inherits TypedDataTable(Of aWeldTestsRow)

        ''' <summary>
        ''' WeldTestID goes through AutoNumber rather than AddColumn. The other two columns are
        ''' plain Long values; WeldID matches the AutoNumber key of aWeldsDataTable.
        ''' </summary>
        Public Sub New()
            MyBase.New("aWeldTests")
            AutoNumber("WeldTestID")
            AddColumn("WeldTestTestID", GetType(Long))
            AddColumn("WeldID", GetType(Long))
        End Sub
    End Class

    Public Class aWeldTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Only the framework creates a DataRowBuilder, so rows of this type come from the table,
        ''' not from New. Friend also keeps this constructor inside the assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
