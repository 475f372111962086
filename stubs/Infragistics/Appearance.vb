' Stands in for the Infragistics controls: appearance objects, value lists and the enums of
' Infragistics.Win and Infragistics.Win.UltraWinGrid that the program's designer files set.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Shared

    Public Class SubObjectBase
        Private m_Tag As Object

        Public Property Tag() As Object
            Get
                Return m_Tag
            End Get
            Set(ByVal value As Object)
                m_Tag = value
            End Set
        End Property
    End Class

End Namespace

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default]
        Top
        Middle
        Bottom
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
        Rounded1
        Rounded2
        Rounded4
    End Enum

    ''' <summary>
    ''' A bag of look settings. The control that holds it copies them onto the Windows Forms
    ''' properties that exist (colours, text alignment, image) each time one changes.
    ''' </summary>
    Public MustInherit Class AppearanceBase
        ''' <summary>
        ''' Only six look settings are kept here, whereas the Infragistics Appearance also carries
        ''' others such as BorderColor, BackColor2 and FontData, which this stub lacks.
        ''' </summary>
        Private m_ForeColor As Color = Color.Empty
        Private m_BackColor As Color = Color.Empty
        Private m_TextHAlign As HAlign = HAlign.Default
        Private m_TextVAlign As VAlign = VAlign.Default
        Private m_Image As Object
        Private m_ImageHAlign As HAlign = HAlign.Default

        Public Event Changed As EventHandler

        Public Property ForeColor() As Color
            Get
                Return m_ForeColor
            End Get
            Set(ByVal value As Color)
                m_ForeColor = value
                OnChanged()
            End Set
        End Property

        Public Property BackColor() As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal value As Color)
                m_BackColor = value
                OnChanged()
            End Set
        End Property

        Public Property TextHAlign() As HAlign
            Get
                Return m_TextHAlign
            End Get
            Set(ByVal value As HAlign)
                m_TextHAlign = value
                OnChanged()
            End Set
        End Property

        Public Property TextVAlign() As VAlign
            Get
                Return m_TextVAlign
            End Get
            Set(ByVal value As VAlign)
                m_TextVAlign = value
                OnChanged()
            End Set
        End Property

        Public Property Image() As Object
            Get
                Return m_Image
            End Get
            Set(ByVal value As Object)
                m_Image = value
                OnChanged()
            End Set
        End Property

        Public Property ImageHAlign() As HAlign
            Get
                Return m_ImageHAlign
            End Get
            Set(ByVal value As HAlign)
                m_ImageHAlign = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Function TextAlign(ByVal fallback As ContentAlignment) As ContentAlignment
            Return ToContentAlignment(m_TextHAlign, m_TextVAlign, fallback)
        End Function

        Friend Shared Function ToContentAlignment(ByVal h As HAlign, ByVal v As VAlign, _
                                                  ByVal fallback As ContentAlignment) As ContentAlignment
            If h = HAlign.Default AndAlso v = VAlign.Default Then Return fallback
            Dim column As Integer = 0
            If h = HAlign.Center Then column = 1
            If h = HAlign.Right Then column = 2
            Dim row As Integer = 1
            If v = VAlign.Top Then row = 0
            If v = VAlign.Bottom Then row = 2
            ' ContentAlignment values are bit flags: TopLeft = 1, doubling across then down.
            Return CType(1 << (row * 4 + column), ContentAlignment)
        End Function

        Friend Sub ApplyTo(ByVal style As DataGridViewCellStyle)
            If Not m_ForeColor.IsEmpty Then style.ForeColor = m_ForeColor
            If Not m_BackColor.IsEmpty Then style.BackColor = m_BackColor
            If m_TextHAlign <> HAlign.Default OrElse m_TextVAlign <> VAlign.Default Then
                style.Alignment = CType(TextAlign(Drawing.ContentAlignment.MiddleLeft), DataGridViewContentAlignment)
            End If
        End Sub
    End Class

    Public Class Appearance
        Inherits AppearanceBase
    End Class

    ''' <summary>
    ''' This stub has only the parameterless constructor, whereas the Infragistics ValueListItem can
    ''' also be built directly from a data value and a display text.
    ''' </summary>
    Public Class ValueListItem
        Private m_DataValue As Object
        Private m_DisplayText As String

        Public Property DataValue() As Object
            Get
                Return m_DataValue
            End Get
            Set(ByVal value As Object)
                m_DataValue = value
            End Set
        End Property

        Public Property DisplayText() As String
            Get
                Return m_DisplayText
            End Get
            Set(ByVal value As String)
                m_DisplayText = value
            End Set
        End Property
    End Class

    Public Class ValueList
        Inherits Infragistics.Shared.SubObjectBase

        Private ReadOnly m_Items As New List(Of ValueListItem)

        Public ReadOnly Property ValueListItems() As List(Of ValueListItem)
            Get
                Return m_Items
            End Get
        End Property
    End Class

    ''' <summary>The value lists of a grid layout, by key (keys compare without case).</summary>
    Public Class ValueListsCollection
        Private ReadOnly m_Lists As New Dictionary(Of String, ValueList)(StringComparer.OrdinalIgnoreCase)

        Public Function Exists(ByVal key As String) As Boolean
            Return m_Lists.ContainsKey(key)
        End Function

        Public Function Add(ByVal key As String) As ValueList
            Dim list As New ValueList
            m_Lists.Add(key, list)
            Return list
        End Function

        Public Sub Remove(ByVal key As String)
            m_Lists.Remove(key)
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As ValueList
            Get
                Return m_Lists(key)
            End Get
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid

    Public Enum Activation
        AllowEdit
        ActivateOnly
        NoEdit
        Disabled
    End Enum

    Public Enum ButtonDisplayStyle
        [Default]
        Always
        Never
        OnMouseEnter
        OnCellActivate
        OnRowActivate
        ForEdit
        WhenActivatedOrMouseOver
        WhenRowActive
        WhenUsingStyle
    End Enum

    Public Enum AllowAddNew
        [Default]
        No
        Yes
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortSingle
        SortMulti
        SortMultiBand
    End Enum

    Public Enum ViewStyleBand
        Vertical
        OutlookGroupBy
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
    End Enum

    Public Enum RowLayoutSizing
        [Default]
        None
    End Enum

    Public Enum AllowMultiCellOperation
        [Default]
        None
    End Enum

End Namespace
