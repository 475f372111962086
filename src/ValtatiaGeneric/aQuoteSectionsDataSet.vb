Imports System.Data

''' <summary>The aQuoteSections records (Quote Sections).</summary>
Public Class aQuoteSectionsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aQuoteSectionsDataSet")
        Tables.Add(New aQuoteSectionsDataTable())
    End Sub

    Public ReadOnly Property aQuoteSections() As aQuoteSectionsDataTable
        Get
            ' Returns Nothing if no "aQuoteSections" table is present; CType throws if one of
            ' another type is.
            Return CType(Tables("aQuoteSections"), aQuoteSectionsDataTable)
        End Get
    End Property

    Public Class aQuoteSectionsDataTable
        Inherits TypedDataTable(Of aQuoteSectionsRow)

        Public Sub New()
            MyBase.New("aQuoteSections")
            ' QuoteSectionID is numbered; QuoteSectionCode is free text up to 250 alongside the
            ' description.
            AutoNumber("QuoteSectionID")
            AddColumn("QuoteSectionDescription", GetType(String), 250)
            AddColumn("QuoteSectionCode", GetType(String), 250)
        End Sub
    End Class

    Public Class aQuoteSectionsRow
        Inherits DataRow

        ''' <summary>
        ''' Only constructor DataRow offers; Friend keeps it within this assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
