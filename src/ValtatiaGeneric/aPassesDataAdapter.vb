Imports System.Data

''' <summary>Reads and writes the aPasses records (see BusinessComponentDataAdapter).</summary>
Public Class aPassesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aPassesDataSet(), "aPasses")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal passID As Object)
        FillRows(dataSet, 0, -1, "PassID", passID)
    End Sub

End Class
