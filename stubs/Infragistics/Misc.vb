' Stands in for the Infragistics controls: the UltraLabel of Infragistics.Win.Misc and its bases,
' a Windows Forms Label whose Appearance sets its colours, text alignment and image.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win

    Public Class UltraControlBase
        Inherits Label

        Private m_StyleSetName As String
        ''' <summary>
        ''' Only stored here; the Infragistics label draws its image at this size.
        ''' </summary>
        Private m_ImageSize As Size

        ''' <summary>The application style's name for the control; it changes nothing here.</summary>
        Public Property StyleSetName() As String
            Get
                Return m_StyleSetName
            End Get
            Set(ByVal value As String)
                m_StyleSetName = value
            End Set
        End Property

        Public Property ImageSize() As Size
            Get
                Return m_ImageSize
            End Get
            Set(ByVal value As Size)
                m_ImageSize = value
            End Set
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.Misc

    Public Class ControlBase
        Inherits UltraControlBase

        Private ReadOnly m_Appearance As New Appearance

        Public Sub New()
            AddHandler m_Appearance.Changed, AddressOf ApplyAppearance
        End Sub

        Public ReadOnly Property Appearance() As Appearance
            Get
                Return m_Appearance
            End Get
        End Property

        Private Sub ApplyAppearance(ByVal sender As Object, ByVal e As EventArgs)
            If Not m_Appearance.ForeColor.IsEmpty Then ForeColor = m_Appearance.ForeColor
            If Not m_Appearance.BackColor.IsEmpty Then BackColor = m_Appearance.BackColor
            TextAlign = m_Appearance.TextAlign(ContentAlignment.TopLeft)
            Image = TryCast(m_Appearance.Image, Image)
            ' Vertical image alignment is fixed at middle here, whereas the Infragistics label
            ' follows the appearance's ImageVAlign.
            ImageAlign = AppearanceBase.ToContentAlignment(m_Appearance.ImageHAlign, VAlign.Middle, _
                                                           ContentAlignment.MiddleCenter)
        End Sub
    End Class

    Public Class AutoSizeControlBase
        Inherits ControlBase
    End Class

    Public Class UltraLabel
        Inherits AutoSizeControlBase
    End Class

End Namespace
