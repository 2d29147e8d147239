Imports System.Web
Imports System.Web.Script.Serialization
Imports Cylaza.Mediware.CAS.Core

''' <summary>
''' Stand-in for the masters part's lookup that the page's pickers call, which is not part of this project:
''' GET /EMR/Lookup.ashx?master=Religion&amp;term=is gives the rows of that master whose name starts with
''' the term, as [{"label": name, "value": code, and the row's other columns}].
''' </summary>
Public Class MasterLookupHandler
    Implements IHttpHandler

    Private Shared ReadOnly Masters As String() = {"Region", "Religion", "Occupation", "Relation", "MaritalStatus", "Organisation",
        "SourceOfInformation", "BloodGroup", "Nationality", "InsuranceCompany", "InsurancePolicy", "InsuranceScheme", "TPA"}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal Context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim Master As String = Context.Request("master")
        If Array.IndexOf(Masters, Master) < 0 Then Throw New HttpException(404, "No such master")
        Dim Rows As DataTable = Database.Query("SELECT NAME AS label, CODE AS value, * FROM " & Master & " WHERE NAME LIKE @Term || '%' ORDER BY NAME LIMIT 20", New With {.Term = If(Context.Request("term"), "")})
        Context.Response.ContentType = "application/json"
        Context.Response.Write(New JavaScriptSerializer().Serialize(Rows.Rows.Cast(Of DataRow).Select(Function(Row) Rows.Columns.Cast(Of DataColumn).ToDictionary(Function(c) c.ColumnName, Function(c) Row(c)))))
    End Sub

End Class
