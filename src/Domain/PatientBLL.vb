Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Reads and saves patients and their passport rows; saves write every field.
    ''' </summary>
    Public Class PatientBLL

        ''' <summary>The patient, with the names of the codes it was saved with. The page passes the other filters blank.</summary>
        Public Function GetPatientById(ByVal PtNo As String, ByVal PtName As String, ByVal Mobile As String, ByVal CivilId As String, ByVal Email As String) As DataTable
            ' Only PtNo is used. The LEFT JOINs keep the patient when a code has no master row,
            ' giving that name as NULL; the table is empty when no patient has the number.
            Return Query("SELECT p.*, rg.NAME AS REGION, rl.NAME AS RELIGION, oc.NAME AS OCCUPATION, kr.NAME AS KINRELATION, " &
                         "ms.NAME AS MARRITALSTATUS, og.NAME AS ORGANISATION, si.NAME AS SOURCEOFINFORMATION, bg.NAME AS BLOODGROUP " &
                         "FROM Patient p LEFT JOIN Region rg ON rg.CODE = p.REGIONCODE LEFT JOIN Religion rl ON rl.CODE = p.RELIGIONCODE " &
                         "LEFT JOIN Occupation oc ON oc.CODE = p.OccupationCode LEFT JOIN Relation kr ON kr.CODE = p.RELATIONCODE " &
                         "LEFT JOIN MaritalStatus ms ON ms.CODE = p.MaritalCode LEFT JOIN Organisation og ON og.CODE = p.ORGANISATIONCODE " &
                         "LEFT JOIN SourceOfInformation si ON si.CODE = p.SOURCEINFOCODE LEFT JOIN BloodGroup bg ON bg.CODE = p.BLOODGROUPCODE " &
                         "WHERE p.PT_NO = @PtNo", New With {PtNo})
        End Function

        ''' <summary>
        ''' An empty table when no passport row was saved for the patient.
        ''' </summary>
        Public Function LoadPassportDetails(ByVal PtNo As String) As DataTable
            Return Query("SELECT * FROM PatientForeigner WHERE PT_NO = @PtNo", New With {PtNo})
        End Function

        ''' <summary>All the patient's insurances, valid from and to as DD/MM/YYYY.</summary>
        Public Function LoadInsuranceDetails(ByVal PtNo As String, ByVal InsSlNo As String, ByVal SchemeCode As String) As DataTable
            ' InsSlNo and SchemeCode are not used, so every insurance of the patient is returned;
            ' strftime turns stored YYYY-MM-DD values into DD/MM/YYYY text and gives NULL for a
            ' value SQLite cannot read as a date.
            Return Query("SELECT i.INS_SLNO, i.TPCODE, i.TPA_ID, i.INS_POLICYNO, i.INC_MEMBERID, i.SCHEMECODE, i.POC_TYPE, " &
                         "strftime('%d/%m/%Y', i.IND_PFDATE) AS IND_PFDATE, strftime('%d/%m/%Y', i.IND_PTO) AS IND_PTO, i.IND_MAXLIMIT, i.OP_MAXCEILING, " &
                         "i.OP_CONCOPAYMENTPER, i.OP_COPAYMENTPER, i.OPN_DEDUCTPER, i.OPN_PRODEDUCTPER, i.OP_DEDUCTAMT, i.OPN_PRODEDUCTAMT, " &
                         "c.NAME AS INSCOMPANY, p.NAME AS POLICYNAME, s.NAME AS SCHEMENAME, t.NAME AS TPANAME " &
                         "FROM PatientInsurance i LEFT JOIN InsuranceCompany c ON c.CODE = i.INSCODE LEFT JOIN InsurancePolicy p ON p.CODE = i.POLICYCODE " &
                         "LEFT JOIN InsuranceScheme s ON s.CODE = i.SCHEMECODE LEFT JOIN TPA t ON t.CODE = i.TPCODE " &
                         "WHERE i.PT_NO = @PtNo ORDER BY i.INS_SLNO", New With {PtNo})
        End Function

        ''' <summary>Saves the patient; a patient with no number gets the next one.</summary>
        Public Sub SavePatientRegistration(ByVal Patient As PatientDto)
            ' In Visual Basic a Nothing string also equals "", so both an unset and a blank number
            ' make a new patient.
            If Patient.PtNo = "" Then
                ' PT_NO is cast to an integer before MAX: with "9" and "10" stored this gives 10 +
                ' 1 = "11", where a text MAX would pick "9"; an empty table gives 0 + 1 = "1". The
                ' number is written back to the DTO so SaveForeigner and SaveVisit use it.
                Patient.PtNo = Query("SELECT IFNULL(MAX(CAST(PT_NO AS INTEGER)), 0) + 1 FROM Patient").Rows(0)(0).ToString
            End If
            ' INSERT OR IGNORE adds a row holding only the number, skipped when it conflicts with
            ' a constraint, and the UPDATE then writes every field, so the same call serves new
            ' and existing patients. Blank DTO fields overwrite stored values, and PtAddress4 goes
            ' to PTC_LOADD2.
            Execute("INSERT OR IGNORE INTO Patient (PT_NO) VALUES (@PtNo); UPDATE Patient SET PTD_DATE = @PtDate, PT_CODE = @PatientType, " &
                    "SalutationCode = @SalutationCode, PTC_PTNAME = @PtFirstName, PTC_FULLNAME = @PtFullName, PtMiddleName = @PtMiddleName, " &
                    "PTC_SEX = @PtGender, PTD_DOB = @PtDOB, PTN_AGEYEARS = @YearAge, PTN_AGEMONTHS = @MonthAge, PTN_AGEDAYS = @DayAge, " &
                    "PTC_MOBILE = @PtMobile, PTC_LOADD1 = @PtAddress1, PTC_LOADD3 = @PtAddress3, PTC_LOADD2 = @PtAddress4, " &
                    "PTC_WORKPHONE = @PtWorkPhone, FAX = @PtFax, PTC_CITY = @PtCity, REGIONCODE = @PtRegionCode, PTC_EMIRATES = @Emirates, " &
                    "PTC_CIVILCARDNO = @EmiratesId, PTC_EMAIL = @PtEmail, PTC_NATIONALITY = @PtNationality, NATIONALCODE = @PtNationalityCode, " &
                    "PTC_LANGUAGE = @PtLanguage, SOURCEINFOCODE = @SourceInfoCode, RELIGIONCODE = @PtReligionCode, NextOfKin = @NextOfKin, " &
                    "RELATIONCODE = @KinRelation, OccupationCode = @OccupationCode, PTC_PRADD1 = @PrAdd1, PTC_PRADD2 = @PrAdd2, " &
                    "PTC_PRADD3 = @PrAdd3, MaritalCode = @MartalStatus, PTC_BLOODGROUP = @BloodGorup, BLOODGROUPCODE = @BloodGorupCode, " &
                    "PRPHONE = @PrPhone WHERE PT_NO = @PtNo", Patient)
        End Sub

        ''' <summary>Saves the patient's passport and document details.</summary>
        Public Sub SaveForeigner(ByVal Patient As PatientDto)
            ' The same insert-then-update pattern for the passport row; PtNo must already be set,
            ' so for a new patient this comes after SavePatientRegistration.
            Execute("INSERT OR IGNORE INTO PatientForeigner (PT_NO) VALUES (@PtNo); UPDATE PatientForeigner SET NATIONALITY = @FNationality, " &
                    "NATIONALCODE = @FNationalityCode, PASSNO = @PassportNo, ISSUEPLACE = @IssuePlace, ISSUEDDATE = @PassIssueDate, " &
                    "PASSPORTEXPIRY = @PassExpiryDate, DOCNO = @DocNo, DOCISSUE = @IssuesDetails, DOCDATE = @DocIssuedDate, " &
                    "DOCEXPIRY = @DocExpiryDate, REMARKS = @PassRemarks WHERE PT_NO = @PtNo", Patient)
        End Sub

    End Class

End Namespace
