' Does the caller's part of the Import Contacts dialog: hands in three contacts and two companies,
' shows the dialog, then prints its result and what became of each contact.
Module Program

    ''' <summary>
    ''' WinForms wants a single-threaded apartment on the thread that shows the dialog, for features
    ''' such as the clipboard and drag and drop.
    ''' </summary>
    <STAThread>
    Sub Main()
        Dim dlg As New dlgImportContacts
        Dim names() As String = {"Ann Lee", "Bob Stone", "Cleo Park"}

        For i = 0 To names.Length - 1
            ' Each contact gets exactly one address, one phone and one email child row, each with
            ' its box ticked, so everything starts out chosen for import.
            Dim contact = dlg.udsContacts.Rows.Add()
            contact("Contacts") = True
            contact("FullName") = names(i)
            contact("JobTitle") = "Buyer"
            Dim address = contact.GetChildRows("Addresses").Add()
            address("Address") = True
            address("AddressType") = "Work"
            ' For i = 0 this gives "10 Oak St", and for i = 2 it gives "30 Oak St".
            address("Addr1") = (i + 1) * 10 & " Oak St"
            address("City") = "Springfield"
            Dim phone = contact.GetChildRows("Phones").Add()
            phone("Phones") = True
            phone("PhoneType") = "Work"
            phone("FullPhoneNbr") = "555-010" & i
            Dim email = contact.GetChildRows("Emails").Add()
            email("Emails") = True
            email("EmailType") = "Work"
            email("Email") = names(i).Split(" "c)(0).ToLower() & "@example.com"
        Next
        dlg.CompanyInfo.CompanyData.AddCompanyDataRow("B-100", "Acme Supply", True, "Customer", "Retail", "12 Elm St", "Springfield", "IL", "62701", "USA", "Sangamon")
        dlg.CompanyInfo.CompanyData.AddCompanyDataRow("B-200", "Bolt Works", False, "Vendor", "Industry", "9 Mill Rd", "Peoria", "IL", "61602", "USA", "Peoria")

        ' ShowDialog blocks until the dialog closes, so the loop below sees whatever the dialog
        ' wrote into the rows.
        Console.WriteLine(dlg.ShowDialog().ToString())
        For Each contact In dlg.udsContacts.Rows
            Console.WriteLine(contact("FullName") & ": WasSelected " & contact("WasSelected") & ", WorkKey " & contact("WorkKey"))
        Next
    End Sub

End Module
