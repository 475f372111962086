Imports System.Data

''' <summary>The aMaterials records (Materials).</summary>
Public Class aMaterialsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aMaterialsDataSet")
        Tables.Add(New aMaterialsDataTable())
    End Sub

    Public ReadOnly Property aMaterials() As aMaterialsDataTable
        Get
            ' Returns Nothing if no table named "aMaterials" is in Tables, for example after a
            ' caller removes it.
            Return CType(Tables("aMaterials"), aMaterialsDataTable)
        End Get
    End Property

    Public Class aMaterialsDataTable
        Inherits TypedDataTable(Of aMaterialsRow)

        Public Sub New()
            MyBase.New("aMaterials")
            ' MaterialID is the numbered key; aJobs has a Long MaterialID column of the same name.
            AutoNumber("MaterialID")
            ' Unlike the other text columns in these tables, this one is declared with 100 rather
            ' than 250.
            AddColumn("MaterialDescription", GetType(String), 100)
        End Sub
    End Class

    Public Class aMaterialsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
