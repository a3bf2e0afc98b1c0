' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray from the VB6 compatibility
' library, which cannot be had here. Only the members the program calls: the designer fills the
' array with SetIndex, the form reads optPayGroup(i), GetIndex(sender) and handles CheckedChanged.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class RadioButtonArray
        Inherits System.ComponentModel.Component

        Private mButtons As New Dictionary(Of Short, RadioButton)

        ' Raised with the radio button as sender when any member's Checked changes.
        Public Event CheckedChanged As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As RadioButton
            Get
                Return mButtons(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As RadioButton, ByVal Index As Short)
            mButtons(Index) = o
            AddHandler o.CheckedChanged, AddressOf Button_CheckedChanged
        End Sub

        Public Function GetIndex(ByVal o As RadioButton) As Short
            For Each pair As KeyValuePair(Of Short, RadioButton) In mButtons
                If pair.Value Is o Then Return pair.Key
            Next
            Throw New ArgumentException("The control is not in the array.")
        End Function

        Private Sub Button_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

End Namespace
