' Builds an options tab page holding a nested TabControl. Its first page, "Generale", is a
' two-column grid with a numbering-groups row whose button opens a document group dialog. After it
' comes one page from each loaded sub-library document that supplies one. The grid's columns are
' set before AddGroupNumber places controls by row index.
Imports DataPLAN_SDK.Controls,DataPLAN_SDK.Common

Namespace Controls
Public Class TabPageOptions
    Inherits TabPage
    Private m_tbl As TableLayoutPanel
    Private m_lblAddGroupNumber As New Label()
    Private WithEvents m_btnAddGroupNumber As New Button()


    Public Sub New()
        MyBase.New()

        Me.Text = DocumentLibrary.Rules.Setting.Common.EntityDescription
        Me.UseVisualStyleBackColor = True
        Me.AutoScroll = True

        Dim _tab As New TabControl
        _tab.Dock = DockStyle.Fill


        'creiamo la tableLayoutPanel
        m_tbl = New TableLayoutPanel()
        m_tbl.Dock = DockStyle.Fill
        m_tbl.ColumnCount = 2

        ' Fixed 150-pixel label column; the second column keeps the default style.
        m_tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 150))
        m_tbl.ColumnStyles.Add(New ColumnStyle())

        AddGroupNumber()

        ' Adds a trailing 30-pixel row after the group-number row, taking RowCount from 1 to 2.
        m_tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        m_tbl.RowCount += 1

        Dim _newTab As New TabPage

        _newTab.Text = "Generale"
        _newTab.UseVisualStyleBackColor = True
        _newTab.AutoScroll = True

        _newTab.Controls.Add(m_tbl)
        _tab.TabPages.Add(_newTab)

        For Each li As LibraryInfo In DocumentLibrary.Rules.Setup.Common.SubLibrary.LoadedLibrarys
            ' CType throws if a library's instance does not implement IDocument.
            Dim doc As DocumentLibrary.Common.IDocument = CType(li.CreateInstance, DocumentLibrary.Common.IDocument)

            _newTab = doc.GetTabPageOptions

            ' A library that returns Nothing contributes no page.
            If Not IsNothing(_newTab) Then
                _tab.TabPages.Add(_newTab)
            End If
        Next

        Me.Controls.Add(_tab)
    End Sub

    Private Sub AddGroupNumber()
        m_tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))

        m_lblAddGroupNumber.Text = "Gruppi di numerazione:"
        m_lblAddGroupNumber.Dock = DockStyle.Fill
        m_lblAddGroupNumber.TextAlign = Drawing.ContentAlignment.MiddleRight

        ' The current RowCount is the target row, so the label and button share it until the
        ' increment at the end.
        m_tbl.Controls.Add(m_lblAddGroupNumber, 0, m_tbl.RowCount)

        m_btnAddGroupNumber.Anchor = AnchorStyles.Left
        m_btnAddGroupNumber.Text = "..."

        m_btnAddGroupNumber.Width = 30
        m_btnAddGroupNumber.UseVisualStyleBackColor = True

        m_tbl.Controls.Add(m_btnAddGroupNumber, 1, m_tbl.RowCount)


        m_tbl.RowCount += 1
    End Sub

    Private Sub m_btnAddGroupNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_btnAddGroupNumber.Click
        Dim frm As New DocumentLibrary.Forms.Group.frmDocumentGroup
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
        frm = Nothing
    End Sub
End Class
End Namespace
