Imports xPlanToolkit.Windows.Form.MessageBox
Imports DocumentLibrary.Forms
Imports DocumentLibrary.Forms.Group
Imports DocumentLibrary.Rules.Common

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each job, through DocumentLibrary's forms and rules as the host joins them.</summary>
Public Class JobTests

    <Fact>
    Public Sub OptionsPageShowsGeneralTabAndTheModulesTabs()
        ' The tests run one at a time because Fresh repoints the shared archive path and sets
        ' Dialog's shared answer; the Options page holds one "Generale" tab plus one tab for each
        ' module, here only "Fatture".
        Archive.Fresh()
        Dim page As New Controls.TabPageOptions()
        Dim tabs As TabControl = page.Controls.OfType(Of TabControl)().Single()
        Assert.Equal({"Generale", "Fatture"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray())
        Dim general As Control = tabs.TabPages(0).Controls(0)
        Assert.Contains("Gruppi di numerazione:", general.Controls.Cast(Of Control)().Select(Function(c) c.Text))
        Assert.Contains("...", general.Controls.Cast(Of Control)().Select(Function(c) c.Text))
    End Sub

    <Fact>
    Public Sub GroupsAreAddedRenamedAndDeleted()
        Archive.Fresh()
        ' An id of 0 opens the form on a new group; OK stores it and closes with DialogResult.OK.
        Dim groupForm As New frmDocumentGroup_Single(0)
        groupForm.Show()
        groupForm.txtDescription.Text = "VENDITE"
        groupForm.btnOK.PerformClick()
        Assert.Equal(DialogResult.OK, groupForm.DialogResult)

        Dim list As New frmDocumentGroup()
        list.Show()
        ' In the list grid, cell 2 holds the group's description and cell 0 its id.
        Assert.Equal("VENDITE", list.DGW.Rows(0).Cells(2).Value)
        Dim id As Long = CLng(list.DGW.Rows(0).Cells(0).Value)

        groupForm = New frmDocumentGroup_Single(id)
        ' The description is loaded by the constructor already, before the form is shown.
        Assert.Equal("VENDITE", groupForm.txtDescription.Text)
        groupForm.Show()
        groupForm.txtDescription.Text = "ACQUISTI"
        groupForm.btnOK.PerformClick()
        list = New frmDocumentGroup()
        list.Show()
        ' Saving under an existing id renames the group in place, so the list still has one row.
        Assert.Equal(1, list.DGW.RowCount)
        Assert.Equal("ACQUISTI", list.DGW.Rows(0).Cells(2).Value)

        list.DGW.Rows(0).Selected = True
        ' Any confirmation the delete asks for is answered Yes by the answer Fresh set, so the row
        ' leaves both the grid and the archive.
        list.btnDelete.PerformClick()
        Assert.Equal(0, list.DGW.RowCount)
        Assert.Equal(0, Document_Group.GetList().Rows.Count)
        ' With no row left to select, a second click only reports it, and the text lands in
        ' Dialog.Texts.
        list.btnDelete.PerformClick()
        Assert.Contains("Nessuna riga selezionata", Dialog.Texts)
    End Sub

    <Fact>
    Public Sub GroupListHidesEditingWithoutUpdatePermission()
        Archive.Fresh()
        ' Start signs in again with every permission on each Fresh, so withdrawing Update here
        ' does not carry over to other tests.
        DataPLAN_SDK.Rules.Security.Common.Withdraw(DataPLAN_SDK.Rules.Security.Common.Entity_Security, DataPLAN_SDK.Rules.Security.Common.PermitionType.Update)
        Dim list As New frmDocumentGroup()
        list.Show()
        ' Or on Booleans checks all three buttons, so one visible editing button fails the test.
        Assert.False(list.btnNew.Available Or list.btnModify.Available Or list.btnDelete.Available)
        Assert.True(list.btnDocument.Available)
    End Sub

    <Fact>
    Public Sub GroupDetailsAddListAndDeleteDocumentTypes()
        Archive.Fresh()
        Dim idGroup As Integer = Archive.NewGroup("VENDITE")
        Dim details As New frmDocumentGroupDetails(idGroup)
        details.Show()
        details.cmbEntityName.SelectedValue = "Invoice"
        details.cmbSubEntityType.SelectedValue = CShort(1)
        details.btnOK.PerformClick()

        Assert.Equal(1, details.DGW.RowCount)
        Assert.Equal("Fatture", details.DGW.Rows(0).Cells("EntityDescriptionDataGridViewTextBoxColumn").Value)
        Assert.Equal("Fattura", details.DGW.Rows(0).Cells("SubEntityDescription").Value)
        ' The lambda reads the combo's data source again on each call, so it sees the list the
        ' form rebuilds after each OK.
        Dim entities = Function() CType(details.cmbEntityName.DataSource, Data.Common.DocumentTypeDataTable).Select().Select(Function(r) CStr(r("EntityName"))).ToArray()
        ' Invoice stays to be picked until its credit note is in the group too.
        Assert.Equal({"Invoice", "Transport"}, entities())
        details.cmbEntityName.SelectedValue = "Invoice"
        details.cmbSubEntityType.SelectedValue = CShort(2)
        details.btnOK.PerformClick()
        ' Once both Invoice sub types (1 and 2) are in the group, Invoice is no longer offered.
        Assert.Equal({"Transport"}, entities())

        details.DGW.Rows(0).Selected = True
        details.btnDelete.PerformClick()
        Assert.Equal(1, details.DGW.RowCount)

        ' The detail is added straight through the rules with an entity no module provides; the
        ' new form lists it second, after the one Invoice row left, with "Non presente." as its
        ' description.
        Archive.AddDetail(idGroup, "Ghost", 1)
        details = New frmDocumentGroupDetails(idGroup)
        Assert.Equal("Non presente.", details.DGW.Rows(1).Cells("EntityDescriptionDataGridViewTextBoxColumn").Value)
    End Sub

    <Fact>
    Public Sub EscapeClosesTheModalDialogAndGivesTheOwnerBack()
        Archive.Fresh()
        Dim owner As New Form()
        owner.Show()
        Dim details As New frmDocumentGroupDetails(Archive.NewGroup("VENDITE"))
        ' ShowDialog blocks this thread, so the Escape key is sent from a timer tick that runs
        ' inside the modal loop 100 ms after Shown.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' OnKeyDown is protected, so it is reached by reflection.
                                   GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(details, {New KeyEventArgs(Keys.Escape)})
                               End Sub
        AddHandler details.Shown, Sub() timer.Start()
        Assert.Equal(DialogResult.Cancel, details.ShowDialog(owner))
        ' When the modal dialog ends, the owner it disabled is enabled again.
        Assert.True(owner.Enabled)
        owner.Close()
    End Sub

    <Fact>
    Public Sub SummaryShowsPeopleByLetterAndTheirDocumentsOfTheYear()
        Archive.Fresh()
        Dim summary As New frmRiepilog()
        summary.Show()
        ' Lets any queued window messages run before the first checks.
        Application.DoEvents()
        Assert.Equal("Customer", summary.cmbPeopleEntityName.SelectedValue)
        ' People are grouped under nodes by initial letter; selecting a person under R fills the
        ' grid with their documents of the year.
        Assert.Equal({"B", "R", "V"}, summary.tvPeople.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        summary.tvPeople.SelectedNode = summary.tvPeople.Nodes(1).Nodes(0)
        Assert.Equal("Rossi Luca", summary.tvPeople.SelectedNode.Text)
        ' Two invoices, one credit note and two transport documents this year.
        Assert.Equal(5, summary.DGW.RowCount)
        Assert.Equal("Trovati: 5", summary.lblRowCount.Text)

        ' Index 1 limits the grid to the "Fattura" sub type; index 0 shows every type again, as
        ' the later count of four after one delete bears out.
        summary.cmbDocumentTypeDetails.SelectedIndex = 1
        Assert.Equal("Fattura", summary.cmbDocumentTypeDetails.Text)
        Assert.Equal("Trovati: 2", summary.lblRowCount.Text)

        summary.cmbDocumentTypeDetails.SelectedIndex = 0
        ' Clearing first leaves only row 4 selected, so only one document is deleted.
        summary.DGW.ClearSelection()
        summary.DGW.Rows(4).Selected = True
        summary.btnDeleteDGW.PerformClick()
        Assert.Equal("Trovati: 4", summary.lblRowCount.Text)

        summary.txtYear.Value = Year - 1
        ' Moving to the previous year shows the person's two documents of that year.
        Assert.Equal("Trovati: 2", summary.lblRowCount.Text)

        ' The search field is the TextBox inside the first control of srcGrid; Enter, sent to the
        ' protected OnKeyDown by reflection, runs the search.
        Dim box As TextBox = summary.srcGrid.Controls(0).Controls.OfType(Of TextBox)().Single()
        box.Text = "ros"
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
        ' "ros" leaves only Rossi Luca among all letter groups.
        Assert.Equal({"Rossi Luca"}, summary.tvPeople.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).Select(Function(n) n.Text).ToArray())
    End Sub

    <Fact>
    Public Sub SummaryReloadsTheGridAfterModifyOnDocuments()
        Archive.Fresh()
        Dim summary As New frmRiepilog()
        summary.Show()
        Assert.Equal("Trovati: 5", summary.lblRowCount.Text)
        ' A document of the person leaves the module's archive meanwhile.
        DataPLAN_SDK.Rules.Common.Entity.EntityTrash("Transport", 1, CLng(summary.DGW.Rows(4).Cells(0).Value))
        summary.DGW.ClearSelection()
        summary.DGW.Rows(0).Selected = True
        summary.btnModifyDGW.PerformClick()
        ' Modify reloads the grid afterwards, so the removed document disappears and the count
        ' drops from 5 to 4.
        Assert.Equal("Trovati: 4", summary.lblRowCount.Text)
    End Sub

    <Fact>
    Public Sub NumberingIsSharedAcrossGroupedTypes()
        Archive.Fresh()
        Dim idGroup As Integer = Archive.NewGroup("NUMERAZIONE")
        Archive.AddDetail(idGroup, "Invoice", 1)
        Archive.AddDetail(idGroup, "Transport", 1)
        ' Invoice's next invoice is 9, Transport's next document 23: the group takes the larger.
        Assert.Equal(23S, Document.GetLastNumber("Invoice", 1, Year))
        ' Sub type 2 of Invoice is not grouped and keeps its own next number, 5.
        Assert.Equal(5S, Document.GetLastNumber("Invoice", 2, Year))
        ' Number 12 counts as taken for Invoice sub type 1 once numbering is shared with
        ' Transport.
        Assert.True(Document.IsNumberPresent("Invoice", 1, 12, Year, 0))
        Assert.False(Document.IsNumberPresent("Invoice", 1, 1, Year, 1))
        Assert.True(Document.IsNumberPresent("Invoice", 1, 1, Year, 0))
        Assert.True(Document.IsNumberPresent("Invoice", 2, 4, Year, 0))
        Assert.False(Document.IsNumberPresent("Invoice", 2, 5, Year, 0))
        ' An entity name with an apostrophe is grouped like any other.
        Archive.AddDetail(idGroup, "O'Neil", 1)
        ' The apostrophe in the entity name does not stop it from getting the group's 23.
        Assert.Equal(23S, Document.GetLastNumber("O'Neil", 1, Year))
        Assert.True(Document.IsNumberPresent("O'Neil", 1, 12, Year, 0))

        ' Deleting the group, as the groups list does, takes its document types with it.
        Document_Group.Delete(idGroup)
        ' Without the group, Invoice sub type 1 goes back to its own next number, 9.
        Assert.Equal(9S, Document.GetLastNumber("Invoice", 1, Year))
        Assert.Equal(0, Document_Group_Details.GetList().Rows.Count)
    End Sub

    <Fact>
    Public Sub ListsMergeTheModules()
        Archive.Fresh()
        Dim filter As New Document.SearchFilter With {.IdPeople = "1", .PeopleEntityName = "Customer"}
        ' GetList gathers the person's documents from every module into one table.
        Dim documents As Data.Common.DocumentDataTable = Document.GetList(filter)
        ' The seven agree with the summary test's five documents of this year plus two of last
        ' year.
        Assert.Equal(7, documents.Rows.Count)
        Assert.Equal({"Invoice", "Transport"}, documents.Select().Select(Function(r) CStr(r("EntityName"))).Distinct().OrderBy(Function(n) n).ToArray())
        ' Customer has three document types across the modules, Supplier only the transport one,
        ' "DDT".
        Assert.Equal(3, Document.GetDocumentType("Customer").Rows.Count)
        Assert.Equal({"DDT"}, Document.GetDocumentType("Supplier").Select().Select(Function(r) CStr(r("SubEntityDescription"))).ToArray())
        ' Without an argument, GetDocumentType returns one row for each of the two modules.
        Assert.Equal(2, Document.GetDocumentType().Rows.Count)
        Assert.Equal({"Fattura", "Nota di credito"}, Document.GetDocumentTypeDetails("Invoice").Select().Select(Function(r) CStr(r("SubEntityDescription"))).ToArray())
    End Sub

    <Fact>
    Public Sub VersionIsReadFromTheArchiveAndSettingsAreUpdated()
        Archive.Fresh()
        Assert.Equal(New Version(1, 0, 0, 0), Rules.Setting.DB.Version)
        Rules.Setting.Settings.SetSetting("VersionMinor", "2")
        Assert.Equal(New Version(1, 2, 0, 0), Rules.Setting.DB.Version)
        ' SetSetting updates only: an unknown name is refused and nothing is written.
        Assert.ThrowsAny(Of Exception)(Sub() Rules.Setting.Settings.SetSetting("Unknown", "1"))
        Assert.Equal(0, Rules.Setting.Settings.GetSetting("Unknown").Rows.Count)

        DataPLAN_SDK.Rules.Setting.SettingArchive.ServerPath = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Assert.Equal(New Version(0, 0, 0, 0), Rules.Setting.DB.Version)
    End Sub

    <Fact>
    Public Sub ReadingGroupsIsRefusedWithoutReadPermission()
        Archive.Fresh()
        ' Without Read on "DocumentLibrary", reading the groups throws UnauthorizedAccessException
        ' instead of returning an empty list.
        DataPLAN_SDK.Rules.Security.Common.Withdraw("DocumentLibrary", DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Assert.Throws(Of UnauthorizedAccessException)(Function() Document_Group.GetList())
    End Sub

End Class
