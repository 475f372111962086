Namespace SmartParts
Partial Class aJobSectionsUserDataGrid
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
    Private userControlDataGridaJobSections As NetAdvantage.Controls.aJobSectionsDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridaJobSections = New NetAdvantage.Controls.aJobSectionsDataGrid()
        CType(Me.userControlDataGridaJobSections, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobSections", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionDescription")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionSelect")
        Me.SuspendLayout()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn1
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aJobSectionsJobSectionIDDescription
        UltraGridColumn1.Width = 112
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Hidden = True
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn2
        '
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aJobSectionsJobIDDescription
        UltraGridColumn2.Width = 99
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn3
        '
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aJobSectionsJobSectionDescriptionDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance3
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn4
        '
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aJobSectionsJobSectionSelectDescription
        UltraGridColumn4.Width = 142
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance4
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 3
        '
        'userControlDataGridaJobSections
        '
        Me.userControlDataGridaJobSections.Visible = True
        Me.userControlDataGridaJobSections.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaJobSections.Name = "userControlDataGridaJobSections"
        Me.userControlDataGridaJobSections.Tag = "aJobSections"
        Me.userControlDataGridaJobSections.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaJobSections.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaJobSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobSections.FillAtStartup = False
        Me.userControlDataGridaJobSections.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaJobSections.InitializeRow, AddressOf Me.aJobSectionsUserDataGrid_InitializeRow
        Me.userControlDataGridaJobSections.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aJobSectionsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaJobSections})
        Me.Name = "aJobSectionsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aJobSectionsUserDataGrid_Load
        CType(Me.userControlDataGridaJobSections, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
