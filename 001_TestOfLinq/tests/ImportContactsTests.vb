Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The dialog shown under Xvfb, filled as its caller fills it.</summary>
Public Class ImportContactsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own empty
    ''' dialog, which Dispose below releases again.
    ''' </summary>
    Private ReadOnly dlg As New dlgImportContacts

    Public Sub Dispose() Implements IDisposable.Dispose
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Fills a contact the way the caller does, with one ticked address, phone and email row each.
    ''' It returns the row so a test can change it further, as the import test does to untick Bob.
    ''' </summary>
    Private Function AddContact(ByVal fullName As String, Optional ByVal wasSelected As Boolean = False) As UltraDataRow
        Dim contact = dlg.udsContacts.Rows.Add()
        contact("FullName") = fullName
        contact("Contacts") = True
        contact("WasSelected") = wasSelected
        contact.GetChildRows("Addresses").Add()("Address") = True
        contact.GetChildRows("Phones").Add()("Phones") = True
        contact.GetChildRows("Emails").Add()("Emails") = True
        Return contact
    End Function

    ''' <summary>
    ''' Every company gets the same address, which is why the selected-company text checked later
    ''' reads "1 Main St" and "Springfield, IL 62701".
    ''' </summary>
    Private Sub AddCompany(ByVal id As String, ByVal name As String, ByVal isDefault As Boolean)
        dlg.CompanyInfo.CompanyData.AddCompanyDataRow(id, name, isDefault, "Customer", "Retail", "1 Main St", "Springfield", "IL", "62701", "USA", "Sangamon")
    End Sub

    ''' <summary>Presses the mouse on the shown row at that line, x pixels from the left, as a click does.</summary>
    Private Shared Sub Click(ByVal grid As UltraGrid, ByVal line As Integer, ByVal x As Integer)
        ' The stand-in paints the caption's lines, then the header line, then a line a row.
        Dim lineHeight = grid.Font.Height + 6
        Dim y = grid.Text.Split(ControlChars.Lf).Length * grid.Font.Height + 6 + (line + 1) * lineHeight + lineHeight \ 2
        ' OnMouseDown is protected, so it is reached through reflection. Invoking Control's
        ' virtual method still runs the grid's override.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Shows the dialog and waits for the two loads that Load posts to the dialog's thread.</summary>
    Private Sub Open()
        dlg.Show()
        ' Both captions take their "(" form only after the loads have run, so they serve as the
        ' sign that loading has finished.
        WaitFor(Function() dlg.ugContacts.Text.StartsWith("Contacts (") AndAlso dlg.ugCompanies.Text.StartsWith("Companies ("))
    End Sub

    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        ' DoEvents pumps the message queue so that work posted to this thread gets to run. The
        ' 20-second limit keeps a load that never comes from hanging the run.
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' Checking once more here makes a timeout fail the test instead of letting it go on with
        ' half-loaded grids.
        Assert.True(condition())
    End Sub

    Private Shared Function Names(ByVal rows As IEnumerable(Of UltraGridRow)) As String()
        Return rows.Select(Function(r) CStr(r.Cells("FullName").Value)).ToArray()
    End Function

    <Fact>
    Public Sub OpeningShowsTheContactsByFullName()
        AddContact("Zed")
        AddContact("Amy")
        AddContact("Mia")
        AddCompany("B-1", "Acme", False)
        AddCompany("B-2", "Bolt", True)
        Dim bindingThreads As New List(Of Integer)
        ' Records the thread that raised each InitializeLayout, giving one entry per binding of a
        ' grid.
        AddHandler dlg.ugContacts.InitializeLayout, Sub() bindingThreads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        AddHandler dlg.ugCompanies.InitializeLayout, Sub() bindingThreads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        Open()

        ' Both grids are bound on the window's own thread.
        Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId, Threading.Thread.CurrentThread.ManagedThreadId}, bindingThreads.ToArray())
        ' The contacts were added as Zed, Amy and Mia, so this order shows that the grid sorts by
        ' FullName.
        Assert.Equal({"Amy", "Mia", "Zed"}, Names(dlg.ugContacts.Rows))
        ' The second caption line counts contacts already imported; it is 0 because every contact
        ' was added with WasSelected False.
        Assert.Equal("Contacts (Records Returned = 3 )" & Environment.NewLine & "              (Records Loaded    = 0 )", dlg.ugContacts.Text)
        Assert.Equal({"Acme", "Bolt"}, dlg.ugCompanies.Rows.Select(Function(r) CStr(r.Cells("Name").Value)).ToArray())
        Assert.Equal("Companies (Records Returned = 2 )", dlg.ugCompanies.Text)
    End Sub

    <Fact>
    Public Sub OkClosesWithOk()
        Open()
        dlg.button_OK.PerformClick()
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        Assert.False(dlg.Visible)
    End Sub

    <Fact>
    Public Sub CancelClosesWithCancel()
        Open()
        dlg.button_Cancel.PerformClick()
        Assert.Equal(DialogResult.Cancel, dlg.DialogResult)
        Assert.False(dlg.Visible)
    End Sub

    <Fact>
    Public Sub SelectFolderBindsAgainWithOneFilterCondition()
        AddContact("Amy")
        Open()
        ' Bob is added after the dialog has loaded, so he appears only if Select Folder binds the
        ' grid again.
        AddContact("Bob")
        dlg.button_Select_Folder.PerformClick()

        Assert.Equal({"Amy", "Bob"}, Names(dlg.ugContacts.Rows))
        ' A single condition after two bindings shows that binding again does not stack another
        ' WasSelected condition.
        Assert.Equal(1, dlg.ugContacts.DisplayLayout.Bands(0).ColumnFilters("WasSelected").FilterConditions.Count)
    End Sub

    <Fact>
    Public Sub ReloadCompaniesShowsTheCallersCompaniesAndDropsTheChoice()
        AddContact("Amy")
        AddCompany("B-1", "Acme", False)
        Open()
        ' Selects Acme, so that the reload below has a choice to drop.
        Click(dlg.ugCompanies, 0, 5)
        AddCompany("B-2", "Bolt", False)
        dlg.button_Reload_Companies.PerformClick()

        Assert.Equal(2, dlg.ugCompanies.Rows.Count)
        Assert.Equal("Companies (Records Returned = 2 )", dlg.ugCompanies.Text)
        Assert.Equal("", dlg.txtSelectedCompany.Text)
        Assert.False(dlg.button_Import_Contacts.Enabled)
    End Sub

    <Fact>
    Public Sub FilterButtonsTurnTheFilterRowOnThenOff()
        Open()
        ' Each button is clicked twice against its own grid: the first click must turn row
        ' filtering on, and the second must turn it off again.
        For Each pair In {Tuple.Create(dlg.button_Show_Company_Filterrow, dlg.ugCompanies), Tuple.Create(dlg.button_Show_Contacts_Filterrow, dlg.ugContacts)}
            pair.Item1.PerformClick()
            Assert.Equal(DefaultableBoolean.True, pair.Item2.DisplayLayout.Override.AllowRowFiltering)
            pair.Item1.PerformClick()
            Assert.Equal(DefaultableBoolean.False, pair.Item2.DisplayLayout.Override.AllowRowFiltering)
        Next
    End Sub

    <Fact>
    Public Sub CheckButtonClearsThenTicksEveryBox()
        AddContact("Amy")
        AddContact("Bob")
        Open()
        ' Collects every check box of every contact and of its first address, phone and email row.
        ' Distinct leaves a single value only when all of them agree.
        Dim boxes = Function() dlg.ugContacts.Rows.SelectMany(Function(r) {r.Cells("Contacts").Value,
            r.ChildBands("Addresses").Rows(0).Cells("Address").Value,
            r.ChildBands("Phones").Rows(0).Cells("Phones").Value,
            r.ChildBands("Emails").Rows(0).Cells("Emails").Value}).Distinct().ToArray()

        ' AddContact ticks every box, so the first click must clear them all and relabel the
        ' button for the way back.
        dlg.button_Check_Uncheck_Boxes.PerformClick()
        Assert.Equal({CObj(False)}, boxes())
        Assert.Equal("Check All", dlg.button_Check_Uncheck_Boxes.Text)

        dlg.button_Check_Uncheck_Boxes.PerformClick()
        Assert.Equal({CObj(True)}, boxes())
        Assert.Equal("UnCheck All", dlg.button_Check_Uncheck_Boxes.Text)
    End Sub

    <Fact>
    Public Sub ContactAlreadyImportedIsFilteredOut()
        AddContact("Amy", wasSelected:=True)
        AddContact("Bob")
        Open()

        ' Amy, added as already imported, is hidden while Bob stays shown. The order is Amy then
        ' Bob because the grid sorts by name.
        Assert.Equal({True, False}, dlg.ugContacts.Rows.Select(Function(r) r.IsFilteredOut).ToArray())
    End Sub

    <Fact>
    Public Sub ChoosingACompanyEnablesImportWhileAContactIsTicked()
        AddContact("Amy")
        AddCompany("B-1", "Acme", False)
        Open()
        Assert.False(dlg.button_Import_Contacts.Enabled)

        Click(dlg.ugCompanies, 0, 5)
        ' Shows name, street, "City, ST zip" and country, one per line, taken from the company row
        ' added above.
        Assert.Equal("Acme" & vbNewLine & "1 Main St" & vbNewLine & "Springfield, IL 62701" & vbNewLine & "USA", dlg.txtSelectedCompany.Text)
        Assert.True(dlg.button_Import_Contacts.Enabled)

        dlg.button_Check_Uncheck_Boxes.PerformClick()
        Assert.False(dlg.button_Import_Contacts.Enabled)
        ' Row 0 at x = 5 hits the first shown column, which must be the Contacts check box for
        ' this click to tick it rather than select the row.
        Click(dlg.ugContacts, 0, 5)
        Assert.True(CBool(dlg.ugContacts.Rows(0).Cells("Contacts").Value))
        Assert.True(dlg.button_Import_Contacts.Enabled)
    End Sub

    <Fact>
    Public Sub ImportAssignsTheTickedContactsToTheCompanyOnce()
        AddContact("Amy")
        ' Bob is left unticked, so only Amy and Cal should be imported.
        AddContact("Bob")("Contacts") = False
        AddContact("Cal")
        AddCompany("B-7", "Acme", False)
        Open()
        Click(dlg.ugCompanies, 0, 5)

        ' Runs the import twice with the same expectations, so a second press must neither
        ' reassign Bob nor count Amy and Cal again.
        For Each loaded In {2, 2}
            dlg.button_Import_Contacts.PerformClick()
            Dim rows = dlg.ugContacts.Rows
            ' The rows come in name order (Amy, Bob, Cal), and Bob's WorkKey stays "0".
            Assert.Equal({"B-7", "0", "B-7"}, rows.Select(Function(r) r.Cells("WorkKey").Value).ToArray())
            Assert.Equal({True, False, True}, rows.Select(Function(r) CBool(r.Cells("WasSelected").Value)).ToArray())
            Assert.Equal({True, False, True}, rows.Select(Function(r) r.IsFilteredOut).ToArray())
            Assert.EndsWith("(Records Loaded    = " & loaded & " )", dlg.ugContacts.Text)
        Next
    End Sub

    <Fact>
    Public Sub CompanyInfoRowReadsBackAndRoundTripsThroughXml()
        Dim info As New CompanyInfo
        Dim row = info.CompanyData.AddCompanyDataRow("B-1", "Acme", False, "Customer", "Retail", "1 Main St", "Springfield", "IL", "62701", "USA", Nothing)

        Assert.Equal("B-1", row.BelmelorID)
        Assert.Equal("IL", row.state)
        Assert.True(row.IscountyNull())
        ' Reading a null column through its typed property throws StrongTypingException, as typed
        ' DataSet rows do, so IscountyNull is the way to test for null first.
        Assert.Throws(Of StrongTypingException)(Function() row.county)

        Dim xml As New IO.StringWriter
        info.WriteXml(xml)
        Dim copy As New CompanyInfo
        ' Reads the written XML into a second, empty CompanyInfo, so the asserts see only what
        ' survived the round trip.
        copy.ReadXml(New IO.StringReader(xml.ToString()))
        Assert.Equal("B-1", copy.CompanyData(0).BelmelorID)
        Assert.Equal("Acme", copy.CompanyData(0).Name)
    End Sub

End Class
