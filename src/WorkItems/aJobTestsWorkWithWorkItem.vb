Imports Deklarit.Practices.CompositeUI

Imports DeKlarit.Resources.Resources
Imports Bitmaps = DeKlarit.Resources.Resources
Imports NetAdvantage.SmartParts
Imports System.Windows.Forms

Namespace WorkItems
    ''' <summary>
    ''' Browse list for aJobTests records. The base is given the key "aJobTests", which matches the
    ''' prefix of every permission string below.
    ''' </summary>
    Public Class aJobTestsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of aJobTestsWorkWith)

        ''' <summary>
        ''' Sets up the command set for one browse list. VB requires MyBase.New to be the first
        ''' statement, so Me.Site and Me.UICommandDefinitionContainer are read only after the base
        ''' constructor has run with the entity key.
        ''' </summary>
        Public Sub New()
            ' The key passed here and the "aJobTests." prefix in each permission string below are
            ' separate literals. Renaming the entity means editing all of them together; otherwise
            ' the commands would be gated on permissions for a different name than the one the
            ' base was given.
            MyBase.New("aJobTests")

            ' Every command is registered in a single Add call, in the order written. As a worked
            ' path, if Me.Site were "Main", the task commands would hang under "Main.Tasks" and
            ' ExportExcel under "Main.Export". Shortcuts come from the Keys flags enum: Keys.P Or
            ' Keys.Control sets the Control modifier bit on the P key code, giving Ctrl+P, and
            ' Nothing leaves a command with no shortcut. The parents use two different constructor
            ' forms: Tasks takes a single True, while Export and Relationships take False, True.
            ' Any new parent should copy the form of the existing parent it resembles.
            With Me.UICommandDefinitionContainer

                ' "Tasks" is the parent entry at Me.Site. The task commands reach it through the
                ' Me.Site + ".Tasks" path, just as ExportExcel reaches "Export" through ".Export".
                ' Renaming a parent without changing its children's paths detaches them. This
                ' command set mirrors aJobTestsSelectionListWorkItem, so keep the two in step.
                ' Copy needs Insert, and View pairs Select with a "!"-prefixed Update.
                .Add(New UICommandDefinition("Tasks", Bitmaps.Tasks, Me.Site, True), _
                     New UICommandDefinition( _
                     "View", _
                      Bitmaps.toolDisplay, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.View, _
                      Nothing, _
                      "aJobTests.Select;!aJobTests.Update"), _
                     New UICommandDefinition( _
                     "Insert", _
                      Bitmaps.toolInsert, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Insert, _
                      Keys.Insert, _
                      "aJobTests.Insert"), _
                      New UICommandDefinition( _
                      "Update", _
                      Bitmaps.toolUpdate, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Update, _
                      Nothing, _
                      "aJobTests.Update"), _
                     New UICommandDefinition( _
                      "Delete", _
                       Bitmaps.toolDelete, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.Delete, _
                       Keys.Delete, _
                      "aJobTests.Delete"), _
                      New UICommandDefinition( _
                       "Copy", _
                      Bitmaps.toolCopy, _
                        Me.Site + ".Tasks", _
                        DeklaritCommands.Copy, _
                        Nothing, _
                       "aJobTests.Insert"), _
                     New UICommandDefinition( _
                       "Refresh", _
                       Bitmaps.toolRefresh, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.ReLoad, _
                       Keys.F5, _
                      "aJobTests.Select"), _
                      New UICommandDefinition( _
                      "FillAll", _
                       Bitmaps.toolLoadAll, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.FillAll, _
                       Keys.F6, _
                        "aJobTests.Select"), _
                      New UICommandDefinition( _
                       "Print", _
                       Bitmaps.toolPrint, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.Print, _
                       Keys.P Or Keys.Control, _
                      "aJobTests.Select"), _
                      New UICommandDefinition( _
                         "Export", _
                         Bitmaps.toolExport, _
                         Me.Site, _
                         False, _
                         True), _
                      New UICommandDefinition( _
                         "ExportExcel", _
                         Bitmaps.toolExportExcel, _
                         Me.Site + ".Export", _
                         DeklaritCommands.ExportToExcel, _
                          Nothing, _
                       "aJobTests.Select"), _
                      New UICommandDefinition( _
                      "Relationships", _
                       Bitmaps.toolRelations, _
                       Me.Site, _
                       False, _
                       True))

            End With

        End Sub
    End Class
End Namespace
