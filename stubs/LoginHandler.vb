Imports System.Web

''' <summary>
''' Stand-in for the hospital program's sign-in, which is not part of this project: it takes UserCode,
''' HoCode (hospital) and DoCode (doctor) from the form or the query, keeps them in the session and
''' sends the user on to ReturnUrl. Without a UserCode it shows a form that asks for the three.
''' </summary>
Public Class LoginHandler
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal Context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim Request As HttpRequest = Context.Request
        Dim ReturnUrl As String = If(Request("ReturnUrl"), "~/EMR/Registration.aspx")
        If Request("UserCode") <> "" Then
            For Each Key As String In New String() {"UserCode", "HoCode", "DoCode"}
                Context.Session(Key) = Request(Key)
            Next
            Context.Response.Redirect(If(ReturnUrl.StartsWith("/") OrElse ReturnUrl.StartsWith("~/"), ReturnUrl, "~/EMR/Registration.aspx"))
            Return
        End If
        Context.Response.ContentType = "text/html"
        Context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
            "<input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(ReturnUrl) & """ />" &
            "<p><label>User <input name=""UserCode"" required /></label></p>" &
            "<p><label>Hospital <input name=""HoCode"" value=""H1"" /></label></p>" &
            "<p><label>Doctor <input name=""DoCode"" /></label></p>" &
            "<p><input type=""submit"" value=""Sign in"" /></p></form></body></html>")
    End Sub

End Class
