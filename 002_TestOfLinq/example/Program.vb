' Fills a CompanyInfo with two companies, writes it as XML to standard output, reads that XML
' back into a new CompanyInfo and prints each company read.
Module Program

    Sub Main()
        Dim info As New CompanyInfo
        info.CompanyData.AddCompanyDataRow("N-100", "Acme Supply", True, "Customer", "Retail", "12 Elm St", "Springfield", "IL", "62701", "USA", "Sangamon")
        info.CompanyData.AddCompanyDataRow("N-200", "Bolt Works", False, "Vendor", "Industry", "9 Mill Rd", "Peoria", "IL", "61602", "USA", "Peoria")

        Dim xml As New IO.StringWriter
        info.WriteXml(xml)
        Console.WriteLine(xml)

        Dim copy As New CompanyInfo
        copy.ReadXml(New IO.StringReader(xml.ToString()))
        For Each company In copy.CompanyData
            Console.WriteLine(company.NetgainID & " " & company.Name)
        Next
    End Sub

End Module
