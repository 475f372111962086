Namespace SmartParts
    Partial Public Class aWeldsWorkWith
        Inherits System.Windows.Forms.UserControl

#Region "Winform Designer generated code"
        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub


        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldsWorkWith))
            Me.userControlDataGridaWelds = New aWeldsUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaWelds
            '
            Me.userControlDataGridaWelds.Name = "userControlDataGridaWelds"
            Me.userControlDataGridaWelds.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaWelds.DockPadding.All = 5
            Me.userControlDataGridaWelds.FillAtStartup = False
            Me.userControlDataGridaWelds.TabIndex = 6
            Me.userControlDataGridaWelds.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaWelds.DataGrid
            '
            'aWeldsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaWelds)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aWeldsWorkWith"
            Me.Text = "Work With aWelds"
            AddHandler Me.Load, AddressOf Me.aWeldsWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

#End Region

        Private WithEvents userControlDataGridaWelds As aWeldsUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    End Class
End Namespace
