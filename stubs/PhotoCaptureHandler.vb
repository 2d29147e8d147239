Imports System.IO
Imports System.Web
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

''' <summary>
''' Stand-in for the hospital program's photo capture page, which drives a camera and is not part of this
''' project: /EMR/PhotoCapture.aspx?pt_no=... asks for a picture file instead. An upload is stored in the
''' hospital's WebImagePath + PatientPhoto folder and its name set as the patient's PatientPhoto.
''' </summary>
Public Class PhotoCaptureHandler
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal Context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim PtNo As String = Context.Request("pt_no")
        Dim Upload As HttpPostedFile = Context.Request.Files("Photo")
        Dim Message As String = ""
        Context.Response.ContentType = "text/html"
        If String.IsNullOrEmpty(PtNo) Then
            Context.Response.Write("<!DOCTYPE html><html><body><p>Save the registration first: a photo needs a patient number.</p></body></html>")
            Return
        End If
        If Upload IsNot Nothing AndAlso Upload.ContentLength > 0 Then
            Dim Extension As String = Path.GetExtension(Upload.FileName).ToLowerInvariant()
            If Array.IndexOf(New String() {".jpg", ".jpeg", ".png", ".gif"}, Extension) < 0 Then
                Message = "Choose a picture file (.jpg, .png, .gif)."
            Else
                Dim FileName As String = PtNo & "-" & DateTime.Now.ToString("yyyyMMddHHmmss") & Extension
                Dim Folder As String = Context.Server.MapPath(New SettingsBLL().GetHospitalSettings().WebImagePath & "/PatientPhoto")
                Directory.CreateDirectory(Folder)
                Upload.SaveAs(Path.Combine(Folder, FileName))
                Database.Execute("UPDATE Patient SET PatientPhoto = @FileName WHERE PT_NO = @PtNo", New With {FileName, PtNo})
                Message = "Photo stored. Press Back to show it."
            End If
        End If
        Context.Response.Write("<!DOCTYPE html><html><body><form method=""post"" enctype=""multipart/form-data"">" &
            "<p>" & HttpUtility.HtmlEncode(Message) & "</p>" &
            "<p><label>Photo <input type=""file"" name=""Photo"" accept=""image/*"" required /></label></p>" &
            "<p><input type=""submit"" value=""Upload"" /></p></form></body></html>")
    End Sub

End Class
