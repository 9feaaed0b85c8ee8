' Stand-in for the WakoTextBoxEx input control, which can't be had here: a TextBox whose back
' colour is OnBackColor while it has the focus and OutBackColor after it loses it.
Namespace WakoTextBoxEx

    Public Class WakoTextBoxEx
        Inherits TextBox

        Public Property OnBackColor As Color = Color.White
        Public Property OutBackColor As Color = Color.White

        Protected Overrides Sub OnEnter(e As EventArgs)
            Me.BackColor = OnBackColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            Me.BackColor = OutBackColor
            MyBase.OnLeave(e)
        End Sub

    End Class

End Namespace
