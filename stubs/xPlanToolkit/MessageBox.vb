' Stand-in for the toolkit's message dialog (xPlanToolkit), which can't be had.
Namespace Windows.Form.MessageBox

    Public Class Dialog

        Public Enum Icon
            Warning
            Question
            Information
        End Enum

        ''' <summary>
        ''' Set by a test only: while it has a value, no box is shown, every call answers it and the
        ''' texts asked for are kept in Texts.
        ''' </summary>
        Public Shared TestAnswer As Global.System.Nullable(Of Global.System.Windows.Forms.DialogResult)
        Public Shared ReadOnly Texts As New Global.System.Collections.Generic.List(Of String)

        Public Shared Sub Show(ByVal ex As Global.System.Exception)
            Show(ex.Message, "Errore", Global.System.Windows.Forms.MessageBoxButtons.OK, Icon.Warning)
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons, ByVal icon As Icon) As Global.System.Windows.Forms.DialogResult
            If TestAnswer.HasValue Then
                Texts.Add(text)
                Return TestAnswer.Value
            End If
            Dim boxIcon As Global.System.Windows.Forms.MessageBoxIcon
            Select Case icon
                Case Dialog.Icon.Question : boxIcon = Global.System.Windows.Forms.MessageBoxIcon.Question
                Case Dialog.Icon.Information : boxIcon = Global.System.Windows.Forms.MessageBoxIcon.Information
                Case Else : boxIcon = Global.System.Windows.Forms.MessageBoxIcon.Warning
            End Select
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, boxIcon)
        End Function
    End Class

End Namespace
