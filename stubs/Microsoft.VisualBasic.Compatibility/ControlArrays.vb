' Stand-in for the control arrays of the VB6 compatibility library (not to be had here):
' a control's index is kept with it, and the events the forms handle are passed on.
Imports System.ComponentModel

Namespace VB6

    Public MustInherit Class BaseControlArray
        Inherits Component
        Implements ISupportInitialize

        Protected ReadOnly mControls As New Dictionary(Of Short, Control)

        Public Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal Ctrl As Control, ByVal Index As Short)
            If Not mControls.ContainsValue(Ctrl) Then HookEvents(Ctrl)
            mControls(Index) = Ctrl
        End Sub

        Public Function GetIndex(ByVal Ctrl As Control) As Short
            For Each oPair In mControls
                If oPair.Value Is Ctrl Then Return oPair.Key
            Next
            Return -1
        End Function

        Protected Overridable Sub HookEvents(ByVal Ctrl As Control)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the library's LabelArray, which passes on its labels' events such as Click, this stub
    ''' declares no events and hooks none.
    ''' </summary>
    Public Class LabelArray
        Inherits BaseControlArray

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As Label
            Get
                Return mControls(Index)
            End Get
        End Property
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray

        ''' <summary>
        ''' Only TextChanged is passed on here; the library's TextBoxArray also raises its text
        ''' boxes' other events, such as Click and KeyPress.
        ''' </summary>
        Public Event TextChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As TextBox
            Get
                Return mControls(Index)
            End Get
        End Property

        Protected Overrides Sub HookEvents(ByVal Ctrl As Control)
            AddHandler Ctrl.TextChanged, Sub(sender, e) RaiseEvent TextChanged(sender, e)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray

        Public Event CheckStateChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As CheckBox
            Get
                Return mControls(Index)
            End Get
        End Property

        Protected Overrides Sub HookEvents(ByVal Ctrl As Control)
            AddHandler CType(Ctrl, CheckBox).CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

End Namespace
