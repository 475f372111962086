' Sets up the composite UI pieces for the xAttachment entity: a work-with work item and a
' selection list that carry the same command set. The work-with item adds its entries one Add call
' at a time, starting with a Tasks entry at the site root. The selection list adds its entries as
' one array, and only when its constructor is asked to. Commands are grouped by site path, either
' Me.Site plus ".Tasks" or Me.Site plus ".Export". Each command is tied to an xAttachment
' operation string such as xAttachment.Select or xAttachment.Delete.
Namespace WorkItems
    ''' <summary>
    ''' Work-with work item over the xAttachmentWorkWith control; all its setup happens in the
    ''' constructor, in the order the entries are added.
    ''' </summary>
    Public Class xAttachmentWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.xAttachmentWorkWith)

        Sub New()
            ' The entity name "xAttachment" matches the prefix of every operation string added
            ' below.
            MyBase.New("xAttachment")

            Dim items As Deklarit.Practices.CompositeUI.UICommandDefinitionContainer
            items = Me.UICommandDefinitionContainer
            'Tasks, Tools
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", _
                          Deklarit.Resources.Resources.Tasks, Me.Site, True))
            ' View is the only entry whose string has two parts: xAttachment.Select and a
            ' "!"-prefixed xAttachment.Update, separated by a semicolon.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                         "View", _
                          Deklarit.Resources.Resources.toolDisplay, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                          Nothing, _
                          "xAttachment.Select;!xAttachment.Update" _
                          ))
            ' Binds Insert to the Insert key. The Copy entry further down reuses the same
            ' xAttachment.Insert string.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                         "Insert", _
                          Deklarit.Resources.Resources.toolInsert, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                          Keys.Insert, _
                          "xAttachment.Insert" _
                          ))

            ' Update has no shortcut key, so Nothing is passed in the key slot.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Update", _
                          Deklarit.Resources.Resources.toolUpdate, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                          Nothing, _
                          "xAttachment.Update" _
                          ))
            ' Binds Delete to the Delete key, tied to the xAttachment.Delete string.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Delete", _
                          Deklarit.Resources.Resources.toolDelete, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                          Keys.Delete, _
                          "xAttachment.Delete" _
                          ))
            ' Copy has its own command but carries the Insert operation string, the same as
            ' Insert.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Copy", _
                          Deklarit.Resources.Resources.toolCopy, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                          Nothing, _
                          "xAttachment.Insert" _
                          ))
            ' Refresh maps to the ReLoad command on F5. This entry, FillAll, Print and ExportExcel
            ' all carry xAttachment.Select.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                         "Refresh", _
                         Deklarit.Resources.Resources.toolRefresh, _
                         Me.Site & ".Tasks", _
                         Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                         Keys.F5, _
                         "xAttachment.Select" _
                         ))
            ' FillAll is bound to F6, next to Refresh on F5.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                       "FillAll", _
                        Deklarit.Resources.Resources.toolLoadAll, _
                        Me.Site & ".Tasks", _
                        Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                        Keys.F6, _
                        "xAttachment.Select" _
                        ))
            ' Keys.Control Or Keys.P merges the Control modifier flag with the P key code, giving
            ' Ctrl+P.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                         "Print", _
                         Deklarit.Resources.Resources.toolPrint, _
                         Me.Site & ".Tasks", _
                         Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                         Keys.Control Or Keys.P, _
                         "xAttachment.Select" _
                         ))
            ' Export has only a name, a caption and Me.Site, with no command. Its name forms the
            ' ".Export" path that ExportExcel uses.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                       "Export", _
                       Deklarit.Resources.Resources.toolExport, _
                       Me.Site))
            ' Placed under Me.Site & ".Export", the path built from the Export entry's name.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                         "ExportExcel", _
                         Deklarit.Resources.Resources.toolExportExcel, _
                         Me.Site & ".Export", _
                         Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, _
                         Nothing, _
                         "xAttachment.Select" _
                         ))
            ' Relationships, like Export and Tasks, gets no command, shortcut key or operation
            ' string.
            items.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                        "Relationships", _
                          Deklarit.Resources.Resources.toolRelations, _
                          Me.Site))

        End Sub

    End Class
    ''' <summary>
    ''' Selection list for xAttachment. It uses the same constructor chain as the xAddresses list:
    ''' parameterless, then two arguments, then three.
    ''' </summary>
    Public Class xAttachmentSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        Sub New()
            ' Creates a new xAttachmentWorkWith control as the filtered view and requests the CRUD
            ' commands.
            MyClass.New(New NetAdvantage.SmartParts.xAttachmentWorkWith, True)
        End Sub

        Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' There is no unfiltered view here; Nothing fills that slot in the three-argument
            ' call.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub


        ''' <summary>
        ''' Main constructor. With addCrudCommands False, no definitions are added here.
        ''' </summary>
        Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                ByVal unfilteredView As System.Windows.Forms.Control, _
                ByVal addCrudCommands As Boolean)
            ' The base constructor call must be the first statement, so Me.Site is read only after
            ' the base is built.
            MyBase.New(filteredView, unfilteredView)

            If addCrudCommands Then
                With Me.UICommandDefinitionContainer
                    ' Adds the same eleven entries, in the same order, as the work-with item
                    ' above, minus its Tasks entry, all in one array.
                    .Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "View", _
                          Deklarit.Resources.Resources.toolDisplay, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                          Nothing, _
                          "xAttachment.Select;!xAttachment.Update" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Insert", _
                          Deklarit.Resources.Resources.toolInsert, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                          Keys.Insert, _
                          "xAttachment.Insert" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Update", _
                          Deklarit.Resources.Resources.toolUpdate, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                          Nothing, _
                          "xAttachment.Update" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Delete", _
                          Deklarit.Resources.Resources.toolDelete, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                          Keys.Delete, _
                          "xAttachment.Delete" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Copy", _
                          Deklarit.Resources.Resources.toolCopy, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                          Nothing, _
                          "xAttachment.Insert" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Refresh", _
                          Deklarit.Resources.Resources.toolRefresh, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                          Keys.F5, _
                          "xAttachment.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "FillAll", _
                          Deklarit.Resources.Resources.toolLoadAll, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                          Keys.F6, _
                          "xAttachment.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Print", _
                          Deklarit.Resources.Resources.toolPrint, _
                          Me.Site & ".Tasks", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                          Keys.Control Or Keys.P, _
                          "xAttachment.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Export", _
                          Deklarit.Resources.Resources.toolExport, _
                          Me.Site), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "ExportExcel", _
                          Deklarit.Resources.Resources.toolExportExcel, _
                          Me.Site & ".Export", _
                          Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, _
                          Nothing, _
                          "xAttachment.Select" _
                          ), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition( _
                          "Relationships", _
                          Deklarit.Resources.Resources.toolRelations, _
                          Me.Site) _
                        })
                End With

            End If

        End Sub

    End Class

End Namespace
