' Edits one document group's description. A positive id loads the existing description and sets
' the edit title; zero or less sets the insert title. On OK, after a yes/no confirmation, a
' one-row table built from the id and text is passed to Modify or AddNew.
Namespace Forms.Group

    Public Class frmDocumentGroup_Single

#Region " Constructor "

        Public Sub New(ByVal id As Long)

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            With DataPLAN_SDK.Rules.Setting.Common
                ' Casing comes from the shared common setting rather than being fixed on the form.
                txtDescription.CharacterCasing = .CharacterCasing
            End With

            ' Fill reads m_Id, so it must be stored before the branch below.
            m_Id = id

            If m_Id > 0 Then
                Me.Text = "Modifica gruppo..."
                Fill()
            Else
                Me.Text = "Inserimento nuovo gruppo..."
            End If

        End Sub

        Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.Close()
            End If
        End Sub

#End Region

#Region " Private "
        Private Sub Fill()
            Try
                Cursor = Cursors.WaitCursor

                ' Only the first returned row is used.
                With Rules.Common.Document_Group.GetSingle(m_Id, Nothing)(0)
                    txtDescription.Text = .Description
                End With

            Catch ex As Exception
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub
#End Region

#Region " Control "
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Try
                If xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Sei sicuro?", Text, MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Question) = DialogResult.Yes Then
                    Cursor = Cursors.WaitCursor
                    Dim dt As New Data.Common.Document_GroupDataTable
                    Dim dr As Data.Common.Document_GroupRow = dt.NewRow
                    ' CInt is a checked conversion, so an id above the Integer range raises
                    ' OverflowException, which the Catch below reports.
                    dr.Id = CInt(m_Id)
                    dr.Description = txtDescription.Text
                    dt.Rows.Add(dr)
                    If m_Id > 0 Then
                        Rules.Common.Document_Group.Modify(dt, Nothing)
                    Else
                        Rules.Common.Document_Group.AddNew(dt, Nothing)
                    End If
                    ' Setting DialogResult closes the dialog only after the save returns without
                    ' throwing; on error the form stays open.
                    DialogResult = DialogResult.OK
                End If
            Catch ex As Exception
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub
#End Region

#Region " Variable "
        Private m_Id As Long
#End Region

    End Class

End Namespace
