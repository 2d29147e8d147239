Imports System.Globalization
Imports AngleSharp.Html.Dom
Imports Xunit

<Collection("Site")>
Public Class OpenRegistrationTests

    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
    End Sub

    <Fact>
    Public Async Function OpensANewRegistrationWithTheListsAndTheHospitalsTax() As Task
        ' INSERT OR IGNORE lets the row already exist from an earlier run in the shared database;
        ' this second hospital is expected to leave tax unticked where H1 ticks it.
        Site.Sql("INSERT OR IGNORE INTO MultiHospital VALUES ('H2', 'Clinic', 'N')")
        Dim Browser As Browser = Site.NewBrowser()
        Await Browser.SignInAsync("user1", "H1", "D1")
        Dim Page As IHtmlDocument = Await Browser.OpenAsync("/EMR/Registration.aspx")

        Assert.Equal("Patient Registration", Page.GetElementById("divPatientTitle").TextContent)
        ' Both sides are put in ordinal order, so only the set of patient type codes is compared;
        ' salutations below must appear in SaCode order.
        Assert.Equal(Site.Sql("SELECT PT_CODE FROM PatientType ORDER BY PT_CODE").Select(Function(r) r("PT_CODE").ToString),
                     CType(Page.GetElementById("cmbPatientType"), IHtmlSelectElement).Options.Select(Function(o) o.Value).OrderBy(Function(v) v, StringComparer.Ordinal))
        Assert.Equal(Site.Sql("SELECT SaAlias FROM Salutation ORDER BY SaCode").Select(Function(r) r("SaAlias").ToString),
                     CType(Page.GetElementById("cmbtitle"), IHtmlSelectElement).Options.Select(Function(o) o.Text))
        ' Invariant culture keeps the slashes whatever the machine's date settings.
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), Browser.Field("txtRegDate"))
        Assert.True(Browser.IsChecked("chkTaxReqd"))

        ' Signing in again on the same browser switches the hospital for the next page load.
        Await Browser.SignInAsync("user1", "H2", "D1")
        Await Browser.OpenAsync("/EMR/Registration.aspx")
        Assert.False(Browser.IsChecked("chkTaxReqd"))
    End Function

    <Fact>
    Public Async Function SendsAVisitorWhoIsNotSignedInToSignIn() As Task
        Dim Browser As Browser = Site.NewBrowser()
        Await Browser.OpenAsync("/EMR/Registration.aspx")
        Assert.Equal("/Login.aspx", Browser.Url.AbsolutePath)
        ' The return address is URL-encoded, with lowercase %2f for each slash.
        Assert.Contains("ReturnUrl=%2fEMR%2fRegistration.aspx", Browser.Url.Query)
    End Function

End Class
