Imports AngleSharp.Html.Dom
Imports Xunit

''' <summary>
''' Exercises the insurance panes of the registration page through postbacks, checking the page and
''' the PatientInsurance and Visit rows; the Site collection gives it the same running site and
''' database as the other classes, one test at a time.
''' </summary>
<Collection("Site")>
Public Class InsuranceTests

    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
    End Sub

    ''' <summary>A new insurance as the pickers and the user fill it, with Insurance ticked.</summary>
    Private Shared Function NewInsurance(ByVal PolicyNo As String) As Dictionary(Of String, String)
        ' Hidden fields carry the codes the pickers would set, and text boxes carry the user's
        ' entries with dates as DD/MM/YYYY; only the policy number varies, so each test finds its
        ' own rows by it.
        Return New Dictionary(Of String, String) From {
            {"chkInsurance", "on"}, {"hidInsurance", "IC2"}, {"hidPolicy", "PO2"}, {"hidScheme", "SC2"}, {"hidTpCode", "TP1"},
            {"hidOrganisation", "OG1"}, {"txtTPAID", "T-9"}, {"txtPolicyNo", PolicyNo}, {"txtMemberID", "MEM-9"}, {"txtInsurType", "I"},
            {"txtInsuValidFrom", "01/12/2026"}, {"txtInsuValidTo", "28/12/2030"}, {"txtOPMaxLimit", "2500"}, {"txtCoPayPer", "10"},
            {"txtCoPayProcPer", "20"}, {"txtDeductConsultPer", "5"}, {"txtDeductProcPer", "6"}, {"txtDedAmtConsult", "50"}, {"txtDedAmtProc", "60"}}
    End Function

    <Fact>
    Public Async Function AddNewInsuranceShowsEmptyPanes() As Task
        StorePatient(Site, "P3200")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3200")

        Dim Page As IHtmlDocument = Await Browser.PostBackAsync("btnAddInsurance")

        Assert.NotNull(Page.GetElementById("divInsurance1"))
        Assert.NotNull(Page.GetElementById("divInsurance2"))
        Assert.NotNull(Page.GetElementById("btnCloseInsurances"))
        ' While the panes show, the grid and the Add button must be gone, and the fields must be
        ' blank even though the patient has stored insurances.
        Assert.Null(Page.GetElementById("grdInsurance"))
        Assert.Null(Page.GetElementById("btnAddInsurance"))
        Assert.Equal({"Y", "", "", ""}, {Browser.Field("hidNewIns"), Browser.Field("txtInsurance"), Browser.Field("txtPolicyNo"), Browser.Field("txtInsuValidTo")})
    End Function

    <Fact>
    Public Async Function SavesAVisitWithANewInsurance() As Task
        StorePatient(Site, "P3201")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3201")
        Await Browser.PostBackAsync("btnAddInsurance")

        Await Browser.PostBackAsync("btnRegistration", NewInsurance("NEW-3201"))

        Assert.Contains("ShowSuccess();", Browser.Html)
        Dim Saved As Dictionary(Of String, Object) = Site.Sql("SELECT * FROM PatientInsurance WHERE INS_POLICYNO = 'NEW-3201'").Single
        ' Dates entered day first are expected stored year first, compared on ten characters so
        ' any time part is ignored; amounts and percentages are expected as Double, so integer
        ' values from SQLite would fail the object comparison.
        Assert.Equal(New Object() {"P3201", "IC2", "PO2", "SC2", "TP1", "OG1", "T-9", "MEM-9", "I", "2026-12-01", "2030-12-28", 2500.0, 10.0, 20.0, 5.0, 6.0, 50.0, 60.0},
                     {Saved("PT_NO"), Saved("INSCODE"), Saved("POLICYCODE"), Saved("SCHEMECODE"), Saved("TPCODE"), Saved("ORGANISATIONCODE"),
                      Saved("TPA_ID"), Saved("INC_MEMBERID"), Saved("POC_TYPE"), Saved("IND_PFDATE").ToString.Substring(0, 10),
                      Saved("IND_PTO").ToString.Substring(0, 10), Saved("IND_MAXLIMIT"), Saved("OP_CONCOPAYMENTPER"), Saved("OP_COPAYMENTPER"),
                      Saved("OPN_DEDUCTPER"), Saved("OPN_PRODEDUCTPER"), Saved("OP_DEDUCTAMT"), Saved("OPN_PRODEDUCTAMT")})
        ' The visit must carry the new insurance's serial number and scheme code; Single also
        ' checks that only one visit was made.
        Assert.Equal(New Object() {Saved("INS_SLNO"), "SC2"}, Site.Sql("SELECT INS_SLNO, SCHEMECODE FROM Visit WHERE PT_NO = 'P3201'").Single.Values)
        Dim Page As IHtmlDocument = Await Browser.OpenAsync("/EMR/Registration.aspx?pt_no=P3201")
        Assert.Contains(Page.QuerySelectorAll("#grdInsurance span"), Function(s) s.TextContent = "NEW-3201")

        ' A new patient's insurance is saved for the number the patient gets.
        Dim Registration As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?Mode=REGISTRATION")
        Await Registration.PostBackAsync("btnAddInsurance")
        Dim Form As Dictionary(Of String, String) = NewInsurance("NEW-REG")
        ' Patient fields are merged into the insurance form; chkNAEmail is ticked because no email
        ' is given, which the save would otherwise refuse.
        For Each Field As KeyValuePair(Of String, String) In New Dictionary(Of String, String) From {
                {"txtFirstName", "Insured"}, {"cmbGender", "F"}, {"txtDOB", "01/01/1990"}, {"txtAgeYears", "36"}, {"txtAgeMonths", "11"},
                {"txtAgeDays", "14"}, {"txtMobile", "0501112222"}, {"chkNAEmail", "on"}}
            Form(Field.Key) = Field.Value
        Next
        Await Registration.PostBackAsync("btnRegistration", Form)
        ' The join finds a row only if the insurance, patient and visit share one PT_NO and the
        ' visit uses the new INS_SLNO.
        Assert.Single(Site.Sql("SELECT * FROM PatientInsurance i JOIN Patient p ON p.PT_NO = i.PT_NO JOIN Visit v ON v.INS_SLNO = i.INS_SLNO AND v.PT_NO = p.PT_NO
                                WHERE i.INS_POLICYNO = 'NEW-REG' AND p.PTC_PTNAME = 'Insured'"))
    End Function

    <Fact>
    Public Async Function ViewShowsTheChosenInsuranceReadOnly() As Task
        StorePatient(Site, "P3202")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3202")

        ' ctl03 is the second grid row, which the expected values show is the SP-002 insurance
        ' with no TPA.
        Await Browser.PostBackAsync("grdInsurance$ctl03$imgViewIns")

        ' The TPA name is empty because this insurance's TPCODE is NULL; the valid-to year matches
        ' StorePatient's next-year value.
        Dim Expected As New Dictionary(Of String, String) From {
            {"txtTPAName", ""}, {"txtInsurance", "Silver Plan"}, {"txtPolicy", "Silver Plan"}, {"txtInsOrganisation", "Oman Care"},
            {"txtPolicyNo", "SP-002"}, {"txtMemberID", "M-2"}, {"txtScheme", "Scheme B"}, {"hidScheme", "SC2"}, {"txtInsurType", "I"},
            {"txtInsuValidFrom", "01/01/2026"}, {"txtInsuValidTo", $"30/06/{Date.Today.Year + 1}"}, {"txtOPMaxLimit", "3000"},
            {"txtCoPayPer", "15"}, {"txtCoPayProcPer", "25"}}
        Browser.AssertFields(Expected)
        Assert.Equal("Policy based", Browser.Document.GetElementById("lblSchemeType").TextContent)
        ' Read-only is shown by a script that disables every input, select and textarea inside
        ' Insuretbl.
        Assert.Contains("$('input, select,  textarea','#Insuretbl').attr('disabled','disabled');", Browser.Html)

        Await Browser.OpenAsync("/EMR/Registration.aspx?pt_no=P3202")
        Await Browser.PostBackAsync("grdInsurance$ctl02$imgViewIns")
        ' The first row, ctl02, is the insurance stored with TP1, so a TPA name is filled and the
        ' scheme type reads TPA based.
        Assert.Equal({"NextCare", "Gold Plan", "TPA based"}, {Browser.Field("txtTPAName"), Browser.Field("txtPolicy"), Browser.Document.GetElementById("lblSchemeType").TextContent})
    End Function

    <Fact>
    Public Async Function CloseHidesThePanesAndShowsTheGrid() As Task
        StorePatient(Site, "P3203")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3203")
        Await Browser.PostBackAsync("grdInsurance$ctl03$imgViewIns")

        Dim Page As IHtmlDocument = Await Browser.PostBackAsync("btnCloseInsurances")

        Assert.Null(Page.GetElementById("divInsurance1"))
        Assert.Null(Page.GetElementById("divInsurance2"))
        Assert.NotNull(Page.GetElementById("btnAddInsurance"))
        ' Minus the header row this leaves two rows: StorePatient stores three insurances, but the
        ' third has expired.
        Assert.Equal(2, Page.QuerySelectorAll("#grdInsurance tr").Length - 1)
    End Function

    <Fact>
    Public Async Function RefusesANewInsuranceWithNoNameOrABadDate() As Task
        StorePatient(Site, "P3204")
        ' Each field maps to the bad value put in it and the warning expected: an empty insurance
        ' code, a year-first date, and a day that February lacks.
        Dim Refusals As New Dictionary(Of String, String()) From {
            {"hidInsurance", {"", "Enter Insurance Name"}},
            {"txtInsuValidFrom", {"2026-12-01", "Enter Valid Date in DD/MM/YYYY Format"}},
            {"txtInsuValidTo", {"31/02/2030", "Enter Valid Date in DD/MM/YYYY Format"}}}
        For Each Refusal As KeyValuePair(Of String, String()) In Refusals
            ' A fresh browser per case keeps one refusal's page state out of the next.
            Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3204")
            Await Browser.PostBackAsync("btnAddInsurance")
            Dim Form As Dictionary(Of String, String) = NewInsurance("BAD-3204")
            Form(Refusal.Key) = Refusal.Value(0)
            Await Browser.PostBackAsync("btnRegistration", Form)
            Assert.Contains($"ShowError('Warning','{Refusal.Value(1)}');", Browser.Html)
        Next
        ' Every case used this policy number and patient, so these checks cover all attempts: none
        ' may store an insurance or a visit.
        Assert.Empty(Site.Sql("SELECT * FROM PatientInsurance WHERE INS_POLICYNO = 'BAD-3204'"))
        Assert.Empty(Site.Sql("SELECT * FROM Visit WHERE PT_NO = 'P3204'"))
    End Function

End Class
