' Stand-in for the host SDK's controls and base form (DataPLAN_SDK), which can't be had: the WinForms
' controls, and a search strip of labelled text boxes.
Namespace Controls

    Public Class Button
        Inherits Global.System.Windows.Forms.Button
    End Class

    Public Class ToolStrip
        Inherits Global.System.Windows.Forms.ToolStrip

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
        End Sub
    End Class

    Public Class StatusStrip
        Inherits Global.System.Windows.Forms.StatusStrip
    End Class

End Namespace

Namespace Controls.SearchGrid

    Public Class Item
        Public Property FieldValue As String
    End Class

    ''' <summary>One labelled text box for each item; Enter in a box raises FilterChanged with every item's value.</summary>
    Public Class SearchGrid
        Inherits UserControl

        Private ReadOnly m_Items As New List(Of Item)
        Private ReadOnly m_Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .BackColor = Color.Transparent}

        Public Event FilterChanged(ByVal items As List(Of Item))

        Public Sub New()
            Controls.Add(m_Panel)
        End Sub

        Public Sub InsertItem(ByVal caption As String, ByVal fieldName As String, ByVal fieldValue As String, ByVal format As xPlanToolkit.Drawing.Format.Common.Value, ByVal source As Object, ByVal mask As String, ByVal visible As Boolean)
            Dim item As New Item With {.FieldValue = fieldValue}
            m_Items.Add(item)
            Dim box As New Global.System.Windows.Forms.TextBox With {.Text = fieldValue, .Width = 150, .Tag = item, .Visible = visible}
            AddHandler box.KeyDown, AddressOf Box_KeyDown
            m_Panel.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Visible = visible, .Anchor = AnchorStyles.Left})
            m_Panel.Controls.Add(box)
        End Sub

        Private Sub Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Return
            e.SuppressKeyPress = True
            For Each box As Global.System.Windows.Forms.TextBox In m_Panel.Controls.OfType(Of Global.System.Windows.Forms.TextBox)()
                CType(box.Tag, Item).FieldValue = box.Text
            Next
            RaiseEvent FilterChanged(m_Items)
        End Sub
    End Class

End Namespace

Namespace Forms

    Public Class frmBase
        Inherits Form
    End Class

End Namespace
