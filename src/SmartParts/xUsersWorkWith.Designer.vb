Namespace SmartParts

Partial Class xUsersWorkWith
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridxUsers As xUsersUserDataGrid

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    '''     Required method for Designer support - do not modify
    '''     the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xUsersWorkWith))
        Me.userControlDataGridxUsers = New NetAdvantage.SmartParts.xUsersUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxUsers
        '
        Me.userControlDataGridxUsers.Name = "userControlDataGridxUsers"
        Me.userControlDataGridxUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxUsers.DockPadding.All = 5
        Me.userControlDataGridxUsers.FillAtStartup = False
        Me.userControlDataGridxUsers.TabIndex = 6
        Me.userControlDataGridxUsers.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxUsers.DataGrid
        '
        'xUsersWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxUsers)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xUsersWorkWith"
        Me.Text = "Work With xUsers"

        AddHandler Me.Load, AddressOf Me.xUsersWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
