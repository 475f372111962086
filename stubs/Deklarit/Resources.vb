' Stands in for the Deklarit run-time library: the captions of its commands and screens.

Namespace Deklarit.Resources

    Public NotInheritable Class Resources

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Tasks() As String
            Get
                Return "Tasks"
            End Get
        End Property

        Public Shared ReadOnly Property [Select]() As String
            Get
                Return "Select "
            End Get
        End Property

        Public Shared ReadOnly Property Workwith() As String
            Get
                Return "Work with "
            End Get
        End Property

        Public Shared ReadOnly Property WorkWithTitle() As String
            Get
                Return "Work with {0}"
            End Get
        End Property

        Public Shared ReadOnly Property [For]() As String
            Get
                Return "for"
            End Get
        End Property

        Public Shared ReadOnly Property Providerfor() As String
            Get
                Return "Provider for"
            End Get
        End Property

        Public Shared ReadOnly Property toolDisplay() As String
            Get
                Return "View"
            End Get
        End Property

        Public Shared ReadOnly Property toolView() As String
            Get
                Return "View"
            End Get
        End Property

        Public Shared ReadOnly Property toolInsert() As String
            Get
                Return "Insert"
            End Get
        End Property

        Public Shared ReadOnly Property toolNew() As String
            Get
                Return "New"
            End Get
        End Property

        Public Shared ReadOnly Property toolUpdate() As String
            Get
                Return "Update"
            End Get
        End Property

        Public Shared ReadOnly Property toolEdit() As String
            Get
                Return "Edit"
            End Get
        End Property

        Public Shared ReadOnly Property toolDelete() As String
            Get
                Return "Delete"
            End Get
        End Property

        Public Shared ReadOnly Property toolCopy() As String
            Get
                Return "Copy"
            End Get
        End Property

        Public Shared ReadOnly Property toolRefresh() As String
            Get
                Return "Refresh"
            End Get
        End Property

        Public Shared ReadOnly Property toolLoadAll() As String
            Get
                Return "Load All"
            End Get
        End Property

        Public Shared ReadOnly Property toolPrint() As String
            Get
                Return "Print"
            End Get
        End Property

        Public Shared ReadOnly Property toolExport() As String
            Get
                Return "Export"
            End Get
        End Property

        Public Shared ReadOnly Property toolExportExcel() As String
            Get
                Return "Export to Excel"
            End Get
        End Property

        Public Shared ReadOnly Property toolExcel() As String
            Get
                Return "Excel"
            End Get
        End Property

        Public Shared ReadOnly Property toolRelations() As String
            Get
                Return "Relationships"
            End Get
        End Property

        Public Shared ReadOnly Property toolSave() As String
            Get
                Return "Save"
            End Get
        End Property

        Public Shared ReadOnly Property toolSaveAndClose() As String
            Get
                Return "Save and Close"
            End Get
        End Property

        Public Shared ReadOnly Property toolSaveAndNew() As String
            Get
                Return "Save and New"
            End Get
        End Property

        Public Shared ReadOnly Property toolClose() As String
            Get
                Return "Close"
            End Get
        End Property

    End Class

End Namespace
