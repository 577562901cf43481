' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is
' not on this machine: only the members that RDAQ calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        Public Function FontChangeBold(ByVal currentFont As Font, ByVal bold As Boolean) As Font
            If bold Then Return New Font(currentFont, currentFont.Style Or FontStyle.Bold)
            Return New Font(currentFont, currentFont.Style And Not FontStyle.Bold)
        End Function

        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Return Strings.Format(expression, style)
        End Function
    End Module

    ''' <summary>
    ''' A string that holds at most the number of characters it was made with.
    ''' </summary>
    Public Class FixedLengthString
        Private ReadOnly maxChars As Integer
        Private text As String = ""

        Public Sub New(ByVal maxChars As Integer)
            Me.maxChars = maxChars
        End Sub

        Public Property Value As String
            Get
                Return text
            End Get
            Set(ByVal value As String)
                text = Left(value, maxChars)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A control array: the member controls of one kind, each filed under its index.
    ''' </summary>
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly members As New Dictionary(Of Short, T)

        Protected Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return members(index)
            End Get
        End Property

        Public Sub SetIndex(ByVal member As T, ByVal index As Short)
            members(index) = member
            Hook(member)
        End Sub

        Public Function GetIndex(ByVal member As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In members
                If pair.Value Is member Then Return pair.Key
            Next
            Return -1
        End Function

        ' Passes the member's events on with the member as sender.
        Protected Overridable Sub Hook(ByVal member As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' This stub passes on only MouseUp from its member buttons, while the compatibility library's
    ''' ButtonArray also raises Click and the other control events for its members.
    ''' </summary>
    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Event MouseUp As MouseEventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal member As Button)
            AddHandler member.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Event CheckedChanged As EventHandler
        Public Event MouseUp As MouseEventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal member As RadioButton)
            AddHandler member.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
            AddHandler member.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' This stub passes on none of its members' events, unlike the compatibility library's
    ''' LabelArray, which raises Click and the other label events.
    ''' </summary>
    Public Class LabelArray
        Inherits BaseControlArray(Of Label)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace
