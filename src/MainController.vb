Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Presentation.UI.CompositeUI.Services.UICommands
Imports DeKlarit.Presentation.UI.CompositeUI.commands.Services
Imports DeKlarit.Presentation.UI.Smart.CommandClasses
Imports DeKlarit.Presentation.UI.CompositeUI.Services
Imports DeKlarit.Presentation.UI.Attributes
Imports DeKlarit.Presentation.UI.CompositeUI.viewItems.Services
Imports DeKlarit.Presentation.UI.CompositeUI.commands.Services.SmartPartsCommands

Partial Public Class MainController
    Inherits Microsoft.Practices.CompositeUI.Controller

End Class
