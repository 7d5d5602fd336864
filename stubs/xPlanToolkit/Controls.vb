' Stand-in for the toolkit's edit controls (xPlanToolkit), which can't be had: the WinForms controls
' with a back colour of their own while they have the focus.
Imports Color = System.Drawing.Color

Namespace Windows.Form

    Public Class ComboBox
        Inherits Global.System.Windows.Forms.ComboBox

        Public Property BackColor_OnEnter As Color = Color.White
        Public Property BackColor_OnLeave As Color = Color.White

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            BackColor = BackColor_OnEnter
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            BackColor = BackColor_OnLeave
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class TextBox
        Inherits Global.System.Windows.Forms.TextBox

        Public Property BackColor_OnEnter As Color = Color.White
        Public Property BackColor_OnLeave As Color = Color.White
        Public Property ForeColorOnEmpty As Color = Color.Gray
        Public Property TextOnEmpty As String = String.Empty

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            BackColor = BackColor_OnEnter
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            BackColor = BackColor_OnLeave
            MyBase.OnLeave(e)
        End Sub
    End Class

End Namespace
