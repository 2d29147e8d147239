Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Filled from the first row of HospitalSettings.
    ''' </summary>
    Public Class HospitalSettingsDto
        Public Property WebImagePath As String
        Public Property DefaultPatientType As String
    End Class

    Public Class SettingsBLL

        ''' <summary>Patient types (PT_CODE, PTC_DESC); a blank code or description selects them all.</summary>
        Public Function Getpatienttype(ByVal PtCode As String, ByVal PtDesc As String) As DataTable
            ' An empty string disables its test, so "" and "" select every type; a Nothing
            ' argument is bound as NULL, which makes both comparisons NULL and returns no rows.
            Return Query("SELECT PT_CODE, PTC_DESC FROM PatientType WHERE (@PtCode = '' OR PT_CODE = @PtCode) AND (@PtDesc = '' OR PTC_DESC = @PtDesc) ORDER BY PTC_DESC", New With {PtCode, PtDesc})
        End Function

        Public Function GetHospitalSettings() As HospitalSettingsDto
            ' Rows(0) needs at least one settings row, and an empty table throws; when there are
            ' more rows only the first is read.
            Dim Row As DataRow = Query("SELECT WebImagePath, DefaultPatientType FROM HospitalSettings").Rows(0)
            Return New HospitalSettingsDto With {.WebImagePath = Row("WebImagePath").ToString, .DefaultPatientType = Row("DefaultPatientType").ToString}
        End Function

    End Class

End Namespace
