Imports System.IO
Imports Xunit

Public Class CompanyInfoTests

    <Fact>
    Public Sub AddedRowReadsBackAndRoundTripsThroughXml()
        Dim info As New CompanyInfo
        ' Passing Nothing for county leaves that column null. The typed row reports this through
        ' IscountyNull and by throwing from the county property.
        Dim row = info.CompanyData.AddCompanyDataRow("N-1", "Acme", True, "Customer", "Retail", "1 Main St", "Springfield", "IL", "62701", "USA", Nothing)

        Assert.Equal("N-1", row.NetgainID)
        Assert.Equal("Acme", row.Name)
        Assert.True(row.IsDefault)
        Assert.Equal("62701", row.postalcode)
        Assert.False(row.IsNetgainIDNull())
        Assert.True(row.IscountyNull())
        Assert.Throws(Of StrongTypingException)(Function() row.county)

        Dim xml As New StringWriter
        info.WriteXml(xml)
        Dim copy As New CompanyInfo
        copy.ReadXml(New StringReader(xml.ToString()))

        Assert.Equal(1, copy.CompanyData.Count)
        Assert.Equal("N-1", copy.CompanyData(0).NetgainID)
        Assert.Equal("Springfield", copy.CompanyData(0).City)
        ' WriteXml leaves out null columns and ReadXml leaves them null again, so county is still
        ' null after the round trip.
        Assert.True(copy.CompanyData(0).IscountyNull())
    End Sub

End Class
