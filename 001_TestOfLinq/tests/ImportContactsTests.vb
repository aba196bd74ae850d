Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The dialog shown under Xvfb, filled as its caller fills it.</summary>
Public Class ImportContactsTests
    Implements IDisposable

    Private ReadOnly dlg As New dlgImportContacts

    Public Sub Dispose() Implements IDisposable.Dispose
        dlg.Dispose()
    End Sub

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

    ''' <summary>Shows the dialog and waits for the two loads that Load starts in the background.</summary>
    Private Sub Open()
        dlg.Show()
        WaitFor(Function() dlg.ugContacts.Text.StartsWith("Contacts (") AndAlso dlg.ugCompanies.Text.StartsWith("Companies ("))
    End Sub

    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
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
        Open()

        Assert.Equal({"Amy", "Mia", "Zed"}, Names(dlg.ugContacts.Rows))
        Assert.StartsWith("Contacts (Records Returned = ", dlg.ugContacts.Text)
        Assert.Equal("Companies (Records Returned = 0 )", dlg.ugCompanies.Text)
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
        AddContact("Bob")
        dlg.button_Select_Folder.PerformClick()

        Assert.Equal({"Amy", "Bob"}, Names(dlg.ugContacts.Rows))
        Assert.Equal(1, dlg.ugContacts.DisplayLayout.Bands(0).ColumnFilters("WasSelected").FilterConditions.Count)
    End Sub

    <Fact>
    Public Sub ReloadCompaniesCaptionsTheTableItBinds()
        Open()
        dlg.ugCompanies.Text = ""
        dlg.button_Reload_Companies.PerformClick()

        Assert.IsType(Of CompanyInfo.CompanyDataDataTable)(dlg.ugCompanies.DataSource)
        Assert.Equal("Companies (Records Returned = 0 )", dlg.ugCompanies.Text)
    End Sub

    <Fact>
    Public Sub FilterButtonsTurnTheFilterRowOnThenOff()
        Open()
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
        Dim boxes = Function() dlg.ugContacts.Rows.SelectMany(Function(r) {r.Cells("Contacts").Value,
            r.ChildBands("Addresses").Rows(0).Cells("Address").Value,
            r.ChildBands("Phones").Rows(0).Cells("Phones").Value,
            r.ChildBands("Emails").Rows(0).Cells("Emails").Value}).Distinct().ToArray()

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

        Assert.Equal({True, False}, dlg.ugContacts.Rows.Select(Function(r) r.IsFilteredOut).ToArray())
    End Sub

    <Fact>
    Public Sub CompanyInfoRowReadsBackAndRoundTripsThroughXml()
        Dim info As New CompanyInfo
        Dim row = info.CompanyData.AddCompanyDataRow("B-1", "Acme", False, "Customer", "Retail", "1 Main St", "Springfield", "IL", "62701", "USA", Nothing)

        Assert.Equal("B-1", row.BelmelorID)
        Assert.Equal("IL", row.state)
        Assert.True(row.IscountyNull())
        Assert.Throws(Of StrongTypingException)(Function() row.county)

        Dim xml As New IO.StringWriter
        info.WriteXml(xml)
        Dim copy As New CompanyInfo
        copy.ReadXml(New IO.StringReader(xml.ToString()))
        Assert.Equal("B-1", copy.CompanyData(0).BelmelorID)
        Assert.Equal("Acme", copy.CompanyData(0).Name)
    End Sub

End Class
