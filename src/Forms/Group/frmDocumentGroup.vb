' Lists document groups in a grid and lets the user add, edit or delete a group, or open the
' documents of the selected one. On load the grid is filled, and the New, Modify and Delete
' buttons are shown only when the user has update permission on the security entity. Each row
' action reads the group id from the first cell of the first selected row. After a successful add,
' edit or delete, Grid_Fill reloads the list. Pressing Escape closes the form.
Imports DocumentLibrary.Rules
Imports DataPLAN_SDK.Rules

Imports xPlanToolkit.Windows.Form
Imports xPlanToolkit.Windows.Form.MessageBox
Imports DataPLAN_SDK.Rules.Security
Imports DataPLAN_SDK.Forms
Namespace Forms.Group
Public Class frmDocumentGroup

  Private Sub frmDocumentGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Grid_Fill()
    ' Only New, Modify and Delete are toggled here, so btnDocument keeps whatever visibility it
    ' already has.
    Dim canUpdate As Boolean = Security.Common.CheckPermission(Security.Common.Entity_Security, Security.Common.PermitionType.Update)
    btnNew.Visible = canUpdate
    btnModify.Visible = canUpdate
    btnDelete.Visible = canUpdate
  End Sub

  Private Sub frm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.Escape Then
      Me.Close()
    End If
  End Sub

#Region "Private Methods"
  ''' <summary>
  ''' RowIndex picks the row to highlight after reloading; the default 0 selects the first row. The
  ''' grid and toolbar are disabled while loading and re-enabled in Finally, even when loading
  ''' fails.
  ''' </summary>
  Private Sub Grid_Fill(Optional ByVal RowIndex As Integer = 0)
    Try
      Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
      DGW.Enabled = False
      tsMain.Enabled = False

      Dim dt As Data.Common.Document_GroupDataTable
      dt = Rules.Common.Document_Group.GetList()
      DGW.DataSource = dt
      ' Selection is skipped on an empty list, so nothing is selected then.
      If DGW.RowCount > 0 Then DGW.Rows(RowIndex).Selected = True

    Catch ex As Exception
      Dialog.Show(ex)
    Finally
      Me.Cursor = System.Windows.Forms.Cursors.Default
      DGW.Enabled = True
      tsMain.Enabled = True
    End Try

  End Sub
#End Region

#Region "Buttons Click"
  Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
    ' Id 0 opens the single-group form for a new group; the grid reloads only when that form
    ' returns OK.
    Dim frm As New frmDocumentGroup_Single(0)
    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
      Grid_Fill()
    End If
    frm.Dispose()
    frm = Nothing
  End Sub


  Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
    Try
      Dim id As Long
      Dim RowIndex As Integer
      If DGW.SelectedRows.Count = 0 Then
        Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Warning)
      Else
        id = CLng(DGW.SelectedRows(0).Cells(0).Value)
        Dim frm As New frmDocumentGroup_Single(id)
        ' The row position is captured before the dialog so the same row is reselected after the
        ' refresh.
        RowIndex = DGW.SelectedRows(0).Index
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
          Grid_Fill(RowIndex)
        End If
        frm.Dispose()
        frm = Nothing
      End If
    Catch ex As Exception
      Dialog.Show(ex)
    End Try
  End Sub

  Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
    Try

      If DGW.SelectedRows.Count = 0 Then
        Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Warning)
      Else
        Dim id As Long
        If Dialog.Show("Sei sicuro?", "Eliminazione...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
          id = CLng(DGW.SelectedRows(0).Cells(0).Value)
          Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
          ' Delete takes the id as an Integer, so the Long read from the cell is narrowed here.
          ' The reload then reselects row 0.
          Rules.Common.Document_Group.Delete(CInt(id), Nothing)
          Grid_Fill()
        End If
      End If

    Catch ex As Exception
      Dialog.Show(ex)
    Finally
      ' Resetting the cursor in Finally means a failed delete does not leave the wait cursor
      ' showing.
      Me.Cursor = System.Windows.Forms.Cursors.Default
    End Try
  End Sub


  Private Sub btnDocument_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDocument.Click
    Dim id As Long
    Try

      If DGW.SelectedRows.Count = 0 Then
        Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Warning)
      Else

        id = CLng(DGW.SelectedRows(0).Cells(0).Value)
        ' The details form is shown modally, and the grid is not reloaded afterwards.
        Dim frm As New frmDocumentGroupDetails(id)
        frm.ShowDialog()
        frm.Dispose()
        frm = Nothing
      End If
    Catch ex As Exception
      Dialog.Show(ex)
    End Try
  End Sub

#End Region
End Class

End Namespace
