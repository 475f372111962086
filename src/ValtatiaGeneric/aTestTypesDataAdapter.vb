Imports System.Data

''' <summary>Reads and writes the aTestTypes records (see BusinessComponentDataAdapter).</summary>
Public Class aTestTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aTestTypesDataSet(), "aTestTypes")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal testTypeID As Object)
        FillRows(dataSet, 0, -1, "TestTypeID", testTypeID)
    End Sub

End Class
