' Small stand-in for the Krypton toolkit, written for this program: the values a control shows
' (text, extra text, image), the headings of a header, and the buttons a header may carry.

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' The Values of a label, check box, radio button or button. Text and Image are the control's
    ''' own Text and Image; ExtraText is shown only while Text is empty (a button labelled by it alone).
    ''' </summary>
    Public Class ContentValues
        Private ReadOnly owner As Control

        Public Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Private extra As String = ""

        Public Property ExtraText As String
            Get
                Return extra
            End Get
            Set(ByVal value As String)
                extra = value
                If owner.Text = "" Then
                    owner.Text = value
                End If
            End Set
        End Property

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = If(String.IsNullOrEmpty(value), extra, value)
            End Set
        End Property

        Public Property Image As Image
            Get
                If TypeOf owner Is ButtonBase Then
                    Return DirectCast(owner, ButtonBase).Image
                End If
                Return DirectCast(owner, Label).Image
            End Get
            Set(ByVal value As Image)
                If TypeOf owner Is ButtonBase Then
                    DirectCast(owner, ButtonBase).Image = value
                Else
                    DirectCast(owner, Label).Image = value
                End If
            End Set
        End Property
    End Class

    Public Class ButtonValues
        Inherits ContentValues

        Public Sub New(ByVal owner As ButtonBase)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property ImageStates As New ButtonImageStates
    End Class

    ''' <summary>Images for the pressed and checked states: kept, the button shows Values.Image.</summary>
    Public Class ButtonImageStates
        Public ImagePressed, ImageCheckedNormal, ImageCheckedPressed, ImageCheckedTracking As Image
    End Class

    ''' <summary>Heading, description and image of a header; the owner redraws when they change.</summary>
    Public Class HeaderValues
        Private ReadOnly changed As Action
        Private headingText As String = ""
        Private descriptionText As String = ""
        Private headerImage As Image

        Public Sub New()
        End Sub

        Public Sub New(ByVal changed As Action)
            Me.changed = changed
        End Sub

        Public Property Heading As String
            Get
                Return headingText
            End Get
            Set(ByVal value As String)
                headingText = value
                changed?.Invoke()
            End Set
        End Property

        Public Property Description As String
            Get
                Return descriptionText
            End Get
            Set(ByVal value As String)
                descriptionText = value
                changed?.Invoke()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return headerImage
            End Get
            Set(ByVal value As Image)
                headerImage = value
                changed?.Invoke()
            End Set
        End Property

        ''' <summary>Which page text a navigator's heading takes: it always shows the page's Text.</summary>
        Public Property MapHeading As Navigator.MapKryptonPageText
    End Class

    ''' <summary>A button of a header (close, context, next, previous or one of ButtonSpecs).</summary>
    Public Class ButtonSpec
        Inherits Component

        Public Property Text As String = ""
        Public Property ExtraText As String = ""
        Public Property Image As Image
        Public Property UniqueName As String = ""
    End Class

    ''' <summary>A button on a header group's header: kept, and not drawn.</summary>
    Public Class ButtonSpecHeaderGroup
        Inherits ButtonSpec

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Checked As ButtonCheckState
        Public Property Style As PaletteButtonStyle
        Public Property Type As PaletteButtonSpecStyle
    End Class

End Namespace
