Namespace SmartParts
Partial Class avwJobSectionsUserDataGrid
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
     Private components As System.ComponentModel.IContainer

     'NOTE: The following procedure is required by the Windows Form Designer
     'It can be modified using the Windows Form Designer.  
     'Do not modify it using the code editor.
     Private Sub InitializeComponent()
          Me.userControlDataGridavwJobSections = New NetAdvantage.Controls.avwJobSectionsDataGrid
          CType(Me.userControlDataGridavwJobSections, System.ComponentModel.ISupportInitialize).BeginInit()
          Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobSections", -1)
           Dim UltraGridColumnJobSectionID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionID")
           Dim UltraGridColumnJobSectionDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionDescription")
           Dim UltraGridColumnJobSectionSelect As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionSelect")
           Me.SuspendLayout()
           Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
           With UltraGridColumnJobSectionID
               .CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
               .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
               .Header.Caption = StringResources.avwJobSectionsJobSectionIDDescription
               .Width = 112
               Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
               .MaskInput = "{LOC}-nnnnnnnnnnnn"
               .PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
               .Format = ""
               .CellAppearance = Appearance1
           End With
           Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
           With UltraGridColumnJobSectionDescription
               .CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
               .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
               .Header.Caption = StringResources.avwJobSectionsJobSectionDescriptionDescription
               .Width = 296
               .Format = ""
               .CellAppearance = Appearance2
           End With
           Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
           With UltraGridColumnJobSectionSelect
               .CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
               .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
               .Header.Caption = StringResources.avwJobSectionsJobSectionSelectDescription
               .Width = 142
               .Format = ""
               .CellAppearance = Appearance3
           End With
           UltraGridBand1.Columns.Add(UltraGridColumnJobSectionID)
           UltraGridColumnJobSectionID.Header.VisiblePosition = 0
           UltraGridBand1.Columns.Add(UltraGridColumnJobSectionDescription)
           UltraGridColumnJobSectionDescription.Header.VisiblePosition = 1
           UltraGridBand1.Columns.Add(UltraGridColumnJobSectionSelect)
           UltraGridColumnJobSectionSelect.Header.VisiblePosition = 2
           '
           'userControlDataGridavwJobSections
           '
          Me.userControlDataGridavwJobSections.Visible = True
          Me.userControlDataGridavwJobSections.Location = New System.Drawing.Point(0, 0)
          Me.userControlDataGridavwJobSections.Name = "userControlDataGridavwJobSections"
          Me.userControlDataGridavwJobSections.Tag = "aJobSections"
          Me.userControlDataGridavwJobSections.Size = New System.Drawing.Size(512, 324)
          Me.userControlDataGridavwJobSections.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
          Me.userControlDataGridavwJobSections.Dock = System.Windows.Forms.DockStyle.Fill
          Me.userControlDataGridavwJobSections.FillAtStartup = False
          Me.userControlDataGridavwJobSections.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
          AddHandler Me.userControlDataGridavwJobSections.InitializeRow, AddressOf Me.avwJobSectionsUserDataGrid_InitializeRow
          Me.userControlDataGridavwJobSections.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
          Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwJobSections})
          Me.Name = "avwJobSectionsUserDataGrid"
          Me.Size = New System.Drawing.Size(512, 324)
          AddHandler Me.Load, AddressOf Me.avwJobSectionsUserDataGrid_Load
          CType(Me.userControlDataGridavwJobSections, System.ComponentModel.ISupportInitialize).EndInit()
          Me.ResumeLayout(False)

     End Sub
     Private userControlDataGridavwJobSections As NetAdvantage.Controls.avwJobSectionsDataGrid
End Class
End Namespace
