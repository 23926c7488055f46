Imports Xunit

''' <summary>
''' Every "Site" collection class shares one served site, and xUnit runs a collection's tests one
''' after another, so resetting its database cannot race another class.
''' </summary>
<Collection("Site")>
Public Class PageTests

    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
        ' xUnit makes a new instance for each test, so each test starts from the bare schema.
        site.ResetDatabase()
    End Sub

    <Fact>
    Public Sub OpensForANewUserWithTheHospitalsDecimalsAndEmptyGrids()
        ' The page is opened after this update, so its hidden fields show these hospital values.
        site.Sql("UPDATE HOSPITAL SET MHN_DECIMAL = 3, MHC_PHTAXCALCINPATIENTMODE = 'N'")
        Dim page As New PageClient(site)
        Assert.Equal("3", page.Value("hidDecimalcount"))
        Assert.Equal("N", page.Value("hdnIPTaxMode"))
        Assert.Equal("NIL", page.Value("hdnNillTaxCode"))
        ' Each grid must keep its header row but have no data cells.
        For Each grid As String In {"tblLabTop", "tblLabBottom", "tblPharmTop", "tblPharmBottom", "tblAdvance", "tblConsultationTop", "tblConsultationBottom"}
            Assert.Contains("<th>", page.Grid(grid))
            Assert.DoesNotContain("<td", page.Grid(grid))
        Next
        Assert.Contains("Transfer all pending requests", page.Html)
    End Sub

End Class
