Imports Microsoft.Practices.CompositeUI.SmartParts
Namespace SmartParts
Partial Class aJobSectionsWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobSectionsWorkWith))
        Me.userControlDataGridaJobSections = New NetAdvantage.SmartParts.aJobSectionsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaJobSections
        '
        Me.userControlDataGridaJobSections.Name = "userControlDataGridaJobSections"
        Me.userControlDataGridaJobSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobSections.DockPadding.All = 5
        Me.userControlDataGridaJobSections.FillAtStartup = False
        Me.userControlDataGridaJobSections.TabIndex = 6
        Me.userControlDataGridaJobSections.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaJobSections.DataGrid
        '
        'aJobSectionsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaJobSections)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobSectionsWorkWith"
        Me.Text = "Work With aJobSections"
        AddHandler Me.Load, AddressOf Me.aJobSectionsWorkWith_Load

        Me.ResumeLayout(False)

    End Sub
    Private WithEvents userControlDataGridaJobSections As aJobSectionsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
End Class
End Namespace
