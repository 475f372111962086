Imports System.Data

''' <summary>Reads and writes the xStatus records (see BusinessComponentDataAdapter).</summary>
Public Class xStatusDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xStatusDataSet(), "xStatus")
    End Sub

End Class
