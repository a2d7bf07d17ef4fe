' Stand-in for the VB6 namespace of Microsoft.VisualBasic.Compatibility, which is not on this
' machine: only the members that nsAdjust calls.
Namespace VB6

    <HideModuleName()>
    Public Module Support
        ''' <summary>1440 twips an inch, at 96 pixels an inch.</summary>
        Private Const TwipsPerPixel As Double = 1440 / 96

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixel
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function
    End Module

    ''' <summary>
    ''' The VB6 control array: member controls by index, and one event for all of them, raised with
    ''' the member control as sender.
    ''' </summary>
    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly members As New Dictionary(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return members(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            members(Index) = o
            HookEvents(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each member As KeyValuePair(Of Short, T) In members
                If member.Value Is o Then Return member.Key
            Next
            Throw New ArgumentException("The control is not a member of this array.")
        End Function

        Protected MustOverride Sub HookEvents(ByVal o As T)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)

        Public Event MouseDown As MouseEventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookEvents(ByVal o As Label)
            AddHandler o.MouseDown, Sub(sender, e) RaiseEvent MouseDown(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits ControlArray(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookEvents(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits ControlArray(Of TextBox)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookEvents(ByVal o As TextBox)
        End Sub
    End Class
End Namespace
