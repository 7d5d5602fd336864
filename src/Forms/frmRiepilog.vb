' A summary form that lists contacts of a chosen kind in a tree grouped by initial letter, and
' shows one contact's documents for one year in a grid. Load sets the title and year, then fills
' the kind combo. Selecting a kind rebuilds the tree and reloads that kind's document types.
' Selecting a contact, a document type or a year each calls GridFill. m_Filter carries the search
' grid's name filter into every tree rebuild, and the edit, add and trash buttons act through the
' SDK and then reload the grid.
Namespace Forms
Public Class frmRiepilog

    ''' <summary>
    ''' Shared name filter; srcGrid_FilterChanged sets its Name, and each tree rebuild passes it to
    ''' EntityGetList, so the filter persists when the kind changes.
    ''' </summary>
    Private m_Filter As New DataPLAN_SDK.Rules.Common.Entity.SearchFilter

    Public Sub New()
        InitializeComponent()

        Dim _EntityDT As New DataPLAN_SDK.Data.Common.EntityDataTable()

        ' Registers the only search field, captioned from the full-name column;
        ' srcGrid_FilterChanged reads items(0) and relies on this being the first item.
        srcGrid.InsertItem("Nome:", _EntityDT.NameCompleteColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.Text, Nothing, "", True)
    End Sub

#Region "Form"
    Private Sub frmRiepilog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Text = DocumentLibrary.Rules.Setting.Common.EntityDescription & " - Riepilogo"

            ' Changing the year raises ValueChanged and so GridFill, which does nothing until a
            ' contact node is selected.
            txtYear.Value = Today.Year

            cmbPeopleEntityName_Fill()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub frm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Dispose()
        End Select
    End Sub
#End Region

#Region "cmbPeopleEntityName"

    Private Sub cmbPeopleEntityName_Fill()
        Try
            Dim _DocumentPeopleEntityName As New DataPLAN_SDK.Data.Common.DocumentPeopleEntityNameDataTable()
            ' Merging copies the fetched rows into a typed table, so the loop below can read each
            ' row's Image.
            _DocumentPeopleEntityName.Merge(DataPLAN_SDK.Rules.Common.Document.DocumentPeopleEntityNameGetList)

            ' Display and value members are set before DataSource so the binding uses them from
            ' the start; the column Caption is used as the member name.
            cmbPeopleEntityName.DisplayMember = _DocumentPeopleEntityName.EntityDescriptionColumn.Caption
            cmbPeopleEntityName.ValueMember = _DocumentPeopleEntityName.EntityNameColumn.Caption
            cmbPeopleEntityName.DataSource = _DocumentPeopleEntityName

            ' The image list is rebuilt in row order, so combo index i matches image i; tree nodes
            ' later use SelectedIndex as ImageIndex, for example the third kind shows the third
            ' image.
            ImageList1.Images.Clear()
            For Each _Item As DataPLAN_SDK.Data.Common.DocumentPeopleEntityNameRow In _DocumentPeopleEntityName
                ImageList1.Images.Add(xPlanToolkit.Drawing.Image.Dialog.BytesToImg(_Item.Image))
            Next

            ' An empty list disables the combo and selects nothing, so the tree is never built.
            If cmbPeopleEntityName.Items.Count > 0 Then
                cmbPeopleEntityName.Enabled = True
                cmbPeopleEntityName.SelectedIndex = 0
            Else
                cmbPeopleEntityName.Enabled = False
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the contact tree for the selected kind; srcGrid_FilterChanged also calls this
    ''' directly after changing m_Filter.
    ''' </summary>
    Private Sub cmbPeopleEntityName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPeopleEntityName.SelectedIndexChanged
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Clearing first keeps contacts of the previous kind or filter from remaining in the
            ' tree.
            tvPeople.Nodes.Clear()

            Dim _EntityDT As DataPLAN_SDK.Data.Common.EntityDataTable
            _EntityDT = DataPLAN_SDK.Rules.Common.Entity.EntityGetList(m_Filter, CStr(cmbPeopleEntityName.SelectedValue), "-1")

            tvPeople.BeginUpdate()

            For Each _Item As DataPLAN_SDK.Data.Common.EntityRow In _EntityDT.Rows
                ' Contacts are grouped under the upper-cased first character of their name, for
                ' example "rossi" goes under "R"; an empty name goes under the blank group, as a
                ' name that starts with a space does, since Find refuses an empty key.
                Dim _ParentName As String = Mid(_Item.NameComplete & " ", 1, 1).ToUpper
                ' Find only searches top-level nodes by Name, so each letter group is created
                ' once; for example "Rossi" and "Russo" share the "R" node.
                Dim _ParentNode() As TreeNode = tvPeople.Nodes.Find(_ParentName, False)

                Dim _ParentNewNode As TreeNode
                If _ParentNode.Length = 0 Then
                    _ParentNewNode = New TreeNode(_ParentName)
                    _ParentNewNode.Name = _ParentName
                    ' Group nodes hold their letter in Tag and sit at Level 0; contact nodes hold
                    ' the Id and sit at Level 1, which is how the handlers tell them apart.
                    _ParentNewNode.Tag = _ParentName
                    _ParentNewNode.ImageIndex = cmbPeopleEntityName.SelectedIndex
                    _ParentNewNode.SelectedImageIndex = _ParentNewNode.ImageIndex
                    tvPeople.Nodes.Add(_ParentNewNode)
                Else
                    _ParentNewNode = _ParentNode(0)
                End If

                Dim _NewNode As New TreeNode(_Item.NameComplete)
                _NewNode.ToolTipText = _Item.NameComplete
                ' The Id read back as CStr by GridFill and as CInt by the tree menu handlers.
                _NewNode.Tag = _Item.Id
                _NewNode.ImageIndex = cmbPeopleEntityName.SelectedIndex
                _NewNode.SelectedImageIndex = _NewNode.ImageIndex

                _ParentNewNode.Nodes.Add(_NewNode)
            Next

            tvPeople.EndUpdate()

            ' Every group is created together with its first contact, so Nodes(0).Nodes(0) exists;
            ' selecting it raises AfterSelect and loads that contact's documents.
            If tvPeople.Nodes.Count > 0 Then
                tvPeople.Nodes(0).Expand()
                tvPeople.SelectedNode = tvPeople.Nodes(0).Nodes(0)
            End If

            ' Document types depend on the kind, so they are reloaded after every tree rebuild.
            cmbDocumentTypeDetails_Fill()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "cmbDocumentTypeDetails"

    Private Sub cmbDocumentTypeDetails_Fill()
        Try
            Dim _DocumentTypeDetailsDT As DocumentLibrary.Data.Common.DocumentTypeDetailsDataTable = DocumentLibrary.Rules.Common.Document.GetDocumentType(CStr(cmbPeopleEntityName.SelectedValue))

            ' Adds a "Tutti" row at position 0 with SubEntityType -1; GridFill treats -1 as no
            ' type filter and hides btnAdd.
            Dim _NewRow As DocumentLibrary.Data.Common.DocumentTypeDetailsRow = _DocumentTypeDetailsDT.NewRow
            _NewRow.EntityName = String.Empty
            _NewRow.SubEntityDescription = "Tutti"
            _NewRow.SubEntityType = -1

            _DocumentTypeDetailsDT.Rows.InsertAt(_NewRow, 0)

            cmbDocumentTypeDetails.ValueMember = _DocumentTypeDetailsDT.SubEntityTypeColumn.Caption
            cmbDocumentTypeDetails.DisplayMember = _DocumentTypeDetailsDT.SubEntityDescriptionColumn.Caption
            cmbDocumentTypeDetails.DataSource = _DocumentTypeDetailsDT
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A new type narrows or widens the grid, so the documents are reloaded.
    ''' </summary>
    Private Sub cmbDocumentTypeDetails_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDocumentTypeDetails.SelectedIndexChanged
        GridFill()
    End Sub

#End Region

#Region "GridFill"
    Private Sub tvPeople_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvPeople.AfterSelect
        GridFill()
    End Sub

    ''' <summary>
    ''' Loads documents only when a contact (Level 1) is selected; a letter node leaves the grid as
    ''' it was.
    ''' </summary>
    Private Sub GridFill()
        Try
            ' The grid is disabled while loading and re-enabled in Finally, even when GridFill
            ' fails.
            DGW.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            If Not IsNothing(tvPeople.SelectedNode) Then
                Dim _TreeNode As TreeNode = tvPeople.SelectedNode
                Dim _Level As Integer = _TreeNode.Level

                If _Level = 1 Then
                    Dim _Filter As New DocumentLibrary.Rules.Common.Document.SearchFilter

                    _Filter.IdPeople = CStr(_TreeNode.Tag)
                    _Filter.PeopleEntityName = CStr(cmbPeopleEntityName.SelectedValue)
                    ' Covers the whole chosen year; for 2024 the filter runs from 1 January 2024
                    ' to 31 December 2024.
                    _Filter.DocumentDateFrom = New Date(CInt(txtYear.Value), 1, 1)
                    _Filter.DocumentDateTo = New Date(CInt(txtYear.Value), 12, 31)

                    ' A specific type narrows the filter to its entity name and SubEntityType and
                    ' shows btnAdd, since adding needs a concrete type; with "Tutti" no type is
                    ' set. With no items btnAdd keeps its previous visibility.
                    If cmbDocumentTypeDetails.Items.Count > 0 Then
                        If cmbDocumentTypeDetails.SelectedValue <> -1 Then
                            ' The first field of the selected type row is used as the entity name.
                            _Filter.EntityName = cmbDocumentTypeDetails.SelectedItem(0)
                            _Filter.SubEntityType = CStr(cmbDocumentTypeDetails.SelectedValue)

                            btnAdd.Visible = True
                        Else
                            btnAdd.Visible = False
                        End If
                    End If

                    Dim _DocumentDT As DocumentLibrary.Data.Common.DocumentDataTable = DocumentLibrary.Rules.Common.Document.GetList(_Filter)

                    DGW.DataSource = _DocumentDT

                    ' Selects the first document so the grid buttons have a default row; the label
                    ' shows the count of loaded rows.
                    If DGW.RowCount > 0 Then DGW.Rows(0).Selected = True
                    lblRowCount.Text = "Trovati: " & _DocumentDT.Rows.Count
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
            DGW.Enabled = True
        End Try
    End Sub

#End Region

#Region "TvMenuContext"
    ''' <summary>
    ''' Edits the selected contact only at Level 1, with -1 as the sub type; the tree is not
    ''' reloaded afterwards, so a changed name appears only after the next rebuild.
    ''' </summary>
    Private Sub btnModifyTv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifyTv.Click
        Try
            If Not IsNothing(tvPeople.SelectedNode) Then
                Dim _TreeNode As TreeNode = tvPeople.SelectedNode
                Dim _Level As Integer = _TreeNode.Level

                If _Level = 1 Then
                    DataPLAN_SDK.Rules.Common.Entity.EntityModify(CStr(cmbPeopleEntityName.SelectedValue), -1, CInt(_TreeNode.Tag))
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnDeleteTv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTv.Click
        Try
            If Not IsNothing(tvPeople.SelectedNode) Then
                Dim _TreeNode As TreeNode = tvPeople.SelectedNode
                Dim _Level As Integer = _TreeNode.Level

                If _Level = 1 Then
                    ' The node is removed only when the trash call returns OK; its letter group
                    ' stays even if left empty.
                    If DataPLAN_SDK.Rules.Common.Entity.EntityTrash(CStr(cmbPeopleEntityName.SelectedValue), -1, CInt(_TreeNode.Tag)) = Windows.Forms.DialogResult.OK Then
                        _TreeNode.Remove()
                    End If
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reached only when a concrete type is selected, since GridFill hides the button for "Tutti";
    ''' passing 0 as the id and then reloading the grid shows the new document.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            DGW.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            DataPLAN_SDK.Rules.Common.Entity.EntityModify(cmbDocumentTypeDetails.SelectedItem(0), CInt(cmbDocumentTypeDetails.SelectedValue), 0)
            GridFill()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
            DGW.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Edits each selected document in turn; only the last dialog's result decides the reload, so
    ''' with two rows, OK then Cancel, the grid is not refreshed.
    ''' </summary>
    Private Sub btnModifyDGW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifyDGW.Click
        Try
            DGW.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            If DGW.SelectedRows.Count = 0 Then
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", System.Windows.Forms.MessageBoxButtons.OK, _
                                 xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Information)
            Else
                Dim _Result As DialogResult = DialogResult.None
                For Each row As DataGridViewRow In DGW.SelectedRows
                    ' Column 0 of the grid is read as the document id.
                    Dim _IdDocument As Long = row.Cells(0).Value
                    Dim _EntityName As String = row.Cells(DGW_EntityNameColumn.Name).Value
                    Dim _SubEntityType As Integer = row.Cells(DGW_SubEntityTypeColumn.Name).Value

                    _Result = DataPLAN_SDK.Rules.Common.Entity.EntityModify(_EntityName, _SubEntityType, _IdDocument)
                Next

                If _Result = Windows.Forms.DialogResult.OK Then GridFill()
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
            DGW.Enabled = True
        End Try
    End Sub

    Private Sub btnDeleteDGW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDGW.Click
        Try
            DGW.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            If DGW.SelectedRows.Count = 0 Then
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", System.Windows.Forms.MessageBoxButtons.OK, _
                                 xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Information)
            Else
                ' A single confirmation covers all selected rows; each trash result is ignored and
                ' the grid is reloaded once afterwards.
                If xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Sei sicuro?", "Spostamento nel cestino...", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then

                    Me.Cursor = Cursors.WaitCursor

                    For Each row As DataGridViewRow In DGW.SelectedRows
                        Dim _IdDocument As Long = row.Cells(0).Value
                        Dim _EntityName As String = row.Cells(DGW_EntityNameColumn.Name).Value
                        Dim _SubEntityType As Integer = row.Cells(DGW_SubEntityTypeColumn.Name).Value

                        DataPLAN_SDK.Rules.Common.Entity.EntityTrash(_EntityName, _SubEntityType, _IdDocument)
                    Next

                    GridFill()
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
            DGW.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' A new year reloads the selected contact's documents for that year.
    ''' </summary>
    Private Sub txtYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYear.ValueChanged
        GridFill()
    End Sub

    ''' <summary>
    ''' Takes the first search item's value as the name filter, then rebuilds the tree by calling
    ''' the kind handler directly, so the grid follows the new first contact.
    ''' </summary>
    Private Sub srcGrid_FilterChanged(ByVal items As System.Collections.Generic.List(Of DataPLAN_SDK.Controls.SearchGrid.Item)) Handles srcGrid.FilterChanged
        Try
            m_Filter.Name = items(0).FieldValue

            cmbPeopleEntityName_SelectedIndexChanged(cmbPeopleEntityName, System.EventArgs.Empty)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

End Class
End Namespace
