Imports System.Data

''' <summary>The rows of the avwJobSections data provider: the sections of a job.</summary>
Public Class avwJobSectionsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwJobSectionsDataSet")
        ' Only one table is added; the avwJobSections property reaches it by name.
        Tables.Add(New avwJobSectionsDataTable())
    End Sub

    Public ReadOnly Property avwJobSections() As avwJobSectionsDataTable
        Get
            ' If this key differs from the table's name, the lookup yields Nothing.
            Return CType(Tables("avwJobSections"), avwJobSectionsDataTable)
        End Get
    End Property

    Public Class avwJobSectionsDataTable
        Inherits TypedDataTable(Of avwJobSectionsRow)

        Public Sub New()
            MyBase.New("avwJobSections")
            ' Only three columns: ID, description and a Boolean JobSectionSelect; JobID, the
            ' provider's filter, is not a column here.
            AddColumn("JobSectionID", GetType(Long))
            AddColumn("JobSectionDescription", GetType(String))
            AddColumn("JobSectionSelect", GetType(Boolean))
        End Sub
    End Class

    Public Class avwJobSectionsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation can supply the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
