Imports System.Data

''' <summary>The xSalutation records (Salutation).</summary>
Public Class xSalutationDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("xSalutationDataSet")
        ' The only table in the set; the xSalutation property depends on it being added under the
        ' name xSalutation.
        Tables.Add(New xSalutationDataTable())
    End Sub

    Public ReadOnly Property xSalutation() As xSalutationDataTable
        Get
            Return CType(Tables("xSalutation"), xSalutationDataTable)
        End Get
    End Property

    Public Class xSalutationDataTable
        Inherits TypedDataTable(Of xSalutationRow)

        Public Sub New()
            MyBase.New("xSalutation")
            AutoNumber("SalutationID")
            AddColumn("SalutationName", GetType(String), 50)
        End Sub
    End Class

    Public Class xSalutationRow
        Inherits DataRow

        ''' <summary>
        ''' Friend keeps this constructor inside the assembly; with DataRow offering no public one,
        ''' rows come from the table's own row creation and its DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
