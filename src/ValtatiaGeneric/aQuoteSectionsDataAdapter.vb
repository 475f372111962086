Imports System.Data

''' <summary>Reads and writes the aQuoteSections records (see BusinessComponentDataAdapter).</summary>
Public Class aQuoteSectionsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aQuoteSectionsDataSet(), "aQuoteSections")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal quoteSectionID As Object)
        FillRows(dataSet, 0, -1, "QuoteSectionID", quoteSectionID)
    End Sub

End Class
