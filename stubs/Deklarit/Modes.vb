' Stands in for the Deklarit run-time library: the modes of forms, lists and commands and the
' image numbers of the standard commands.

Namespace Deklarit.Practices.CompositeUI

    ''' <summary>
    ''' The mode a business component form is shown in, and for a command of a form the modes it
    ''' is enabled in (None: always; Update: while the record can be saved; Delete: while it is
    ''' being deleted; EnableInDisplay: once the record is stored).
    ''' </summary>
    Public Enum DeklaritMode
        None
        Insert
        Update
        Delete
        View
        AddDialog
        AddNewLink
        ViewDialog
        EnableInDisplay
    End Enum

    ''' <summary>How a list is shown: to work with its records, or to pick one.</summary>
    Public Enum WorkWithMode
        WorkWith
        [Select]
    End Enum

    ''' <summary>Image numbers of the standard commands (the files also write them as literals).</summary>
    Public Enum DeklaritCommands
        Insert = 0
        Update = 1
        Delete = 2
        ReLoad = 3
        NewRelatedDataUserControl = 3
        Print = 5
        ExportToExcel = 8
        FillAll = 9
        RelatedTable = 11
        Copy = 12
        View = 15
    End Enum

    Public NotInheritable Class ComFunctions

        Private Sub New()
        End Sub

        ''' <summary>The same image numbers as DeklaritCommands.</summary>
        Public Enum HiearchicalOrdersCommand
            INSERT = DeklaritCommands.Insert
            UPDATE = DeklaritCommands.Update
            DELETE = DeklaritCommands.Delete
            REFRESH = DeklaritCommands.ReLoad
            PRINT = DeklaritCommands.Print
            EXPORTEXCEL = DeklaritCommands.ExportToExcel
            RETRIEVEALL = DeklaritCommands.FillAll
            RELATIONS = DeklaritCommands.RelatedTable
            COPY = DeklaritCommands.Copy
            VIEW = DeklaritCommands.View
        End Enum

    End Class

End Namespace
