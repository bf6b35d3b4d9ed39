' Small stand-in for the Krypton toolkit, written for this program: the context menu and its
' items, as a Windows Forms ContextMenuStrip of menu items.

Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonContextMenu
        Inherits ContextMenuStrip

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>A menu entry; its Items are the entries of its submenu.</summary>
    Public Class KryptonContextMenuItemBase
        Inherits ToolStripMenuItem

        Public Property ExtraText As String = ""

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
    End Class

    Public Class KryptonContextMenuLinkLabel
        Inherits KryptonContextMenuItemBase
    End Class

    Public Class KryptonContextMenuCheckButton
        Inherits KryptonContextMenuItemBase

        Public Sub New()
            CheckOnClick = True
        End Sub
    End Class

    Public Class KryptonContextMenuRadioButton
        Inherits KryptonContextMenuItemBase

        Public Sub New()
            CheckOnClick = True
        End Sub
    End Class

End Namespace
