Imports System.Net
Imports System.Net.Http
Imports AngleSharp.Dom
Imports AngleSharp.Html.Dom
Imports AngleSharp.Html.Parser

''' <summary>Uses the site over HTTP as a browser does: keeps the session cookie, follows redirects, posts the form back.</summary>
Public Class Browser

    ''' <summary>
    ''' One client with its own CookieContainer per Browser, so the session cookie from sign-in goes
    ''' with every later request, and redirects are followed automatically.
    ''' </summary>
    Private ReadOnly Client As HttpClient
    ''' <summary>
    ''' Document, Url and Html are replaced by every load; PostBackAsync reads Document and Url, so
    ''' a page must be loaded first.
    ''' </summary>
    Public Property Document As IHtmlDocument
    Public Property Url As Uri
    Public Property Html As String

    Public Sub New(ByVal BaseUrl As String)
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer}) With {.BaseAddress = New Uri(BaseUrl)}
    End Sub

    Public Function SignInAsync(ByVal UserCode As String, ByVal HoCode As String, ByVal DoCode As String) As Task(Of IHtmlDocument)
        ' Signing in through the login's query values redirects to the registration page, which
        ' becomes the loaded Document.
        Return OpenAsync($"/Login.aspx?UserCode={UserCode}&HoCode={HoCode}&DoCode={DoCode}&ReturnUrl=/EMR/Registration.aspx")
    End Function

    Public Async Function OpenAsync(ByVal PathAndQuery As String) As Task(Of IHtmlDocument)
        Return Await LoadAsync(Await Client.GetAsync(PathAndQuery))
    End Function

    ''' <summary>
    ''' Posts the form back with its fields as they stand, changed by Changes (Nothing unticks a box);
    ''' Button is a submit button's name, or the target of __doPostBack.
    ''' </summary>
    Public Async Function PostBackAsync(ByVal Button As String, Optional ByVal Changes As IDictionary(Of String, String) = Nothing) As Task(Of IHtmlDocument)
        ' Only the page's first form is posted.
        Dim Form As IHtmlFormElement = Document.Forms(0)
        Dim Fields As New Dictionary(Of String, String)
        For Each Element As IElement In Form.Elements
            Dim Name As String = Element.GetAttribute("name")
            If String.IsNullOrEmpty(Name) Then Continue For
            Select Case True
                Case TypeOf Element Is IHtmlInputElement
                    Dim Input As IHtmlInputElement = CType(Element, IHtmlInputElement)
                    Select Case Input.Type
                        Case "checkbox", "radio"
                            ' An unticked box sends nothing, as in a browser; a ticked one without
                            ' a value attribute sends "on".
                            If Input.IsChecked Then Fields(Name) = If(Input.GetAttribute("value"), "on")
                        ' Other input types (submit, image, file, button) are skipped here; only
                        ' the clicked button is added below.
                        Case "text", "hidden", "password"
                            Fields(Name) = Input.Value
                    End Select
                Case TypeOf Element Is IHtmlSelectElement
                    Dim Selected As IHtmlOptionElement = CType(Element, IHtmlSelectElement).Options.FirstOrDefault(Function(o) o.IsSelected)
                    ' With no option marked selected the first option is sent, as a browser would;
                    ' a select without options makes First throw.
                    Fields(Name) = If(Selected, CType(Element, IHtmlSelectElement).Options.First).Value
                Case TypeOf Element Is IHtmlTextAreaElement
                    Fields(Name) = CType(Element, IHtmlTextAreaElement).Value
            End Select
        Next
        If Changes IsNot Nothing Then
            For Each Change As KeyValuePair(Of String, String) In Changes
                ' A Nothing value removes the field, which is how a box is unticked.
                If Change.Value Is Nothing Then Fields.Remove(Change.Key) Else Fields(Change.Key) = Change.Value
            Next
        End If
        ' An image button sends name.x and name.y, a submit sends name=value, and any other name
        ' is posted as __EVENTTARGET, the way __doPostBack marks the control that raised the
        ' postback.
        Dim Clicked As IElement = Form.Elements.FirstOrDefault(Function(e) e.GetAttribute("name") = Button)
        If Clicked IsNot Nothing AndAlso Clicked.GetAttribute("type") = "image" Then
            Fields(Button & ".x") = "5"
            Fields(Button & ".y") = "5"
        ElseIf Clicked IsNot Nothing AndAlso Clicked.GetAttribute("type") = "submit" Then
            Fields(Button) = Clicked.GetAttribute("value")
        Else
            Fields("__EVENTTARGET") = Button
        End If
        ' The form's action is resolved against the current Url, so a relative action posts back
        ' to the right page.
        Return Await LoadAsync(Await Client.PostAsync(New Uri(Url, Form.GetAttribute("action")), New FormUrlEncodedContent(Fields)))
    End Function

    Private Async Function LoadAsync(ByVal Response As HttpResponseMessage) As Task(Of IHtmlDocument)
        ' A non-success status throws here, so a server error fails the test at this point.
        Response.EnsureSuccessStatusCode()
        ' After redirects the request message holds the final URL, which later relative posts
        ' resolve against.
        Url = Response.RequestMessage.RequestUri
        Html = Await Response.Content.ReadAsStringAsync()
        Document = New HtmlParser().ParseDocument(Html)
        Return Document
    End Function

    ''' <summary>The value of the field with that id: an input's value, a select's chosen option, a textarea's text.</summary>
    Public Function Field(ByVal Id As String) As String
        ' An id that is not found, or an element of another kind, makes the cast or the Value read
        ' throw.
        Dim Element As IElement = Document.GetElementById(Id)
        If TypeOf Element Is IHtmlSelectElement Then Return CType(Element, IHtmlSelectElement).Value
        If TypeOf Element Is IHtmlTextAreaElement Then Return CType(Element, IHtmlTextAreaElement).Value
        Return CType(Element, IHtmlInputElement).Value
    End Function

    ''' <summary>Asserts each field's value, naming the field that differs.</summary>
    Public Sub AssertFields(ByVal Expected As IEnumerable(Of KeyValuePair(Of String, String)))
        For Each Pair As KeyValuePair(Of String, String) In Expected
            ' The failure message carries the actual value, read a second time for it.
            Xunit.Assert.True(Pair.Value = Field(Pair.Key), $"{Pair.Key}: {Field(Pair.Key)}")
        Next
    End Sub

    Public Function IsChecked(ByVal Id As String) As Boolean
        ' The id must belong to an input element.
        Return CType(Document.GetElementById(Id), IHtmlInputElement).IsChecked
    End Function

End Class
