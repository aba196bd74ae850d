Imports Infragistics.Win.UltraWinGrid
Public Class dlgImportContacts

    Friend Delegate Sub SetTextCallback(ByVal text As String)

    Private Sub SetText(ByVal text As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.ulSelFolder.InvokeRequired Then
            ' Calls itself again on the thread that created the control; Invoke waits until the UI
            ' thread has run it.
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {text})
        Else
            Me.ulSelFolder.Text = text
        End If
    End Sub   'SetText


    Friend Delegate Sub SetCompaniesText(ByVal text As String)

    Private Sub ChgCompaniesText(ByVal text As String)
        'InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.ugCompanies.InvokeRequired Then
            Dim d As New SetCompaniesText(AddressOf ChgCompaniesText)
            Me.ugCompanies.Invoke(d, New Object() {text})
        Else
            Me.ugCompanies.Text = "Companies (Records Returned = " & text & " )"
        End If
    End Sub


    Friend Delegate Sub SetContactsText(ByVal text() As String)
    ''' <summary>
    ''' The number of top-level contacts ticked; ChgContactsText sets it to the returned count.
    ''' </summary>
    Private m_ContactsSelected As Integer = 0
    Private m_ContactsLoaded As Integer = 0

    '************************************************************
    'Sets the Contacts text on the members UG
    '************************************************************
    Private Sub ChgContactsText(ByVal text() As String)
        'InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.ugContacts.InvokeRequired Then
            Dim d As New SetContactsText(AddressOf ChgContactsText)
            Me.ugContacts.Invoke(d, New Object() {text})
        Else
            Me.ugContacts.Text = "Contacts (Records Returned = " & text(0) & " )" _
                   & System.Environment.NewLine _
                   & "              (Records Loaded    = " & text(1) & " )"
            ' text(0) is stored back as the selected count, so it must convert to a number;
            ' text(1) is only shown.
            m_ContactsSelected = text(0)
        End If
    End Sub

    Private Sub ShowOutlookUGMsgBox()
        'InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.ugContacts.InvokeRequired Then
            Dim d As New LoadOutlookUGMsgBox(AddressOf ShowOutlookUGMsgBox)
            Me.Invoke(d)
        Else
            MsgBox("The folder that you selected in not the default contacts " & vbNewLine _
            & "folder.  To use the folder that you selected, the Outlook " & vbNewLine _
            & "application must also be executing.  Start the Outlook application " & vbNewLine _
            & "and then reselect the folder.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Select a Contacts Folder Error")
        End If
    End Sub


    Private m_CompaniesSelected As Integer = 0

    Friend Delegate Sub LoadOutlookUGMsgBox()

    Private Sub SetGlobalCheckState(ByVal check As Boolean)

        Dim bandIndex As Integer
        Dim bandName As String
        Dim columnName As String
        Dim band As UltraGridBand
        Dim column As UltraGridColumn
        Dim headerCheckSynch As HeaderCheckBoxSynchronization
        Dim childBandRows As RowsCollection
        Dim row As UltraGridRow

        'Set up the check box from the perspective that it checks each of the boxes,
        'if this is the case then add up the number of contacts - this will be used 
        'on the import procedures 
        band = Me.ugContacts.DisplayLayout.Bands(0)
        ' Setting the header state on the root rows ticks or clears the Contacts box of every
        ' top-level row, so the selected count becomes either all top-level rows or zero.
        band.Columns("Contacts").SetHeaderCheckedState(Me.ugContacts.Rows, check)
        If check Then
            Me.m_ContactsSelected = Me.ugContacts.Rows.Count
        Else
            Me.m_ContactsSelected = 0
        End If

        ' Runs after the count changes so the Import button reflects the new total.
        Import_Contacts_Enabled_Status()

        ' Each child band has its own check column, and the names must match the designer: the
        ' Addresses band's column is "Address", while Phones and Emails reuse the band name.
        For bandIndex = 1 To 3
            Select Case bandIndex
                Case 1
                    bandName = "Addresses"
                    columnName = "Address"
                Case 2
                    bandName = "Phones"
                    columnName = "Phones"
                Case Else
                    bandName = "Emails"
                    columnName = "Emails"
            End Select
            band = Me.ugContacts.DisplayLayout.Bands(bandName)
            column = band.Columns(columnName)
            headerCheckSynch = column.Header.CheckBoxSynchronizationResolved
            ' With RowsCollection sync each parent row's child rows keep their own header state,
            ' so every contact's child rows are set one by one; with Band sync a single call with
            ' Nothing covers the whole band.
            If headerCheckSynch = Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.RowsCollection Then
                For Each row In Me.ugContacts.Rows
                    childBandRows = row.ChildBands(bandName).Rows
                    column.SetHeaderCheckedState(childBandRows, check)
                Next row
            ElseIf headerCheckSynch = Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.Band Then
                column.SetHeaderCheckedState(Nothing, check)
            End If
        Next bandIndex
    End Sub

    Private Sub Import_Contacts_Enabled_Status()
        ' Import is allowed only with at least one contact ticked and exactly one company chosen.
        If m_ContactsSelected > 0 And m_CompaniesSelected = 1 Then
            Me.button_Import_Contacts.Enabled = True
        Else
            Me.button_Import_Contacts.Enabled = False
        End If
    End Sub

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Event Procedures "

#Region " Form Control Events "

    Private Sub dlgImportContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Contact setup is posted to the form's own thread through BeginInvoke, so Load goes
        ' straight on to the companies without waiting for it.
        Dim ContactsLoad As New GetAllContacts(AddressOf control_UI_Loading)
        Me.BeginInvoke(ContactsLoad)

        load_Companies_Control()

    End Sub

    Private Sub button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_OK.Click
        ' DialogResult is set before Close so the caller's ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub button_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub button_Select_Folder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Select_Folder.Click
        Me.Cursor = Cursors.WaitCursor

        control_UI_Loading()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub button_Reload_Companies_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_Reload_Companies.Click
        Me.Cursor = Cursors.WaitCursor

        load_Companies()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub button_Show_Company_Filterrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Show_Company_Filterrow.Click

        ' Default counts as off, so the first click always shows the filter row.
        If Me.ugCompanies.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False] _
                    Or Me.ugCompanies.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
            Me.ugCompanies.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Else
            Me.ugCompanies.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        End If
    End Sub

    Private Sub button_Import_Contacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_Import_Contacts.Click

        getSelectedContacts()

    End Sub

    Private Sub button_Show_Contacts_Filterrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_Show_Contacts_Filterrow.Click

        If Me.ugContacts.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False] _
                   Or Me.ugContacts.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
            Me.ugContacts.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Else
            Me.ugContacts.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        End If
    End Sub

    Private Sub button_Check_Uncheck_Boxes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_Check_Uncheck_Boxes.Click

        'Check the contacts 
        If Me.button_Check_Uncheck_Boxes.Text = "Check All" Then
            SetGlobalCheckState(True)
            Me.button_Check_Uncheck_Boxes.Text = "UnCheck All"
        Else
            SetGlobalCheckState(False)
            Me.button_Check_Uncheck_Boxes.Text = "Check All"
        End If
    End Sub

#End Region

#Region " Control Initialization "


    Private Sub control_UI_Loading()

        Me.ugContacts.DataSource = udsContacts

        'Once the initial population of the data have finished the grid needs to beging painting the 
        'screen allowing the user to interact with findings.
        Dim band As UltraGridBand
        ' "Band 0" is the key the designer gives the root band.
        band = Me.ugContacts.DisplayLayout.Bands("Band 0")
        band.Columns("FullName").SortIndicator = SortIndicator.Ascending
        ' Clearing first leaves FullName as the only sort column, ascending and not grouped.
        band.SortedColumns.Clear()
        band.SortedColumns.Add("FullName", False, False)
        ShowContactsCount()


    End Sub

    Private Sub ShowContactsCount()
        ' count(1) holds two elements, 0 and 1, and ChgContactsText reads both.
        Dim count(1) As String
        count(0) = Format(Me.ugContacts.Rows.Count, "###,##0")
        count(1) = Format(m_ContactsLoaded, "###,##0")
        ChgContactsText(count)
    End Sub

#End Region

#Region " Children Loading "


    Friend Delegate Sub GetAllContacts()
    Friend Delegate Sub GetAllCompanies()


    Private Sub load_Companies_Control()
        'Post the load of the control to the form's own thread
        Dim CompaniesLoad As New GetAllCompanies(AddressOf load_Companies)
        Me.BeginInvoke(CompaniesLoad)
    End Sub

    Private Sub load_Companies()

        ' Each call binds a new table, so earlier rows and the company selection are dropped.
        Dim loadedCompaniesData As New CompanyInfo.CompanyDataDataTable
        loadedCompaniesData.Merge(Me.CompanyInfo.CompanyData)

        Me.ugCompanies.DataSource = loadedCompaniesData


        ' Counted right after binding, so the caption reflects the table just bound; an empty
        ' table gives 0.
        ChgCompaniesText(Format(Me.ugCompanies.Rows.Count, "###,##0"))

    End Sub

    Private Sub getSelectedContacts()
        Dim row As UltraGridRow
        Dim companyID As Object

        ' Each ticked contact not yet imported is assigned to the selected company; the
        ' WasSelected filter then hides it.
        companyID = Me.ugCompanies.Selected.Rows(0).Cells("BelmelorID").Value
        For Each row In Me.ugContacts.Rows
            If CBool(row.Cells("Contacts").Value) AndAlso Not CBool(row.Cells("WasSelected").Value) Then
                row.Cells("WorkKey").Value = companyID
                row.Cells("WasSelected").Value = True
                m_ContactsLoaded += 1
            End If
        Next row
        ShowContactsCount()
    End Sub

#End Region

#Region " Contact Grid Events "

    Private Sub ugCompanies_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugCompanies.AfterSelectChange
        Dim row As UltraGridRow

        m_CompaniesSelected = Me.ugCompanies.Selected.Rows.Count
        If m_CompaniesSelected = 0 Then
            Me.txtSelectedCompany.Text = ""
        Else
            row = Me.ugCompanies.Selected.Rows(0)
            Me.txtSelectedCompany.Text = row.Cells("Name").Value & vbNewLine _
                & row.Cells("Addr1").Value & vbNewLine _
                & row.Cells("City").Value & ", " & row.Cells("state").Value & " " & row.Cells("postalcode").Value & vbNewLine _
                & row.Cells("country").Value
        End If
        Import_Contacts_Enabled_Status()
    End Sub

    Private Sub ugContacts_AfterHeaderCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterHeaderCheckStateChangedEventArgs) Handles ugContacts.AfterHeaderCheckStateChanged

    End Sub

    Private Sub ugContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugContacts.InitializeLayout
        Dim thisBand As UltraGridBand

        thisBand = e.Layout.Bands(0)

        'Hide any rows that have been previously inserted
        thisBand.ColumnFilters("WasSelected").FilterConditions.Clear()
        ' Rows whose WasSelected is True fail this condition and are hidden, since the grid hides
        ' filtered-out rows. Clearing first keeps repeated layout events from stacking conditions.
        thisBand.ColumnFilters("WasSelected").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, False)

        'Turn on contemporary checkbox painting in the grid
        Infragistics.Win.UIElementDrawParams.CheckBoxGlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo

    End Sub

    Private Sub ugContacts_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugContacts.CellChange
        Dim row As UltraGridRow

        If e.Cell.Column.Key = "Contacts" Then
            m_ContactsSelected = 0
            For Each row In Me.ugContacts.Rows
                If CBool(row.Cells("Contacts").Value) Then m_ContactsSelected += 1
            Next row
            Import_Contacts_Enabled_Status()
        End If
    End Sub

    Private Sub ugContacts_BeforeRowExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ugContacts.BeforeRowExpanded

    End Sub

#End Region


#End Region

End Class
