Imports System.Collections.Generic
Imports System.Data
Imports ValtatiaGeneric
Imports Xunit

''' <summary>
''' The data providers against the PostgreSQL database of App.config (Schema.sql with its views):
''' parameters filter the rows, empty ones filter nothing, and the computing providers return what
''' their names say on rows the tests insert (and delete again).
''' </summary>
Public Class DataProviderTests

    ''' <summary>
    ''' One entry per Insert call, newest first, each pairing the dataset holding the new row with
    ''' the adapter that saved it. DeleteInserted can then delete through that same adapter.
    ''' </summary>
    Private ReadOnly m_Saved As New List(Of KeyValuePair(Of DataSet, BusinessComponentDataAdapter))

    ''' <summary>Saves a new record of a business component from (column, value) pairs.</summary>
    Private Function Insert(ByVal dataSet As DataSet, ByVal adapter As BusinessComponentDataAdapter, ByVal ParamArray values() As Object) As DataRow
        Dim row As DataRow = dataSet.Tables(0).NewRow()
        ' The values alternate column name and value. With the bound Length - 2 and Step 2,
        ' ("JobID", 7, "VariationNumber", 4) runs i = 0 and 2. A trailing name with no value after
        ' it is skipped.
        For i As Integer = 0 To values.Length - 2 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        dataSet.Tables(0).Rows.Add(row)
        ' Callers read key columns such as JobID or CompanyTypeID from the returned row only after
        ' this Update.
        adapter.Update(dataSet)
        ' Inserting at 0 keeps the list newest first. Companies, variations and work summaries are
        ' then deleted before the company types, jobs and charge types whose IDs they store.
        m_Saved.Insert(0, New KeyValuePair(Of DataSet, BusinessComponentDataAdapter)(dataSet, adapter))
        Return row
    End Function

    ''' <summary>Deletes the inserted records, the last first.</summary>
    Private Sub DeleteInserted()
        ' Every Insert uses a new dataset, so deleting all of its rows touches only the one record
        ' the test added.
        For Each saved As KeyValuePair(Of DataSet, BusinessComponentDataAdapter) In m_Saved
            For Each row As DataRow In saved.Key.Tables(0).Rows
                If row.RowState <> DataRowState.Deleted Then row.Delete()
            Next
            saved.Value.Update(saved.Key)
        Next
    End Sub

    <Fact>
    Public Sub ParametersFilterTheRowsAndEmptyOnesFilterNothing()
        ' The dp prefix and eight random hex digits make every code and name unique to this run.
        ' Counts filtered by the token then see only these rows, whatever the tables already hold.
        Dim token As String = "dp" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            ' The type is saved first because company A stores its generated CompanyTypeID.
            ' Company B has no type and is inactive, so each filter below can isolate one of the
            ' two.
            Dim type As DataRow = Insert(New xCompanyTypesDataSet(), DataAdapterFactory.GetxCompanyTypesDataAdapter(), "CompanyTypeName", token & "type", "CompanyTypeShow", True)
            Insert(New xCompaniesDataSet(), DataAdapterFactory.GetxCompaniesDataAdapter(), "CompanyCode", token & "A", "CompanyName", "Active " & token, "CompanyIsActive", True, "CompanyTypeID", type("CompanyTypeID"))
            Insert(New xCompaniesDataSet(), DataAdapterFactory.GetxCompaniesDataAdapter(), "CompanyCode", token & "B", "CompanyName", "Closed " & token, "CompanyIsActive", False)
            Dim provider As vwCompaniesDataProvider = DataAdapterFactory.GetvwCompaniesDataProvider()
            Dim count As Func(Of String, String, String, Boolean, Boolean, Integer) = Function(code, name, companyType, active, show) provider.GetRecordCount(code, name, companyType, active, show)

            ' The upper-cased token still finds both companies, so the code filter ignores case
            ' and matches part of the code. "closed" finds only B by name, and token & "TYPE"
            ' finds only A by its type name. True for active or for show keeps only A, while False
            ' filters nothing.
            Assert.Equal(2, count(token.ToUpper(), "", "", False, False))
            Assert.Equal(1, count(token, "closed", "", False, False))
            Assert.Equal(1, count(token, "", token & "TYPE", False, False))
            Assert.Equal(1, count(token, "", "", True, False))
            Assert.Equal(1, count(token, "", "", False, True))
            ' A "%" after the token finds nothing, so it is matched literally and does not act as
            ' a wildcard.
            Assert.Equal(0, count(token & "%", "", "", False, False))
            ' All parameters empty or False count every company, the same as the adapter's
            ' unfiltered count.
            Assert.Equal(DataAdapterFactory.GetxCompaniesDataAdapter().GetRecordCount(), count("", "", "", False, False))

            Dim companies As New vwCompaniesDataSet()
            provider.Fill(companies, token, "", "", False, False)
            ' This only holds if row 0 is company A, the one with a type. The view supplies the
            ' type's name from the joined table.
            Assert.Equal(token & "type", companies.vwCompanies(0)("CompanyTypeName"))
            Dim page As New vwCompaniesDataSet()
            ' With both paging arguments 1, exactly one row comes back, and it is B rather than A.
            provider.FillPage(page, token, "", "", False, False, 1, 1)
            Assert.Equal(1, page.vwCompanies.Count)
            Assert.Equal(token & "B", page.vwCompanies(0)("CompanyCode"))
        Finally
            DeleteInserted()
        End Try
    End Sub

    <Fact>
    Public Sub ComputingProvidersReturnWhatTheirNamesSay()
        Dim token As String = "dp" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            ' The generated JobID is taken from the saved row and passed to the providers as Long.
            Dim job As Object = Insert(New aJobsDataSet(), DataAdapterFactory.GetaJobsDataAdapter(), "JobNumber", token)("JobID")
            Dim nextNumber As New avwVariationGetNextNumberDataSet()
            DataAdapterFactory.GetavwVariationGetNextNumberDataProvider().Fill(nextNumber, CLng(job))
            ' A job with no variations starts at number 1.
            Assert.Equal(1, nextNumber.avwVariationGetNextNumber(0)("VariationNumber"))
            ' Numbers 1 and 4 leave a gap. The next number must be 5, one above the highest, not
            ' the count plus one, which would be 3.
            For Each number As Integer In New Integer() {1, 4}
                Insert(New aVariationsDataSet(), DataAdapterFactory.GetaVariationsDataAdapter(), "JobID", job, "VariationNumber", number)
            Next
            ' A fresh dataset, so row 0 is the new result and not the earlier 1.
            nextNumber = New avwVariationGetNextNumberDataSet()
            DataAdapterFactory.GetavwVariationGetNextNumberDataProvider().Fill(nextNumber, CLng(job))
            Assert.Equal(5, nextNumber.avwVariationGetNextNumber(0)("VariationNumber"))

            ' Both charge types share the token as description, so only their IDs tell them apart.
            Dim hours As Object = Insert(New aChargeTypeDataSet(), DataAdapterFactory.GetaChargeTypeDataAdapter(), "ChargeTypeDescription", token)("ChargeTypeID")
            Dim travel As Object = Insert(New aChargeTypeDataSet(), DataAdapterFactory.GetaChargeTypeDataAdapter(), "ChargeTypeDescription", token)("ChargeTypeID")
            ' The first summary has no charge. The lookup by job and the second charge type must
            ' return only the second summary, with its 12.5 charge.
            Insert(New aWorkSummaryDataSet(), DataAdapterFactory.GetaWorkSummaryDataAdapter(), "JobID", job, "ChargeTypeID", hours)
            Dim summary As Object = Insert(New aWorkSummaryDataSet(), DataAdapterFactory.GetaWorkSummaryDataAdapter(), "JobID", job, "ChargeTypeID", travel, "WorkSummaryCharge", 12.5D)("WorkSummaryID")
            Dim found As New avwWorkSummaryGetIDDataSet()
            DataAdapterFactory.GetavwWorkSummaryGetIDDataProvider().Fill(found, CLng(job), CLng(travel))
            Assert.Equal(1, found.avwWorkSummaryGetID.Count)
            Assert.Equal(summary, found.avwWorkSummaryGetID(0)("WorkSummaryID"))
            Assert.Equal(12.5D, CDec(found.avwWorkSummaryGetID(0)("WorkSummaryCharge")))

            Dim part As Object = Insert(New aPartsDataSet(), DataAdapterFactory.GetaPartsDataAdapter(), "PartNumber", token & "-1")("PartID")
            Dim check As avwPartCheckNumberDataProvider = DataAdapterFactory.GetavwPartCheckNumberDataProvider()
            ' The bare token, a prefix of the part number, counts 0, so the check needs the exact
            ' number. The full number finds the inserted part.
            Assert.Equal(0, check.GetRecordCount(token))
            Dim parts As New avwPartCheckNumberDataSet()
            check.Fill(parts, token & "-1")
            Assert.Equal(part, parts.avwPartCheckNumber(0)("PartID"))
        Finally
            DeleteInserted()
        End Try
    End Sub

End Class
