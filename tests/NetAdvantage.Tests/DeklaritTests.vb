Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI
Imports Xunit

''' <summary>The rule the lists' commands rest on: a permission string needs every part and refuses the negated ones.</summary>
Public Class DeklaritTests

    ''' <summary>A user who may only look.</summary>
    Public Class SelectOnly
        Implements IPermissionService

        Public Function IsGranted(ByVal permission As String) As Boolean Implements IPermissionService.IsGranted
            Return permission.EndsWith(".Select")
        End Function
    End Class

    <Fact>
    Public Sub PermissionStringsNeedEveryPartAndRefuseTheNegatedOnes()
        Dim view As New UICommandDefinition("View", "View", "Item.Tasks", DeklaritCommands.View, Nothing, "Item.Select;!Item.Update")
        Dim update As New UICommandDefinition("Update", "Update", "Item.Tasks", DeklaritCommands.Update, Nothing, "Item.Update")
        Dim reader As New WorkItem()
        reader.Services.Add(GetType(IPermissionService), New SelectOnly)
        ' the local user holds every permission, so View gives way to Update
        Dim localUser As New WorkItem()
        Assert.Equal(New Boolean() {False, True, True, False}, New Boolean() {view.IsPermitted(localUser), update.IsPermitted(localUser), view.IsPermitted(reader), update.IsPermitted(reader)})
    End Sub

End Class
