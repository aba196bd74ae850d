' Adds a handler to the CompanyData table's row-changing event, which is raised before each row
' change takes effect.
Partial Class CompanyInfo
    Partial Class CompanyDataDataTable
        Private Sub CompanyDataDataTable_CompanyDataRowChanging(ByVal sender As System.Object, ByVal e As CompanyInfo.CompanyDataRowChangeEvent) Handles Me.CompanyDataRowChanging

        End Sub

    End Class

End Class
