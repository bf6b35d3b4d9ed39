' Small stand-in for the Krypton toolkit, written for this program: the check set that makes a
' group of check buttons one choice.

Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' Keeps exactly one of its CheckButtons checked once one is: checking a button unchecks the
    ''' others, and clicking the checked one leaves it checked. CheckedIndex is -1 while none is.
    ''' </summary>
    Public Class KryptonCheckSet
        Inherits Component
        Implements ISupportInitialize

        Private updating As Boolean

        Public Sub New()
            CheckButtons = New CheckButtonCollection(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property CheckButtons As CheckButtonCollection

        Public Property CheckedIndex As Integer
            Get
                For i As Integer = 0 To CheckButtons.Count - 1
                    If CheckButtons(i).Checked Then
                        Return i
                    End If
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < CheckButtons.Count Then
                    CheckButtons(value).Checked = True
                Else
                    updating = True
                    For Each button As KryptonCheckButton In CheckButtons
                        button.Checked = False
                    Next
                    updating = False
                End If
            End Set
        End Property

        Friend Sub ButtonCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If updating Then
                Return
            End If
            Dim changed As KryptonCheckButton = DirectCast(sender, KryptonCheckButton)
            updating = True
            If changed.Checked Then
                For Each button As KryptonCheckButton In CheckButtons
                    If button IsNot changed Then
                        button.Checked = False
                    End If
                Next
            Else
                changed.Checked = True
            End If
            updating = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The buttons of a KryptonCheckSet; adding one puts it under the set.</summary>
    Public Class CheckButtonCollection
        Inherits Collection(Of KryptonCheckButton)

        Private ReadOnly owner As KryptonCheckSet

        Friend Sub New(ByVal owner As KryptonCheckSet)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonCheckButton)
            MyBase.InsertItem(index, item)
            AddHandler item.CheckedChanged, AddressOf owner.ButtonCheckedChanged
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            RemoveHandler Me(index).CheckedChanged, AddressOf owner.ButtonCheckedChanged
            MyBase.RemoveItem(index)
        End Sub
    End Class

End Namespace
