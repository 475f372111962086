Imports System.Data

''' <summary>Reads and writes the xCompanyTypes records (see BusinessComponentDataAdapter).</summary>
Public Class xCompanyTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xCompanyTypesDataSet(), "xCompanyTypes")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal companyTypeID As Object)
        FillRows(dataSet, 0, -1, "CompanyTypeID", companyTypeID)
    End Sub

End Class
