Imports System.Data

''' <summary>Reads and writes the xPostcodes records (see BusinessComponentDataAdapter).</summary>
Public Class xPostcodesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xPostcodesDataSet(), "xPostcodes")
    End Sub

End Class
