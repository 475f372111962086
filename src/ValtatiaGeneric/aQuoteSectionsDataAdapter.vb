Imports System.Data

''' <summary>Reads and writes the aQuoteSections records (see BusinessComponentDataAdapter).</summary>
Public Class aQuoteSectionsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aQuoteSectionsDataSet(), "aQuoteSections")
    End Sub

End Class
