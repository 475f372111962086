Imports System.Data

''' <summary>Reads and writes the xSuburbs records (see BusinessComponentDataAdapter).</summary>
Public Class xSuburbsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xSuburbsDataSet(), "xSuburbs")
    End Sub

End Class
