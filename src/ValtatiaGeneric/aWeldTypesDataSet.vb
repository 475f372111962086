Imports System.Data

''' <summary>The aWeldTypes records (Weld Types).</summary>
Public Class aWeldTypesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table during construction. A second Tables.Add under the same name would throw
    ''' a DuplicateNameException, so the table is added once here.
    ''' </summary>
    Public Sub New()
        MyBase.New("aWeldTypesDataSet")
        Tables.Add(New aWeldTypesDataTable())
    End Sub

    Public ReadOnly Property aWeldTypes() As aWeldTypesDataTable
        Get
            ' The cast works only while the table is still named "aWeldTypes". A missing name
            ' makes the lookup return Nothing rather than throw.
            Return CType(Tables("aWeldTypes"), aWeldTypesDataTable)
        End Get
    End Property

    Public Class aWeldTypesDataTable
        Inherits TypedDataTable(Of aWeldTypesRow)

        Public Sub New()
            MyBase.New("aWeldTypes")
            ' WeldTypeID is the key that aWeldsDataTable stores in its own WeldTypeID column and
            ' that aWeldsDataAdapter filters on.
            AutoNumber("WeldTypeID")
            AddColumn("WeldTypeDescription", GetType(String), 250)
        End Sub
    End Class

    Public Class aWeldTypesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
