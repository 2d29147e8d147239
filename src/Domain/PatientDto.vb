Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>A patient as the registration page fills it; unset dates stay Nothing.</summary>
    Public Class PatientDto
        ''' <summary>
        ''' "" marks a patient not yet saved; SavePatientRegistration replaces it with the next
        ''' number.
        ''' </summary>
        Public Property PtNo As String = ""
        ''' <summary>
        ''' Nullable so that an unset date is bound as DBNull and saved as NULL.
        ''' </summary>
        Public Property PtDate As Date?
        Public Property PatientType As String
        Public Property SalutationCode As String
        Public Property PtFirstName As String
        Public Property PtFullName As String
        Public Property PtMiddleName As String
        Public Property PtGender As String
        Public Property PtDOB As Date?
        ''' <summary>
        ''' Plain Integers, so unset ages are saved as 0, not NULL.
        ''' </summary>
        Public Property YearAge As Integer
        Public Property MonthAge As Integer
        Public Property DayAge As Integer
        Public Property PtMobile As String
        Public Property PtAddress1 As String
        ''' <summary>
        ''' PtAddress3 is saved to PTC_LOADD3 and PtAddress4 to PTC_LOADD2.
        ''' </summary>
        Public Property PtAddress3 As String
        Public Property PtAddress4 As String
        Public Property PtWorkPhone As String
        Public Property PtFax As String
        Public Property PtCity As String
        Public Property PtRegionCode As String
        Public Property Emirates As String
        Public Property EmiratesId As String
        Public Property PtEmail As String
        Public Property PtNationality As String
        Public Property PtNationalityCode As String
        Public Property PtLanguage As String
        Public Property SourceInfoCode As String
        Public Property PtReligionCode As String
        Public Property NextOfKin As String
        Public Property KinRelation As String
        Public Property OccupationCode As String
        Public Property PrAdd1 As String
        Public Property PrAdd2 As String
        Public Property PrAdd3 As String
        ''' <summary>
        ''' Property names must match the @ placeholders in PatientBLL's SQL exactly, including this
        ''' spelling, because NewCommand binds only names that occur in the SQL.
        ''' </summary>
        Public Property MartalStatus As String
        Public Property BloodGorup As String
        Public Property BloodGorupCode As String
        Public Property PrPhone As String
        ''' <summary>
        ''' This property and those below it are written only by SaveForeigner, to PatientForeigner.
        ''' </summary>
        Public Property FNationality As String
        Public Property FNationalityCode As String
        Public Property PassportNo As String
        Public Property IssuePlace As String
        Public Property PassIssueDate As Date?
        Public Property PassExpiryDate As Date?
        Public Property DocNo As String
        Public Property IssuesDetails As String
        Public Property DocIssuedDate As Date?
        Public Property DocExpiryDate As Date?
        Public Property PassRemarks As String
    End Class

End Namespace
