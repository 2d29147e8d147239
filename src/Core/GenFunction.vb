Imports System.Globalization
Imports System.IO
Imports System.Web

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' Page helpers that keep no state between calls.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>Sends a request whose session has no signed-in user to the sign-in page, which brings it back.</summary>
        Public Sub CheckSession()
            Dim Context As HttpContext = HttpContext.Current
            ' Convert.ToString turns a missing session value into "", so a missing UserCode and an
            ' empty one both count as signed out; passing True to Redirect ends the response.
            If Convert.ToString(Context.Session("UserCode")) = "" Then
                Context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(Context.Request.RawUrl), True)
            End If
        End Sub

        Public Function GetDateString(ByVal Value As Object, ByVal Format As String) As String
            ' The invariant culture keeps separators and month names independent of the server's
            ' culture; Value must be something CDate accepts.
            Return CDate(Value).ToString(Format, CultureInfo.InvariantCulture)
        End Function

        Public Function ConvertToDate(ByVal Text As String, ByRef Result As Date, ByVal Format As String) As Boolean
            ' The trimmed text must match Format exactly; otherwise the method returns False and
            ' Result is left at its default.
            Return Date.TryParseExact(Trim(Text), Format, CultureInfo.InvariantCulture, DateTimeStyles.None, Result)
        End Function

        ''' <summary>Appends the message and the exception to App_Data/ErrorLog.txt.</summary>
        Public Sub AddToLogFile(ByVal Message As String, ByVal Ex As Exception, ByVal UserCode As String, ByVal ModuleName As String)
            ' Each entry is the time, user, module and message on one line, then the exception's
            ' text and a new line.
            Dim Line As String = String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2} {3}{4}{5}{4}", Date.Now, UserCode, ModuleName, Message, Environment.NewLine, Ex)
            File.AppendAllText(Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data", "ErrorLog.txt"), Line)
        End Sub

    End Class

End Namespace
