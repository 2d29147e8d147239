Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Property names match the placeholders of SaveVisit's INSERT.
    ''' </summary>
    Public Class VisitDto
        Public Property VisitDate As Date
        Public Property PatientNo As String
        Public Property DoctorCode As String
        Public Property HospitalCode As String
        Public Property UserCode As String
        Public Property EmergencyVisit As Boolean
        Public Property MLC As Boolean
        Public Property NewInsurance As Boolean
        Public Property InsuranceNo As String
        Public Property SchemeCode As String
        ''' <summary>
        ''' Nullable, so an unset booking or serial number is saved as NULL.
        ''' </summary>
        Public Property App_BkSlno As Long?
        Public Property vsn_SerialNo As Long?
        Public Property VSC_TAXREQ As String
    End Class

    Public Class VisitBLL

        ''' <summary>
        ''' Saves the visit. With IsRegistration the patient is saved first (a new one gets its number);
        ''' with an insurance that insurance is saved for the patient and the visit uses it.
        ''' </summary>
        Public Sub SaveVisit(ByVal Visit As VisitDto, ByVal IsRegistration As Boolean, ByVal Patient As PatientDto, ByVal Insurance As InsuranceDto)
            ' The patient is saved first so that a new patient's assigned number reaches
            ' Visit.PatientNo before the insurance and visit use it.
            If IsRegistration Then
                Dim Patients As New PatientBLL
                Patients.SavePatientRegistration(Patient)
                Patients.SaveForeigner(Patient)
                Visit.PatientNo = Patient.PtNo
            End If
            If Insurance IsNot Nothing Then
                ' Depends on the step above: a new patient's insurance takes the number just
                ' assigned.
                If String.IsNullOrEmpty(Insurance.PatientNo) Then Insurance.PatientNo = Visit.PatientNo
                ' Overwrites any InsuranceNo already on the visit with the new insurance row's id,
                ' as text.
                Visit.InsuranceNo = New InsuranceBLL().SaveInsurance(Insurance).ToString
                Visit.SchemeCode = Insurance.SchemeCode
            End If
            ' Booleans become 'Y' or 'N' and empty InsuranceNo or SchemeCode become NULL. Each
            ' Execute opens its own connection, so a failing visit insert leaves the patient and
            ' insurance already saved.
            Execute("INSERT INTO Visit (PT_NO, VSD_DATE, DO_CODE, MH_CODE, US_CODE, VSC_EMERGENCY, VSC_MLC, INS_SLNO, SCHEMECODE, " &
                    "APBK_SLNO, VSN_SERIALNO, VSC_TAXREQ) VALUES (@PatientNo, @VisitDate, @DoctorCode, @HospitalCode, @UserCode, " &
                    "CASE WHEN @EmergencyVisit THEN 'Y' ELSE 'N' END, CASE WHEN @MLC THEN 'Y' ELSE 'N' END, NULLIF(@InsuranceNo, ''), " &
                    "NULLIF(@SchemeCode, ''), @App_BkSlno, @vsn_SerialNo, @VSC_TAXREQ)", Visit)
        End Sub

    End Class

End Namespace
