Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

''' <summary>The Infragistics stand-in: grid, editors, Excel export and printing over bound data.</summary>
Public Class InfragisticsTests

    Private Shared Function ChargeTypes() As DataTable
        Dim table As New DataTable("aChargeType")
        table.Columns.Add("ChargeTypeID", GetType(Integer))
        table.Columns.Add("ChargeTypeDescription", GetType(String))
        table.Columns.Add("ChargeTypeRate", GetType(Decimal))
        table.Rows.Add(1, "Welding", 12.5D)
        table.Rows.Add(2, "Cutting", 8D)
        Return table
    End Function

    ''' <summary>A grid laid out the way the user data grid designers do it, bound on a form.</summary>
    Private Shared Function BoundGrid(ByVal form As Form, ByVal table As DataTable) As UltraGrid
        Dim grid As New UltraGrid
        Dim band As New UltraGridBand("aChargeType", -1)
        Dim id As New UltraGridColumn("ChargeTypeID")
        Dim description As New UltraGridColumn("ChargeTypeDescription")
        Dim rate As New UltraGridColumn("ChargeTypeRate")
        id.Hidden = True
        description.Header.Caption = "Description"
        rate.Header.Caption = "Rate"
        rate.Format = "F2"
        band.Columns.Add(description)
        description.Header.VisiblePosition = 1
        band.Columns.Add(rate)
        rate.Header.VisiblePosition = 0
        band.Columns.Add(id)
        grid.DisplayLayout.BandsSerializer.Add(band)
        form.Controls.Add(grid)
        grid.DataSource = table.DefaultView
        Return grid
    End Function

    <Fact>
    Public Sub GridShowsTheBandLayoutAndRaisesAfterRowActivate()
        Using form As New Form
            Dim grid As UltraGrid = BoundGrid(form, ChargeTypes())
            Dim shown As String() = (From column As DataGridViewColumn In grid.Columns _
                                     Where column.Visible Select column.HeaderText).ToArray()
            Assert.Equal(New String() {"Rate", "Description"}, shown)
            Assert.Equal(2, grid.Rows.Count)

            Dim activated As Integer = 0
            AddHandler grid.AfterRowActivate, Sub(sender, e) activated += 1
            grid.Rows(1).Activate()
            Assert.Equal(1, activated)
            Assert.Equal("Cutting", CType(grid.ActiveRow.ListObject, DataRowView)("ChargeTypeDescription"))
        End Using
    End Sub

End Class
