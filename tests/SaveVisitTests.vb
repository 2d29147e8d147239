Imports AngleSharp.Html.Dom
Imports Xunit

''' <summary>
''' Posts the registration form to save new patients and visits and checks the stored Patient and
''' Visit rows, including each refusal and its warning.
''' </summary>
<Collection("Site")>
Public Class SaveVisitTests

    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
    End Sub

    ''' <summary>A new patient's form as the user fills it, SetAge having filled the ages.</summary>
    Private Shared Function NewPatient(ByVal FirstName As String) As Dictionary(Of String, String)
        ' The age boxes are filled as SetAge would fill them; hidReligion and hidBloodGroup carry
        ' codes whose names the reopened form must show.
        Return New Dictionary(Of String, String) From {
            {"cmbtitle", "1"}, {"txtFirstName", FirstName}, {"txtSurname", "Hamad"}, {"cmbGender", "M"}, {"txtDOB", "03/07/1979"},
            {"txtAgeYears", "47"}, {"txtAgeMonths", "5"}, {"txtAgeDays", "12"}, {"txtAdd1", "Villa 9"}, {"txtMobile", "0507778888"},
            {"txtEmail", "yusuf@example.com"}, {"txtNationality", "Qatari"}, {"hidNationality", "QA"}, {"hidReligion", "RL1"},
            {"hidBloodGroup", "BG1"}, {"txtRelativeName", "Ali"}, {"txtPrAdd1", "PO Box 9"}, {"txtPrPhone", "044440000"},
            {"txtFNationality", "Qatari"}, {"txtPassportNo", "Z998877"}, {"txtIssuedPlace", "Doha"}, {"txtIssuedDate", "05/01/2020"},
            {"txtExpDate", "04/01/2030"}, {"txtFDocNo", "DOC-9"}, {"txtIssuedDetails", "Work visa"}, {"txtDocIssuedDate", "10/02/2021"},
            {"txtDocExpDate", "09/02/2027"}, {"txtFRemarks", "first visit"}}
    End Function

    <Fact>
    Public Async Function SavesANewPatientsRegistration() As Task
        StorePatient(Site, "P3100") ' the masters that the codes name
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?Mode=REGISTRATION")

        Await Browser.PostBackAsync("btnRegistration", NewPatient("Yusuf"))

        Assert.Contains("ShowSuccess();", Browser.Html)
        ' The patient number is assigned on save, so the visit is found through the name; Single
        ' also rules out a second patient or visit.
        Dim Visit As Dictionary(Of String, Object) = Site.Sql("SELECT v.* FROM Visit v JOIN Patient p ON p.PT_NO = v.PT_NO WHERE p.PTC_PTNAME = 'Yusuf'").Single
        ' Doctor and hospital come from the sign-in and the user from the clerk login; emergency
        ' is expected off and tax on by default for H1.
        Assert.Equal(New Object() {"D1", "H1", "clerk", "N", "Y"}, {Visit("DO_CODE"), Visit("MH_CODE"), Visit("US_CODE"), Visit("VSC_EMERGENCY"), Visit("VSC_TAXREQ")})
        Dim Page As IHtmlDocument = Await Browser.OpenAsync("/EMR/Registration.aspx?pt_no=" & Visit("PT_NO").ToString)
        ' Every entered field must come back on reopening except the three age boxes, which are
        ' left out of the comparison.
        Browser.AssertFields(NewPatient("Yusuf").Where(Function(f) Not f.Key.StartsWith("txtAge")))
        Assert.Equal(Visit("PT_NO").ToString, Browser.Field("txtPatientID"))
        Assert.Equal({"Islam", "O+"}, {Browser.Field("txtReligion"), Browser.Field("txtBloodGroup")})
    End Function

    <Fact>
    Public Async Function SavesAnExistingPatientsVisitWithTheTickedInsurance() As Task
        StorePatient(Site, "P3101")
        ' The query's bkslno, sSerialNo and DoCode are expected to reach the visit as APBK_SLNO,
        ' VSN_SERIALNO and DO_CODE, with the doctor overriding the signed-in D1.
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3101&bkslno=77&sSerialNo=5&DoCode=D9")

        ' Nothing for chkTaxReqd is expected to untick it, and ctl03's chkSelect ticks the second
        ' grid row, the SP-002 insurance.
        Await Browser.PostBackAsync("btnRegistration", New Dictionary(Of String, String) From {
            {"chkEmergency", "on"}, {"chkMLC", "on"}, {"chkTaxReqd", Nothing}, {"chkInsurance", "on"}, {"grdInsurance$ctl03$chkSelect", "on"}})

        Assert.Contains("ShowSuccess();", Browser.Html)
        Dim Visit As Dictionary(Of String, Object) = Site.Sql("SELECT * FROM Visit WHERE PT_NO = 'P3101'").Single
        Dim Insurance As Object = Site.Sql("SELECT INS_SLNO FROM PatientInsurance WHERE INS_POLICYNO = 'SP-002' AND PT_NO = 'P3101'").Single()("INS_SLNO")
        ' Integer columns come back from SQLite as Long, so the object comparison needs 77L and 5L
        ' rather than plain 77 and 5.
        Assert.Equal(New Object() {"D9", "H1", "clerk", "Y", "Y", "N", 77L, 5L, Insurance, "SC2"},
                     {Visit("DO_CODE"), Visit("MH_CODE"), Visit("US_CODE"), Visit("VSC_EMERGENCY"), Visit("VSC_MLC"), Visit("VSC_TAXREQ"),
                      Visit("APBK_SLNO"), Visit("VSN_SERIALNO"), Visit("INS_SLNO"), Visit("SCHEMECODE")})
    End Function

    <Fact>
    Public Async Function RefusesWhatBreaksARuleAndSavesNothing() As Task
        ' Keyed by the expected warning, each rule lists the fields to change; a single space must
        ' count as a blank first name, and a year-first birth date as a bad format.
        Dim Rules As New Dictionary(Of String, Dictionary(Of String, String)) From {
            {"First Name cannot be blank", New Dictionary(Of String, String) From {{"txtFirstName", " "}}},
            {"Select Gender", New Dictionary(Of String, String) From {{"cmbGender", "Select"}}},
            {"Date of Birth cannot be blank", New Dictionary(Of String, String) From {{"txtDOB", ""}}},
            {"Enter Valid Date of Birth in DD/MM/YYYY Format", New Dictionary(Of String, String) From {{"txtDOB", "1979-07-03"}}},
            {"Mobile Number cannot be blank", New Dictionary(Of String, String) From {{"txtMobile", ""}}},
            {"Email cannot be blank", New Dictionary(Of String, String) From {{"txtEmail", ""}}}}
        For Each Rule As KeyValuePair(Of String, Dictionary(Of String, String)) In Rules
            ' A new browser per rule keeps each refused attempt independent.
            Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?Mode=REGISTRATION")
            Dim Form As Dictionary(Of String, String) = NewPatient("Refused")
            For Each Change As KeyValuePair(Of String, String) In Rule.Value
                Form(Change.Key) = Change.Value
            Next
            Await Browser.PostBackAsync("btnRegistration", Form)
            Assert.Contains($"ShowError('Warning','{Rule.Key}');", Browser.Html)
        Next
        ' No attempt, whatever rule it broke, may leave a patient behind.
        Assert.Empty(Site.Sql("SELECT * FROM Patient WHERE PTC_PTNAME = 'Refused'"))

        Dim NoEmail As Dictionary(Of String, String) = NewPatient("NoEmail")
        NoEmail("txtEmail") = ""
        ' Ticking chkNAEmail lets a blank email through, and the email must then be stored as NULL
        ' rather than as an empty string.
        NoEmail("chkNAEmail") = "on"
        Await (Await Site.OpenSignedInAsync("/EMR/Registration.aspx?Mode=REGISTRATION")).PostBackAsync("btnRegistration", NoEmail)
        Assert.Single(Site.Sql("SELECT * FROM Patient WHERE PTC_PTNAME = 'NoEmail' AND PTC_EMAIL IS NULL"))

        StorePatient(Site, "P3102")
        Dim Visit As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3102")
        ' A save with Insurance ticked and no grid row selected is refused; with it unticked the
        ' same page saves, and a third save of the same visit is refused as a duplicate, leaving
        ' one visit.
        Await Visit.PostBackAsync("btnRegistration", New Dictionary(Of String, String) From {{"chkInsurance", "on"}})
        Assert.Contains("ShowError('Warning','Select an Insurance Policy.');", Visit.Html)
        Await Visit.PostBackAsync("btnRegistration", New Dictionary(Of String, String) From {{"chkInsurance", Nothing}})
        Await Visit.PostBackAsync("btnRegistration")
        Assert.Contains("ShowError('Warning','Duplicate visit entry.cannot save.');", Visit.Html)
        Assert.Single(Site.Sql("SELECT * FROM Visit WHERE PT_NO = 'P3102'"))

        StorePatient(Site, "P3103")
        ' An Admission row for the patient is enough for the save to be refused and for no visit
        ' to be stored.
        Site.Sql("INSERT INTO Admission (PT_NO, ADD_ADMITDATE) VALUES ('P3103', '2026-01-01')")
        Dim Admitted As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3103")
        Await Admitted.PostBackAsync("btnRegistration")
        Assert.Contains("ShowError('Warning','Patient admitted');", Admitted.Html)
        Assert.Empty(Site.Sql("SELECT * FROM Visit WHERE PT_NO = 'P3103'"))
    End Function

End Class
