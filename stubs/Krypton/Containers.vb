' Small stand-in for the Krypton toolkit, written for this program: panels, groups with a heading,
' and the split container whose two sides are KryptonPanels.

Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The inside of a KryptonGroup or KryptonHeaderGroup, where its controls go.</summary>
    Public Class KryptonGroupPanel
        Inherits KryptonPanel
    End Class

    ''' <summary>A bordered group; its controls go in Panel.</summary>
    Public Class KryptonGroup
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Panel = New KryptonGroupPanel
            Controls.Add(Panel)
        End Sub

        Public ReadOnly Property Panel As KryptonGroupPanel
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle

        ''' <summary>Where the Panel goes: inside the border.</summary>
        Protected Overridable Function PanelBounds() As Rectangle
            Return New Rectangle(1, 1, Math.Max(0, Width - 2), Math.Max(0, Height - 2))
        End Function

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Panel.Bounds = PanelBounds()
        End Sub

        ''' <summary>A size set while layout is suspended (the designer's ResumeLayout(False)) still reaches the Panel.</summary>
        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            Panel.Bounds = PanelBounds()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A group with a primary heading above its Panel and, unless HeaderVisibleSecondary is False,
    ''' a secondary one below it. Each shows its image, heading and description.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits KryptonGroup

        Private secondaryVisible As Boolean = True

        Public Sub New()
            ValuesPrimary = New HeaderValues(AddressOf HeadersChanged)
            ValuesSecondary = New HeaderValues(AddressOf HeadersChanged)
            ValuesSecondary.Heading = "Description"
        End Sub

        Public ReadOnly Property ValuesPrimary As HeaderValues
        Public ReadOnly Property ValuesSecondary As HeaderValues
        Public Property HeaderStylePrimary As HeaderStyle
        Public Property HeaderPositionPrimary As VisualOrientation
        Public ReadOnly Property ButtonSpecs As New List(Of ButtonSpecHeaderGroup)
        Public ReadOnly Property StateCommon As New PaletteHeaderGroup

        Public Property HeaderVisibleSecondary As Boolean
            Get
                Return secondaryVisible
            End Get
            Set(ByVal value As Boolean)
                secondaryVisible = value
                HeadersChanged()
            End Set
        End Property

        Private Sub HeadersChanged()
            PerformLayout()
            Invalidate()
        End Sub

        Private Function HeaderHeight(ByVal values As HeaderValues) As Integer
            Dim height As Integer = Font.Height + 8
            If values.Image IsNot Nothing Then
                height = Math.Max(height, values.Image.Height + 4)
            End If
            Return height
        End Function

        Private Function SecondaryHeight() As Integer
            If secondaryVisible Then
                Return HeaderHeight(ValuesSecondary)
            End If
            Return 1
        End Function

        ''' <summary>The Panel fills what the headers leave.</summary>
        Protected Overrides Function PanelBounds() As Rectangle
            If ValuesPrimary Is Nothing Then
                Return MyBase.PanelBounds()     ' laid out by the base constructor, before the headers exist
            End If
            Dim top As Integer = HeaderHeight(ValuesPrimary)
            Return New Rectangle(1, top, Math.Max(0, Width - 2), Math.Max(0, Height - top - SecondaryHeight()))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            DrawHeader(e.Graphics, New Rectangle(0, 0, Width, HeaderHeight(ValuesPrimary)), ValuesPrimary, SystemColors.ActiveCaption, SystemColors.ActiveCaptionText)
            If secondaryVisible Then
                Dim height As Integer = SecondaryHeight()
                DrawHeader(e.Graphics, New Rectangle(0, Me.Height - height, Width, height), ValuesSecondary, SystemColors.ControlLight, SystemColors.ControlText)
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Sub DrawHeader(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal values As HeaderValues, ByVal back As Color, ByVal fore As Color)
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, bounds)
            End Using
            Dim x As Integer = bounds.X + 4
            If values.Image IsNot Nothing Then
                g.DrawImage(values.Image, x, bounds.Y + (bounds.Height - values.Image.Height) \ 2, values.Image.Width, values.Image.Height)
                x += values.Image.Width + 4
            End If
            Dim flags As TextFormatFlags = TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Using bold As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(g, values.Heading, bold, New Rectangle(x, bounds.Y, Math.Max(0, bounds.Right - x), bounds.Height), fore, flags)
                x += TextRenderer.MeasureText(g, values.Heading, bold, Size.Empty, flags).Width + 4
            End Using
            TextRenderer.DrawText(g, values.Description, Font, New Rectangle(x, bounds.Y, Math.Max(0, bounds.Right - x), bounds.Height), fore, flags)
        End Sub
    End Class

    ''' <summary>One side of a KryptonSplitContainer.</summary>
    Public Class KryptonSplitterPanel
        Inherits KryptonPanel
    End Class

    ''' <summary>
    ''' A Windows Forms SplitContainer whose Panel1 and Panel2 are KryptonSplitterPanels, each
    ''' filling its side; the splitter, distances, orientation, collapsing and ISupportInitialize
    ''' are the base's.
    ''' </summary>
    Public Class KryptonSplitContainer
        Inherits SplitContainer

        Public Sub New()
            Panel1 = New KryptonSplitterPanel With {.Dock = DockStyle.Fill}
            Panel2 = New KryptonSplitterPanel With {.Dock = DockStyle.Fill}
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
        End Sub

        Public Shadows ReadOnly Property Panel1 As KryptonSplitterPanel
        Public Shadows ReadOnly Property Panel2 As KryptonSplitterPanel
        Public Property ContainerBackStyle As PaletteBackStyle
        Public Property SeparatorStyle As SeparatorStyle
    End Class

End Namespace
