Imports AngleSharp.Html.Dom
Imports Xunit

''' <summary>
''' Opens existing patients by pt_no and checks the filled form, photo and insurance grid, sharing
''' the Site collection's running site.
''' </summary>
<Collection("Site")>
Public Class OpenPatientTests

    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
    End Sub

    <Fact>
    Public Async Function OpensAnExistingPatientForAnEmergencyVisit() As Task
        StorePatient(Site, "P3001")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3001&Emergency=Y")
        Dim Page As IHtmlDocument = Browser.Document

        Assert.Equal("Patient Visit", Page.GetElementById("divPatientTitle").TextContent)
        Assert.Equal("P3001", Browser.Field("txtPatientID"))
        Browser.AssertFields(StoredPatientFields)
        Assert.True(Browser.IsChecked("chkEmergency"))
        ' The age boxes are left to the SetAge script, so the test checks that it is called with
        ' the stored birth date in DD/MM/YYYY form.
        Assert.Contains("SetAge('20/04/1985');", Browser.Html)
        ' The photo source joins a relative folder, with a backslash, to the PatientPhoto name
        ' that StorePatient builds as p plus the number plus .jpg.
        Assert.Equal("../Img\PatientPhoto\pP3001.jpg", Page.GetElementById("imgPhoto").GetAttribute("src"))
        ' Skips the header row and joins each row's span texts with |; only two rows are expected,
        ' because the expired third insurance is left out.
        Dim Grid As String() = Page.QuerySelectorAll("#grdInsurance tr").Skip(1).Select(Function(r) String.Join("|", r.QuerySelectorAll("span").Select(Function(s) s.TextContent))).ToArray
        Assert.Equal({$"Gulf Insurance|Gold Plan|GP-001|31/12/{Date.Today.Year + 1}", $"Oman Care|Silver Plan|SP-002|30/06/{Date.Today.Year + 1}"}, Grid)
    End Function

    <Fact>
    Public Async Function BackShowsThePhotoThatTheCaptureStored() As Task
        StorePatient(Site, "P3002")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=P3002")
        ' The photo name changes in the database after the page is open, so the following postback
        ' must reread it rather than keep the first value.
        Site.Sql("UPDATE Patient SET PatientPhoto = 'newP3002.png' WHERE PT_NO = 'P3002'")

        Dim Page As IHtmlDocument = Await Browser.PostBackAsync("btnCloseImgUpload")

        Assert.Equal("../Img\PatientPhoto\newP3002.png", Page.GetElementById("imgPhoto").GetAttribute("src"))
    End Function

    <Fact>
    Public Async Function AnUnknownPatientNumberLeavesTheFormEmpty() As Task
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?pt_no=999999")
        Dim Page As IHtmlDocument = Browser.Document

        Assert.Equal("Patient Visit", Page.GetElementById("divPatientTitle").TextContent)
        Assert.Equal("", Browser.Field("txtPatientID"))
        Assert.Equal("", Browser.Field("txtFirstName"))
        Assert.Equal("../Img/nophoto.png", Page.GetElementById("imgPhoto").GetAttribute("src"))
        Assert.Empty(Page.QuerySelectorAll("#grdInsurance tr"))
    End Function

End Class
