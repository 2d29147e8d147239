Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class RegistrationBLL

        ''' <summary>How many visits of the patient to the doctor at the hospital fall on the day of VisitDate.</summary>
        Public Function CheckEmergencyVisit(ByVal PtNo As String, ByVal DoctorCode As String, ByVal DepartmentCode As String, ByVal VisitDate As Date, ByVal HospitalCode As String) As Integer
            Return CInt(Execute("SELECT COUNT(*) FROM Visit WHERE PT_NO = @PtNo AND DO_CODE = @DoctorCode AND MH_CODE = @HospitalCode " &
                                "AND date(VSD_DATE) = date(@VisitDate)", New With {PtNo, DoctorCode, HospitalCode, VisitDate}))
        End Function

        ''' <summary>The registration settings (opc_admisschk: 'Y' to refuse a visit of an admitted patient).</summary>
        Public Function GetPatientRegistrationDetails() As DataTable
            Return Query("SELECT * FROM RegistrationSettings")
        End Function

        ''' <summary>"Y" while the patient has an admission with no discharge, else "N".</summary>
        Public Function CheckPatientAdmittedStatus(ByVal PtNo As String) As String
            Return CStr(Execute("SELECT CASE WHEN EXISTS (SELECT 1 FROM Admission WHERE PT_NO = @PtNo AND ADD_DISCHARGEDATE IS NULL) THEN 'Y' ELSE 'N' END", New With {PtNo}))
        End Function

    End Class

End Namespace
