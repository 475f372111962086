Imports System.Data

''' <summary>The aJobSections records (Job Sections).</summary>
Public Class aJobSectionsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aJobSectionsDataSet")
        ' Adds the table that the aJobSections property looks up by name.
        Tables.Add(New aJobSectionsDataTable())
    End Sub

    Public ReadOnly Property aJobSections() As aJobSectionsDataTable
        Get
            ' Relies on "aJobSections" matching the table's base-constructor argument.
            Return CType(Tables("aJobSections"), aJobSectionsDataTable)
        End Get
    End Property

    Public Class aJobSectionsDataTable
        Inherits TypedDataTable(Of aJobSectionsRow)

        Public Sub New()
            MyBase.New("aJobSections")
            AutoNumber("JobSectionID")
            ' A Long, and the only column that the adapter filters and counts on.
            AddColumn("JobID", GetType(Long))
            AddColumn("JobSectionDescription", GetType(String), 250)
            ' A stored Boolean kept with each section row.
            AddColumn("JobSectionSelect", GetType(Boolean))
        End Sub
    End Class

    Public Class aJobSectionsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend constructor taking the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
