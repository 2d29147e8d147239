Imports AngleSharp.Html.Dom
Imports Xunit

''' <summary>
''' Tests in the "Site" collection share one SiteFixture and run one after another, not in parallel.
''' </summary>
<Collection("Site")>
Public Class AppointmentTests

    ''' <summary>
    ''' The fixture is injected by xUnit through the constructor.
    ''' </summary>
    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
    End Sub

    <Fact>
    Public Async Function RegistersFromABooking() As Task
        ' A second booking is added so the test shows the page loads the booking named by bkslno,
        ' not merely the first or only row.
        Site.Sql("INSERT INTO AppointmentBooking VALUES (4101, 'Sara Ali', '0559876543', 'sara@example.com', '3', 'Flat 12, Marina'),
                  (4102, 'Other Person', '0500000000', 'other@example.com', '1', 'Elsewhere')")
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?bkslno=4101")
        Dim Page As IHtmlDocument = Browser.Document

        Assert.Equal("Patient Registration", Page.GetElementById("divPatientTitle").TextContent)
        ' The title select is expected to hold "3", the booking's salutation code.
        Assert.Equal({"Sara Ali", "0559876543", "sara@example.com", "3", "Flat 12, Marina", "GEN"},
                     {Browser.Field("txtFirstName"), Browser.Field("txtMobile"), Browser.Field("txtEmail"), Browser.Field("cmbtitle"), Browser.Field("txtAdd1"), Browser.Field("cmbPatientType")})
    End Function

    <Fact>
    Public Async Function AnUnknownBookingLeavesTheFormEmpty() As Task
        ' No booking has this serial; the page must still render its title with empty fields
        ' rather than fail.
        Dim Browser As Browser = Await Site.OpenSignedInAsync("/EMR/Registration.aspx?bkslno=999999")
        Dim Page As IHtmlDocument = Browser.Document

        Assert.Equal("Patient Registration", Page.GetElementById("divPatientTitle").TextContent)
        Assert.Equal({"", "", ""}, {Browser.Field("txtFirstName"), Browser.Field("txtMobile"), Browser.Field("txtEmail")})
    End Function

End Class
