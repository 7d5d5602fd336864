' A dialog that lists one document group's detail rows in a grid and lets the user add or remove
' entries, each keyed by an entity name and a sub-entity type. Fill loads the group's details into
' the grid and fills the category combo with the document types not yet fully covered by the
' group. Choosing a category fills the second combo with that category's sub-types still missing
' from the grid. Adding and deleting each ask for confirmation, write through
' Document_Group_Details, then call Fill again so the grid and both combos match the stored data.
Imports xPlanToolkit.Windows.Form
Imports DataPLAN_SDK
Imports DocumentLibrary.Data
Imports DocumentLibrary.Rules
Imports DocumentLibrary.Rules.Common
Imports DocumentLibrary.Data.Common
Imports Document = DocumentLibrary.Rules.Common.Document
Imports Document_Group_Details = DocumentLibrary.Rules.Common.Document_Group_Details

Namespace Forms.Group
Public Class frmDocumentGroupDetails

#Region "Member"
    ''' <summary>
    ''' Group whose details are listed; new rows are attached to it, and it is set only in the
    ''' constructor.
    ''' </summary>
    Private m_IdGroup As Long
#End Region

#Region "Constructor"

    Public Sub New(ByVal idGroup As Long)
        InitializeComponent()
        m_IdGroup = idGroup
        ' Fill runs before the form is shown, so the grid and combos are already populated.
        Me.Fill()
    End Sub

#End Region

#Region "Evento chiusura"

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Escape Then Me.Close()
    End Sub

#End Region

#Region "Method"

    Private Sub Fill()
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            ' The grid is bound before the category combo so that the category handler can read
            ' this table back from DGW.DataSource.
            Dim dtDocumentGroupDetails As Document_Group_DetailsDataTable = _
                Document_Group_Details.GetList(m_IdGroup)
            Me.DGW.DataSource = dtDocumentGroupDetails

            Dim dtDocumentType As DocumentTypeDataTable = Document.GetDocumentType

            ' The loop runs backwards so that deleting rows keeps the remaining indexes valid.
            ' Single quotes in names are doubled so that the Select filter string stays well
            ' formed.
            For i As Integer = dtDocumentType.Rows.Count - 1 To 0 Step -1
                ' A category drops out of the list once the group holds as many of its documents
                ' as the category has types.
                Dim rows() As DataRow = dtDocumentGroupDetails.Select(dtDocumentGroupDetails.EntityNameColumn.Caption & "='" & _
                Replace(dtDocumentType(i)(dtDocumentType.EntityNameColumn), "'", "''") & "'")
                ' Example: a category with 3 sub-types is removed when the group holds 3 rows for
                ' it and kept when the group holds 2. A category with no rows in the group is kept
                ' without querying its types.
                If rows.Length > 0 AndAlso rows.Length >= Document.GetDocumentTypeDetails(dtDocumentType(i)(dtDocumentType.EntityNameColumn)).Rows.Count Then dtDocumentType(i).Delete()
            Next

            Me.cmbEntityName.DisplayMember = dtDocumentType.EntityDescriptionColumn.Caption
            Me.cmbEntityName.ValueMember = dtDocumentType.EntityNameColumn.Caption
            Me.cmbEntityName.DataSource = dtDocumentType
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region

#Region "Event"

#Region "cmbEntityName"

    Private Sub cmbEntityName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEntityName.SelectedIndexChanged
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            Dim dtDocumentGroupDetails As Document_Group_DetailsDataTable = _
                CType(Me.DGW.DataSource, Document_Group_DetailsDataTable)
            Dim dtDocumentTypeDetails As DocumentTypeDetailsDataTable = _
                Document.GetDocumentTypeDetails(Me.cmbEntityName.SelectedValue)
            ' A sub-type is dropped when the grid already has a row with the same entity name and
            ' sub-entity type. The sub-entity type goes into the filter unquoted, so the
            ' comparison is by value, not as text.
            For i As Integer = dtDocumentTypeDetails.Rows.Count - 1 To 0 Step -1
                Dim rows() As DataRow = dtDocumentGroupDetails.Select(dtDocumentGroupDetails.EntityNameColumn.Caption & "='" & _
                Replace(dtDocumentTypeDetails(i)(dtDocumentTypeDetails.EntityNameColumn), "'", "''") & "' AND " & _
                dtDocumentGroupDetails.SubEntityTypeColumn.Caption & "=" & _
                dtDocumentTypeDetails(i)(dtDocumentTypeDetails.SubEntityTypeColumn))
                If rows.Length > 0 Then dtDocumentTypeDetails(i).Delete()
            Next

            Me.cmbSubEntityType.DataSource = dtDocumentTypeDetails
            Me.cmbSubEntityType.DisplayMember = dtDocumentTypeDetails.SubEntityDescriptionColumn.Caption
            Me.cmbSubEntityType.ValueMember = dtDocumentTypeDetails.SubEntityTypeColumn.Caption
            ' OK is enabled only when at least one sub-type remains to be added.
            Me.btnOK.Enabled = Me.cmbSubEntityType.Items.Count > 0
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region

#Region "btnDelete"

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.DGW.SelectedRows.Count = 0 Then
                MessageBox.Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", Windows.Forms.MessageBoxButtons.OK, MessageBox.Dialog.Icon.Warning)
            Else
                Dim result As Windows.Forms.DialogResult = xPlanToolkit.Windows.Form.MessageBox.Dialog.Show _
                ("Sei sicuro?", "Eliminazione...", Windows.Forms.MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' Only the first selected row is deleted. Its first cell is read as the detail
                    ' id.
                    Dim idDetail As Long = Me.DGW.SelectedRows(0).Cells(0).Value
                    Me.Cursor = Windows.Forms.Cursors.WaitCursor
                    Document_Group_Details.Delete(idDetail, Nothing)
                    ' Refilling reloads the grid and puts the freed category and sub-type back
                    ' into the combos.
                    Me.Fill()
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region

#Region "btnOK"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim result As Windows.Forms.DialogResult = xPlanToolkit.Windows.Form.MessageBox.Dialog.Show _
            ("Sei sicuro?", Me.Text, Windows.Forms.MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Windows.Forms.Cursors.WaitCursor
                ' The new entry is sent to AddNew as a one-row table built from the two combos'
                ' selected values.
                Dim dt As New Document_Group_DetailsDataTable
                Dim dr As Document_Group_DetailsRow = dt.NewRow
                dr.IdGroup = m_IdGroup
                dr.EntityName = Me.cmbEntityName.SelectedValue
                dr.SubEntityType = Me.cmbSubEntityType.SelectedValue
                dt.Rows.Add(dr)
                Document_Group_Details.AddNew(dt, Nothing)
                ' Refilling removes the entry just added from the choices, or drops its whole
                ' category once every sub-type is used.
                Me.Fill()
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region

#End Region

End Class
End Namespace
