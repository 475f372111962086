Imports System.Data

''' <summary>Reads and writes the aWeldTypes records (see BusinessComponentDataAdapter).</summary>
Public Class aWeldTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aWeldTypesDataSet(), "aWeldTypes")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal weldTypeID As Object)
        FillRows(dataSet, 0, -1, "WeldTypeID", weldTypeID)
    End Sub

End Class
