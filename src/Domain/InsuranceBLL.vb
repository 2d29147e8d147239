Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>A patient's insurance, with the master codes that the page's pickers chose; unset amounts stay Nothing.</summary>
    Public Class InsuranceDto
        ''' <summary>
        ''' May be left empty; SaveVisit fills it from the visit's patient number before saving.
        ''' </summary>
        Public Property PatientNo As String
        Public Property InsuranceCode As String
        Public Property PolicyCode As String
        Public Property SchemeCode As String
        Public Property TPACode As String
        Public Property OrganisationCode As String
        Public Property TPAId As String
        Public Property PolicyNumber As String
        Public Property InsuranceMemberID As String
        Public Property PolicyType As String
        ''' <summary>
        ''' Nothing is stored as NULL, because NewCommand binds a Nothing value as DBNull.
        ''' </summary>
        Public Property FromDate As Date?
        Public Property ToDate As Date?
        ''' <summary>
        ''' Like the dates, an amount or percentage left Nothing is saved as NULL rather than 0.
        ''' </summary>
        Public Property MaxLimit_OP As Double?
        Public Property OPConsultCoPaymentPer As Double?
        Public Property OPCoPaymentPer As Double?
        Public Property OpDeductPer As Double?
        Public Property OpDeductProcPer As Double?
        Public Property OPDeductAmt As Double?
        Public Property OpDeductProcAmount As Double?
    End Class

    Public Class InsuranceBLL

        ''' <summary>The grid's rows: the patient's insurances, with ActiveOnly those still valid today.</summary>
        Public Function GetInsurances(ByVal PtNo As String, ByVal ActiveOnly As Boolean) As DataTable
            ' The anonymous type names the parameters @PtNo and @ActiveOnly; SQLite takes the
            ' Boolean as 0 or 1, so with False "NOT @ActiveOnly" is true and the date test is
            ' skipped, while with True only rows whose IND_PTO falls today or later in local time
            ' remain. The LEFT JOINs keep an insurance whose company or policy code has no master
            ' row, giving it a NULL name.
            Return Query("SELECT i.INS_SLNO AS INSURANCESERIALNO, c.NAME AS INSURANCENAME, i.SCHEMECODE, p.NAME AS POLICYNAME, " &
                         "i.INS_POLICYNO AS POLICYNUMBER, i.IND_PTO AS TODATE FROM PatientInsurance i " &
                         "LEFT JOIN InsuranceCompany c ON c.CODE = i.INSCODE LEFT JOIN InsurancePolicy p ON p.CODE = i.POLICYCODE " &
                         "WHERE i.PT_NO = @PtNo AND (NOT @ActiveOnly OR date(i.IND_PTO) >= date('now', 'localtime')) ORDER BY i.INS_SLNO", New With {PtNo, ActiveOnly})
        End Function

        ''' <summary>Saves a new insurance of the patient and gives its serial number.</summary>
        Friend Function SaveInsurance(ByVal Insurance As InsuranceDto) As Long
            ' Every DTO property matches a placeholder, so all are bound; the insert and
            ' last_insert_rowid run on one connection, so ExecuteScalar returns the new row's id,
            ' which CLng turns into a Long.
            Return CLng(Execute("INSERT INTO PatientInsurance (PT_NO, INSCODE, POLICYCODE, SCHEMECODE, TPCODE, ORGANISATIONCODE, TPA_ID, " &
                                "INS_POLICYNO, INC_MEMBERID, POC_TYPE, IND_PFDATE, IND_PTO, IND_MAXLIMIT, OP_CONCOPAYMENTPER, OP_COPAYMENTPER, " &
                                "OPN_DEDUCTPER, OPN_PRODEDUCTPER, OP_DEDUCTAMT, OPN_PRODEDUCTAMT) VALUES (@PatientNo, @InsuranceCode, @PolicyCode, " &
                                "@SchemeCode, @TPACode, @OrganisationCode, @TPAId, @PolicyNumber, @InsuranceMemberID, @PolicyType, @FromDate, @ToDate, " &
                                "@MaxLimit_OP, @OPConsultCoPaymentPer, @OPCoPaymentPer, @OpDeductPer, @OpDeductProcPer, @OPDeductAmt, " &
                                "@OpDeductProcAmount); SELECT last_insert_rowid()", Insurance))
        End Function

    End Class

End Namespace
