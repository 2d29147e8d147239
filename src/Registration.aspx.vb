Imports System.IO
Imports System
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Threading.Thread
Imports System.Math
Imports System.Web


Partial Public Class Registration
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Runs only on the first GET, so later postbacks keep the user's edits and bound lists instead
    ''' of re-reading them. The order matters: both dropdowns are bound before LoadPatient or
    ''' LoadPatientFromApp sets their SelectedValue, because selecting a value that is not in a
    ''' bound list raises ArgumentOutOfRangeException. After loading, the branch on pt_no decides
    ''' between visit mode (existing patient, form locked) and registration mode (blank or
    ''' appointment-prefilled form).
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Dim GenFunction As New GenFunction
            GenFunction.CheckSession()
            Dim objSalutation As New SalutationBLL
            Dim oSetting As New SettingsBLL
            Dim dtPatientType As New DataTable
            Dim dt As New DataTable
            ' PT_CODE becomes the value that SavePatient and GetPatientDto read as PatientType.
            ' LoadPatientFromApp selects oSettingsDto.DefaultPatientType, so that setting must
            ' match one of these codes.
            dtPatientType = oSetting.Getpatienttype("", "")
            cmbPatientType.DataSource = dtPatientType
            cmbPatientType.DataTextField = "PTC_DESC"
            cmbPatientType.DataValueField = "PT_CODE"
            cmbPatientType.DataBind()

            ' SaCode values must match the SalutationCode column read by LoadPatient and
            ' ApBk_PtSalutationCode from bookings, since both are assigned to
            ' cmbtitle.SelectedValue.
            dt = objSalutation.RetrieveAsDt()
            cmbtitle.DataSource = dt
            cmbtitle.DataTextField = "SaAlias"
            cmbtitle.DataValueField = "SaCode"
            cmbtitle.DataBind()

            ' InvariantCulture keeps the slashes literal whatever the server culture is, so the
            ' text parses back with the same "dd/MM/yyyy" pattern that ConvertToDate uses in
            ' SavePatient, GetPatientDto and SaveVisit. For an existing patient, LoadPatient
            ' replaces this default only when PTD_DATE is not null.
            txtRegDate.Value = DateTime.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

            'If Pt_No from Admin Module
            If Request("pt_no") <> "" Then
                ' LoadPatient must run before the SetAge script is built, because the script takes
                ' the DOB text that LoadPatient has just filled. JavaScriptStringEncode escapes
                ' quotes and backslashes so the value cannot end the single-quoted literal.
                ' Passing True wraps the call in a document-ready handler.
                LoadPatient()
                divPatientTitle.InnerHtml = "Patient Visit"
                RunScript("SetAge('" & HttpUtility.JavaScriptStringEncode(txtDOB.Value.Trim) & "');", True)

                ' Only the exact value "Y" ticks the box; any other value or a missing parameter
                ' leaves the markup default.
                If Request("Emergency") = "Y" Then
                    chkEmergency.Checked = True
                End If

                ' Called last so the client-side disabling applies after every field has been
                ' filled; it only registers scripts and does not change server-side control state.
                DisableControls()
            Else
                'If BookingSlno from Appointment Module
                LoadPatientFromApp()
                ' With no bkslno parameter LoadPatientFromApp does nothing, so the page shows an
                ' empty registration form with only the lists and today's date filled in.
                divPatientTitle.InnerHtml = "Patient Registration"
            End If

            ' Looks up the hospital record for the session's HoCode. If no row comes back,
            ' chkTaxReqd keeps its markup default.
            Dim oCriteria As New Cylaza.Mediware.CAS.Core.Criteria
            oCriteria.Clear()
            oCriteria.Add("MH_Code", "=", Session("HoCode"), " ")
            Dim dt_Mediware As DataTable = New MultiHospitalBLL().RetrieveAsDt(oCriteria)
            'Tax Changes
            If dt_Mediware.Rows.Count <> 0 Then
                ' Any MHC_GST value other than "N" ticks the box. For example "Y" gives checked,
                ' "N" gives unchecked, and an empty string also gives checked. SaveVisit later
                ' turns the box back into "Y"/"N" for VSC_TAXREQ.
                chkTaxReqd.Checked = IIf(dt_Mediware.Rows(0).Item("MHC_GST").ToString() = "N", False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the visit form from three lookups on the pt_no request value: the patient master row,
    ''' the passport and document row, and the insurance list that feeds grdInsurance. Only row 0 of
    ''' each table is used. Any exception is logged and swallowed, so the result is True even when
    ''' loading failed part way. SavePatient calls it again after saving so the form shows what was
    ''' stored.
    ''' </summary>
    Private Function LoadPatient() As Boolean

        Dim objPatientBll As New PatientBLL
        Dim objPatient As New PatientDto
        Dim objgenFun As New GenFunction
        Dim dtPatient As New DataTable
        Dim HospitalSettings As New HospitalSettingsDto

        Dim objSettingsBLL As New Cylaza.Mediware.CAS.Domain.SettingsBLL
        Dim oBLLInsurance As New Cylaza.Mediware.CAS.Domain.InsuranceBLL

        Try
            HospitalSettings = objSettingsBLL.GetHospitalSettings()

            ' The request value is passed unchanged; if no row matches, the patient fields keep
            ' their current values, but the passport and insurance lookups below still run.
            dtPatient = objPatientBll.GetPatientById(Request("pt_no"), "", "", "", "")

            If dtPatient.Rows.Count > 0 Then

                txtPatientID.Value = CStr(dtPatient.Rows(0).Item("PT_NO"))
                ' Dates are written only when the column is not null. A null PTD_DATE therefore
                ' leaves the today default that Page_Load set just before this call.
                If IsDBNull(dtPatient.Rows(0).Item("PTD_DATE")) = False Then
                    txtRegDate.Value = objgenFun.GetDateString(dtPatient.Rows(0).Item("PTD_DATE"), "dd/MM/yyyy")
                End If
                txtFirstName.Value = CStr(dtPatient.Rows(0).Item("PTC_PTNAME"))
                ' IIf evaluates both arms before choosing, so this pattern works only because
                ' reading a DBNull column does not throw. A null becomes "" and any other value is
                ' converted to a string when it is assigned to Value.
                txtSurname.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PtMiddleName")), "", dtPatient.Rows(0).Item("PtMiddleName"))
                If IsDBNull(dtPatient.Rows(0).Item("PTD_DOB")) = False Then
                    txtDOB.Value = objgenFun.GetDateString(dtPatient.Rows(0).Item("PTD_DOB"), "dd/MM/yyyy")
                End If
                txtAdd1.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_LOADD1")), "", dtPatient.Rows(0).Item("PTC_LOADD1"))
                txtMobile.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_MOBILE")), "", dtPatient.Rows(0).Item("PTC_MOBILE"))
                txtHomePhone.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_LOPHONE")), "", dtPatient.Rows(0).Item("PTC_LOPHONE"))
                txtAdd3.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_LOADD3")), "", dtPatient.Rows(0).Item("PTC_LOADD3"))
                ' txtAdd4 and txtDistEmirates (below) are both filled from PTC_LOADD2. On save
                ' they go out separately as PtAddress4 and Emirates.
                txtAdd4.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_LOADD2")), "", dtPatient.Rows(0).Item("PTC_LOADD2"))
                ' txtWorkPhone and txtPrPhone are both filled from the same PRPHONE column.
                txtWorkPhone.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PRPHONE")), "", dtPatient.Rows(0).Item("PRPHONE"))
                txtFax.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("FAX")), "", dtPatient.Rows(0).Item("FAX"))
                txtCity.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("REGION")), "", dtPatient.Rows(0).Item("REGION"))
                hidCity.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("REGIONCODE")), "", dtPatient.Rows(0).Item("REGIONCODE"))
                txtEmiratesID.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_CIVILCARDNO")), "", dtPatient.Rows(0).Item("PTC_CIVILCARDNO"))
                txtDistEmirates.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_LOADD2")), "", dtPatient.Rows(0).Item("PTC_LOADD2"))
                txtNationality.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_NATIONALITY")), "", dtPatient.Rows(0).Item("PTC_NATIONALITY"))
                hidNationality.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("NATIONALCODE")), "", dtPatient.Rows(0).Item("NATIONALCODE"))
                txtEmail.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_EMAIL")), "", dtPatient.Rows(0).Item("PTC_EMAIL"))
                txtLangSpoken.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_LANGUAGE")), "", dtPatient.Rows(0).Item("PTC_LANGUAGE"))
                txtSourceInfo.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("SOURCEOFINFORMATION")), "", dtPatient.Rows(0).Item("SOURCEOFINFORMATION"))
                hidSourceInfo.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("SOURCEINFOCODE")), "", dtPatient.Rows(0).Item("SOURCEINFOCODE"))
                txtReligion.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("RELIGION")), "", dtPatient.Rows(0).Item("RELIGION"))
                hidReligion.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("RELIGIONCODE")), "", dtPatient.Rows(0).Item("RELIGIONCODE"))
                hidOccupation.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("OccupationCode")), "", dtPatient.Rows(0).Item("OccupationCode"))
                txtOccupation.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("OCCUPATION")), "", dtPatient.Rows(0).Item("OCCUPATION"))
                txtRelativeName.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("NextOfKin")), "", dtPatient.Rows(0).Item("NextOfKin"))
                txtRelation.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("KINRELATION")), "", dtPatient.Rows(0).Item("KINRELATION"))
                hidRelation.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("RELATIONCODE")), "", dtPatient.Rows(0).Item("RELATIONCODE"))
                txtWorkPlace.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_PRADD2")), "", dtPatient.Rows(0).Item("PTC_PRADD2"))
                txtPrAdd1.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_PRADD1")), "", dtPatient.Rows(0).Item("PTC_PRADD1"))
                txtOrganisation.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("ORGANISATION")), "", dtPatient.Rows(0).Item("ORGANISATION"))
                hidOrganisation.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("ORGANISATIONCODE")), "", dtPatient.Rows(0).Item("ORGANISATIONCODE"))
                txtMaritalStatus.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("MARRITALSTATUS")), "", dtPatient.Rows(0).Item("MARRITALSTATUS"))
                hidMaritalStatus.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("MaritalCode")), "", dtPatient.Rows(0).Item("MaritalCode"))
                txtPrAdd3.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PTC_PRADD3")), "", dtPatient.Rows(0).Item("PTC_PRADD3"))
                txtBloodGroup.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("BLOODGROUP")), "", dtPatient.Rows(0).Item("BLOODGROUP"))
                hidBloodGroup.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("BLOODGROUPCODE")), "", dtPatient.Rows(0).Item("BLOODGROUPCODE"))
                txtPrPhone.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PRPHONE")), "", dtPatient.Rows(0).Item("PRPHONE"))

                ' The empty Then branch leaves the first bound title selected when the patient has
                ' no salutation.
                If IsDBNull(dtPatient.Rows(0).Item("SalutationCode")) Then
                Else
                    cmbtitle.SelectedValue = CStr(dtPatient.Rows(0).Item("SalutationCode"))
                End If

                ' The gender list comes from markup, so PTC_SEX must equal one of its item values.
                ' Otherwise setting SelectedValue throws and the Catch below logs it.
                If IsDBNull(dtPatient.Rows(0).Item("PTC_SEX")) Then
                Else
                    cmbGender.SelectedValue = CStr(dtPatient.Rows(0).Item("PTC_SEX"))
                End If

                'Patient Photo
                If Not IsDBNull(dtPatient.Rows(0).Item("PatientPhoto")) Then
                    ' The photo URL is WebImagePath plus the PatientPhoto subfolder and the stored
                    ' file name. When the column is null, imgPhoto keeps its markup source.
                    ' btnCloseImgUpload_ServerClick repeats this logic.
                    imgPhoto.Src = HospitalSettings.WebImagePath & "\PatientPhoto\" & dtPatient.Rows(0).Item("PatientPhoto")
                End If

            End If

            'Passport details
            dtPatient = objPatientBll.LoadPassportDetails(Request("PT_NO"))
            ' dtPatient is reused for the passport row. "PT_NO" and "pt_no" reach the same request
            ' value because request collection keys are case-insensitive.
            If dtPatient.Rows.Count > 0 Then
                txtFNationality.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("NATIONALITY")), "", dtPatient.Rows(0).Item("NATIONALITY"))
                txtPassportNo.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("PASSNO")), "", dtPatient.Rows(0).Item("PASSNO"))
                txtIssuedPlace.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("ISSUEPLACE")), "", dtPatient.Rows(0).Item("ISSUEPLACE"))
                If IsDBNull(dtPatient.Rows(0).Item("ISSUEDDATE")) = False Then
                    txtIssuedDate.Value = objgenFun.GetDateString(dtPatient.Rows(0).Item("ISSUEDDATE"), "dd/MM/yyyy")
                End If
                If IsDBNull(dtPatient.Rows(0).Item("PASSPORTEXPIRY")) = False Then
                    txtExpDate.Value = objgenFun.GetDateString(dtPatient.Rows(0).Item("PASSPORTEXPIRY"), "dd/MM/yyyy")
                End If
                txtFDocNo.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("DOCNO")), "", dtPatient.Rows(0).Item("DOCNO"))
                txtIssuedDetails.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("DOCISSUE")), "", dtPatient.Rows(0).Item("DOCISSUE"))
                If IsDBNull(dtPatient.Rows(0).Item("DOCDATE")) = False Then
                    txtDocIssuedDate.Value = objgenFun.GetDateString(dtPatient.Rows(0).Item("DOCDATE"), "dd/MM/yyyy")
                End If
                If IsDBNull(dtPatient.Rows(0).Item("DOCEXPIRY")) = False Then
                    txtDocExpDate.Value = objgenFun.GetDateString(dtPatient.Rows(0).Item("DOCEXPIRY"), "dd/MM/yyyy")
                End If
                txtFRemarks.Value = IIf(IsDBNull(dtPatient.Rows(0).Item("REMARKS")), "", dtPatient.Rows(0).Item("REMARKS"))
            End If

            'Insurance details
            dtPatient = oBLLInsurance.GetInsurances(Request("pt_no"), True)
            ' With rows, the grid is shown and bound. With none, it is bound to Nothing to clear
            ' it, and its Visible flag is left as it was.
            If dtPatient.Rows.Count > 0 Then
                grdInsurance.Visible = True
                grdInsurance.DataSource = dtPatient
                grdInsurance.DataBind()

            Else
                grdInsurance.DataSource = Nothing
                grdInsurance.DataBind()
            End If

        Catch ex As Exception

            ' Same log format as the other handlers: the method name taken through reflection, the
            ' exception message, and the raw request URL. After logging, execution falls through
            ' to Return True.
            objgenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Prefills a new registration from an appointment booking identified by bkslno, and selects
    ''' the hospital's default patient type only on this path. Retrieve(...)(0) takes the first
    ''' match. If no booking matches, the indexing throws, the Catch logs it, and the form stays
    ''' blank. Page_Load ignores the Boolean result.
    ''' </summary>
    Private Function LoadPatientFromApp() As Boolean
        Try
            If Len(Request("bkslno")) > 0 Then
                Dim objAppointment As New AppointmentDto
                Dim objAppointmentBll As New AppointmentBLL
                Dim objCriteria As Criteria
                Dim oSettings As New SettingsBLL
                Dim oSettingsDto As New HospitalSettingsDto

                objCriteria = New Criteria
                objCriteria.Add("ApBk_SLNO", "=", Request("bkslno"), "")
                objAppointment = objAppointmentBll.Retrieve(objCriteria)(0)
                'Default Patient Type
                oSettingsDto = oSettings.GetHospitalSettings()
                ' Setting SelectedValue to a code that is not among the bound PT_CODE values
                ' throws. Because that happens before the name fields are filled, the form is left
                ' entirely unfilled.
                cmbPatientType.SelectedValue = oSettingsDto.DefaultPatientType

                txtFirstName.Value = objAppointment.ApBk_PtName
                txtMobile.Value = objAppointment.ApBk_PtMobile
                txtEmail.Value = objAppointment.ApBk_PtEmail
                cmbtitle.SelectedValue = objAppointment.ApBk_PtSalutationCode
                txtAdd1.Value = objAppointment.ApBk_PtAddress

            End If
        Catch ex As Exception
            Dim GenFunction As New GenFunction
            GenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Function

    ''' <summary>
    ''' Shows one stored insurance of the current patient in the detail panel. It loads all of the
    ''' patient's insurance rows, then filters them in memory with DataTable.Select on INS_SLNO. For
    ''' example, InsSlNo "12" gives the filter INS_SLNO='12'. On a match the fields are filled and
    ''' locked; otherwise they are cleared and unlocked. Exceptions return False without logging.
    ''' </summary>
    Private Function LoadInsurance(ByVal InsSlNo As String) As Boolean
        Dim objPatientBll As New PatientBLL
        Dim dtInsurance As New DataTable
        Dim oBLLInsurance As New Cylaza.Mediware.CAS.Domain.InsuranceBLL
        Try
            dtInsurance = objPatientBll.LoadInsuranceDetails(Request("PT_NO"), "", "")

            Dim dr() As DataRow = dtInsurance.Select("INS_SLNO='" & InsSlNo & "'")
            If dr.Length > 0 Then
                ' grdInsurance_RowCommand always calls ClearInsuranceDetails first, so every field
                ' not assigned here stays empty; that includes hidInsurance and hidPolicy.
                txtTPAName.Value = IIf(IsDBNull(dr(0)("TPANAME")), "", dr(0)("TPANAME"))
                hidTpCode.Value = IIf(IsDBNull(dr(0)("TPCODE")), "", dr(0)("TPCODE"))
                ' A non-empty TPCODE marks the scheme as TPA based. The label text and the enabled
                ' state of the TPA name follow from that single test.
                If hidTpCode.Value <> "" Then
                    chkTPA.Checked = True
                    lblSchemeType.InnerText = "TPA based"
                    txtTPAName.Disabled = False
                Else
                    chkTPA.Checked = False
                    txtTPAName.Disabled = True
                    lblSchemeType.InnerText = "Policy based"
                End If
                txtTPAID.Value = IIf(IsDBNull(dr(0)("TPA_ID")), "", dr(0)("TPA_ID"))
                txtInsurance.Value = IIf(IsDBNull(dr(0)("POLICYNAME")), "", dr(0)("POLICYNAME"))
                ' txtInsurance and txtPolicy both show POLICYNAME.
                txtPolicy.Value = IIf(IsDBNull(dr(0)("POLICYNAME")), "", dr(0)("POLICYNAME"))
                txtPolicyNo.Value = IIf(IsDBNull(dr(0)("INS_POLICYNO")), "", dr(0)("INS_POLICYNO"))
                txtInsOrganisation.Value = IIf(IsDBNull(dr(0)("INSCOMPANY")), "", dr(0)("INSCOMPANY"))
                txtMemberID.Value = IIf(IsDBNull(dr(0)("INC_MEMBERID")), "", dr(0)("INC_MEMBERID"))
                txtScheme.Value = IIf(IsDBNull(dr(0)("SCHEMENAME")), "", dr(0)("SCHEMENAME"))
                hidScheme.Value = IIf(IsDBNull(dr(0)("SCHEMECODE")), "", dr(0)("SCHEMECODE"))
                txtInsurType.Value = IIf(IsDBNull(dr(0)("POC_TYPE")), "", dr(0)("POC_TYPE"))
                ' Validity dates are copied as the column's text, not through GetDateString as
                ' LoadPatient does, so their format depends on the value the data layer returns.
                txtInsuValidFrom.Value = IIf(IsDBNull(dr(0)("IND_PFDATE")), "", dr(0)("IND_PFDATE"))
                txtInsuValidTo.Value = IIf(IsDBNull(dr(0)("IND_PTO")), "", dr(0)("IND_PTO"))
                txtOPMaxLimit.Value = IIf(IsDBNull(dr(0)("IND_MAXLIMIT")), "", dr(0)("IND_MAXLIMIT"))
                txtCoPayPerCelling.Value = IIf(IsDBNull(dr(0)("OP_MAXCEILING")), "", dr(0)("OP_MAXCEILING"))
                txtCoPayPer.Value = IIf(IsDBNull(dr(0)("OP_CONCOPAYMENTPER")), "", dr(0)("OP_CONCOPAYMENTPER"))
                txtCoPayProcPer.Value = IIf(IsDBNull(dr(0)("OP_COPAYMENTPER")), "", dr(0)("OP_COPAYMENTPER"))
                txtDeductConsultPer.Value = IIf(IsDBNull(dr(0)("OPN_DEDUCTPER")), "", dr(0)("OPN_DEDUCTPER"))
                txtDeductProcPer.Value = IIf(IsDBNull(dr(0)("OPN_PRODEDUCTPER")), "", dr(0)("OPN_PRODEDUCTPER"))
                txtDedAmtConsult.Value = IIf(IsDBNull(dr(0)("OP_DEDUCTAMT")), "", dr(0)("OP_DEDUCTAMT"))
                txtDedAmtProc.Value = IIf(IsDBNull(dr(0)("OPN_PRODEDUCTAMT")), "", dr(0)("OPN_PRODEDUCTAMT"))

                ' Both scripts run in document-ready handlers in the order they are registered.
                ' First every input in #Insuretbl is disabled, then the close, view-card and
                ' attach-card buttons are re-enabled. Registering them in the other order would
                ' leave those buttons disabled.
                RunScript("$(document).ready(function() { $('input, select,  textarea','#Insuretbl').attr('disabled','disabled'); });")
                RunScript("$(document).ready(function() {    $('#btnCloseInsurances,#btnViewCard,#btnAttachCard').removeAttr('disabled'); });")

            Else
                ' On this path hidTpCode still holds whatever it had before. From
                ' grdInsurance_RowCommand it was just cleared, so the result is "Policy based"
                ' with the TPA name disabled.
                If hidTpCode.Value <> "" Then
                    chkTPA.Checked = True
                    lblSchemeType.InnerText = "TPA based"
                    txtTPAName.Disabled = False
                Else
                    chkTPA.Checked = False
                    txtTPAName.Disabled = True
                    lblSchemeType.InnerText = "Policy based"
                End If
                ClearInsuranceDetails()

                ' Unlocks the insurance table for editing, the reverse of the locking script
                ' above.
                RunScript("$(document).ready(function() {    $('input, select,  textarea','#Insuretbl').removeAttr('disabled'); });")

            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validates the form, saves it as the patient record, then reloads it. The checks run in a
    ''' fixed order: first name, gender, date of birth, mobile, then email unless chkNAEmail is
    ''' ticked. The first failure shows one ShowError message, focuses the field and returns False
    ''' without saving. The field mapping matches GetPatientDto, so keep the two in step when adding
    ''' a field.
    ''' </summary>
    Private Function SavePatient() As Boolean
        Dim objPatientBll As New PatientBLL
        Dim objPatient As New PatientDto
        Dim objgenFun As New GenFunction
        Dim dtPatient As New DataTable
        ' This local shadows the DateTime type inside the method. It is reused as the output of
        ' every ConvertToDate call and read only after a True result.
        Dim DateTime As DateTime
        Try
            If txtFirstName.Value.Trim = "" Then
                RunScript("ShowError('Warning','First Name cannot be blank');")
                txtFirstName.Focus()
                Return False
            End If
            objPatient.PtFirstName = txtFirstName.Value
            objPatient.PtFullName = txtFirstName.Value
            objPatient.PtNo = txtPatientID.Value
            objPatient.PatientType = cmbPatientType.SelectedValue
            objPatient.PtMiddleName = txtSurname.Value
            ' An unparsable registration date is not an error; PtDate is just left unset.
            If (objgenFun.ConvertToDate(txtRegDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PtDate = DateTime
            End If
            objPatient.SalutationCode = cmbtitle.SelectedValue
            ' Index 0 is treated as "no gender chosen", so the first markup item must be the
            ' placeholder.
            If cmbGender.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Select Gender');")
                cmbGender.Focus()
                Return False
            End If
            objPatient.PtGender = cmbGender.SelectedValue

            If txtDOB.Value.Trim = "" Then
                RunScript("ShowError('Warning','Date of Birth cannot be blank');")
                txtDOB.Focus()
                Return False
            End If

            If (objgenFun.ConvertToDate(txtDOB.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PtDOB = DateTime
            Else
                RunScript("ShowError('Warning','Enter Valid Date of Birth in DD/MM/YYYY Format');")
                txtDOB.Value = ""
                txtDOB.Focus()
                Return False
            End If
            ' The age boxes are expected to hold whole numbers. An empty or non-numeric value
            ' makes CInt throw, and the Catch shows the exception message instead of a field
            ' warning.
            objPatient.YearAge = CInt(txtAgeYears.Value)
            objPatient.MonthAge = CInt(txtAgeMonths.Value)
            objPatient.DayAge = CInt(txtAgeDays.Value)

            If txtMobile.Value.Trim = "" Then
                RunScript("ShowError('Warning','Mobile Number cannot be blank');")
                txtMobile.Focus()
                Return False
            End If
            objPatient.PtMobile = txtMobile.Value

            objPatient.PtAddress1 = txtAdd1.Value
            objPatient.PtAddress3 = txtAdd3.Value
            objPatient.PtAddress4 = txtAdd4.Value
            objPatient.PtWorkPhone = txtWorkPhone.Value
            objPatient.PtFax = txtFax.Value
            objPatient.PtCity = txtCity.Value
            objPatient.PtRegionCode = hidCity.Value
            objPatient.Emirates = txtDistEmirates.Value
            objPatient.EmiratesId = txtEmiratesID.Value
            ' When chkNAEmail is ticked, email is skipped completely and PtEmail stays unset, even
            ' if the box has text.
            If Not chkNAEmail.Checked Then
                If txtEmail.Value.Trim = "" Then
                    RunScript("ShowError('Warning','Email cannot be blank');")
                    txtEmail.Focus()
                    Return False
                Else
                    If IsEmail(txtEmail.Value) = False Then
                        RunScript("ShowError('Warning','Not a Valid Email ID');")
                        txtEmail.Focus()
                        Return False
                    End If
                    objPatient.PtEmail = txtEmail.Value
                End If
            End If

            objPatient.PtNationality = txtNationality.Value
            objPatient.PtNationalityCode = hidNationality.Value
            objPatient.PtLanguage = txtLangSpoken.Value
            objPatient.SourceInfoCode = hidSourceInfo.Value
            objPatient.PtReligionCode = hidReligion.Value
            objPatient.NextOfKin = txtRelativeName.Value
            objPatient.KinRelation = hidRelation.Value
            objPatient.OccupationCode = hidOccupation.Value
            objPatient.PrAdd2 = txtWorkPlace.Value
            objPatient.PrAdd1 = txtPrAdd1.Value
            objPatient.PrAdd3 = txtPrAdd3.Value
            objPatient.MartalStatus = hidMaritalStatus.Value
            objPatient.BloodGorup = txtBloodGroup.Value
            objPatient.BloodGorupCode = hidBloodGroup.Value
            objPatient.PrPhone = txtPrPhone.Value
            objPatient.FNationality = txtFNationality.Value
            objPatient.FNationalityCode = hidFNationality.Value
            objPatient.PassportNo = txtPassportNo.Value
            objPatient.DocNo = txtFDocNo.Value
            objPatient.IssuePlace = txtIssuedPlace.Value

            ' The passport and document dates are optional. A blank or unparsable value simply
            ' leaves the matching DTO property unset.
            If (objgenFun.ConvertToDate(txtExpDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PassExpiryDate = DateTime
            End If

            If (objgenFun.ConvertToDate(txtIssuedDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PassIssueDate = DateTime
            End If

            If (objgenFun.ConvertToDate(txtDocIssuedDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.DocIssuedDate = DateTime
            End If

            If (objgenFun.ConvertToDate(txtDocExpDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.DocExpiryDate = DateTime
            End If
            objPatient.PassRemarks = txtFRemarks.Value
            objPatient.IssuesDetails = txtIssuedDetails.Value
            ' The patient record is saved before the foreign-document details. LoadPatient then
            ' re-reads both, plus insurances, using the pt_no from the request.
            objPatientBll.SavePatientRegistration(objPatient)
            objPatientBll.SaveForeigner(objPatient)

            LoadPatient()

        Catch ex As Exception
            ' The message is encoded so quotes in it cannot end the JavaScript string literal.
            RunScript("ShowError('Error','" & HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            Dim GenFunction As New GenFunction
            GenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Queues client script for the page response. With addScriptTag True the script is wrapped in
    ''' a jQuery document-ready handler; the final True passed to RegisterClientScriptBlock adds the
    ''' script element itself. ScriptManager ignores a second block registered under the same type
    ''' and key, so the key combines a seconds-precision timestamp with Rnd(1500). Rnd with a
    ''' positive argument returns the next value in [0, 1), which lets several calls in one request
    ''' produce separate blocks.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then Script = "$(document).ready(function() {   " + Script + "});"
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub

    Protected Sub btnRegistration_ServerClick(sender As Object, e As System.EventArgs) Handles btnRegistration.Click
        ' The registration button only saves a visit. In REGISTRATION mode, SaveVisit also sends
        ' the patient details through GetPatientDto.
        SaveVisit()
    End Sub

    ''' <summary>
    ''' Switches the insurance tab into new-entry mode. hidNewIns = "Y" is the flag that SaveVisit
    ''' reads to build an InsuranceDto from the detail fields, and that btnCloseInsurances reads to
    ''' decide whether to clear them.
    ''' </summary>
    Protected Sub btnAddInsurance_ServerClick(sender As Object, e As System.EventArgs) Handles btnAddInsurance.ServerClick
        Dim dt As New DataTable
        Dim objPatientBLL As New PatientBLL

        divInsurance1.Visible = True
        divInsurance2.Visible = True
        grdInsurance.Visible = False

        btnAddInsurance.Visible = False
        hidNewIns.Value = "Y"
        btnCloseInsurances.Visible = True
        btnViewCard.Visible = False

        ClearInsuranceDetails()
    End Sub

    ''' <summary>
    ''' Opens a stored insurance from the grid in the detail panel. CommandArgument must hold the
    ''' row index. A non-numeric argument or a row without hidInsSlno throws, and the exception is
    ''' logged. Clearing before loading ensures that no values from a previously viewed policy
    ''' remain, and that hidTpCode is empty if LoadInsurance finds no match.
    ''' </summary>
    Public Sub grdInsurance_RowCommand(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles grdInsurance.RowCommand
        Dim hidInsSlNo As New HtmlInputHidden
        Try
            divInsurance1.Visible = True
            divInsurance2.Visible = True
            btnAddInsurance.Visible = False
            grdInsurance.Visible = False
            Dim rowIndex As Integer = Convert.ToInt32(e.CommandArgument.ToString())

            hidInsSlNo = CType(grdInsurance.Rows(rowIndex).FindControl("hidInsSlno"), HtmlInputHidden)
            ClearInsuranceDetails()
            LoadInsurance(hidInsSlNo.Value)

        Catch ex As Exception

            Dim GenFunction As New GenFunction
            GenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the photo after the upload dialog closes, using the same path rule as LoadPatient.
    ''' Nothing changes when the patient row or the photo column is missing.
    ''' </summary>
    Protected Sub btnCloseImgUpload_ServerClick(sender As Object, e As System.EventArgs) Handles btnCloseImgUpload.ServerClick
        Dim objPatientBll As New PatientBLL
        Dim dtPatient As New DataTable
        Dim HospitalSettings As New HospitalSettingsDto
        Dim objSettingsBLL As New Cylaza.Mediware.CAS.Domain.SettingsBLL
        HospitalSettings = objSettingsBLL.GetHospitalSettings()
        dtPatient = objPatientBll.GetPatientById(Request("pt_no"), "", "", "", "")

        If dtPatient.Rows.Count > 0 Then
            If Not IsDBNull(dtPatient.Rows(0).Item("PatientPhoto")) Then
                imgPhoto.Src = HospitalSettings.WebImagePath & "\PatientPhoto\" & dtPatient.Rows(0).Item("PatientPhoto")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns from the detail panel to the grid, and hides the grid again when it has no rows.
    ''' </summary>
    Protected Sub btnCloseInsurances_ServerClick(sender As Object, e As System.EventArgs) Handles btnCloseInsurances.ServerClick
        divInsurance1.Visible = False
        divInsurance2.Visible = False
        grdInsurance.Visible = True

        btnAddInsurance.Visible = True
        If grdInsurance.Rows.Count = 0 Then
            grdInsurance.Visible = False
        End If
        ' New-entry values are kept when hidNewIns is "Y", and the flag stays set. For example,
        ' after Add Insurance, typing details and closing, SaveVisit still builds the InsuranceDto
        ' from those kept fields.
        If hidNewIns.Value <> "Y" Then
            ClearInsuranceDetails()
        End If
    End Sub

    ''' <summary>
    ''' Resets every insurance detail field and hidden code to empty and selects rdoCoPayNet, then
    ''' returns True. It does not touch lblSchemeType or the enabled state of txtTPAName; those are
    ''' set only by LoadInsurance.
    ''' </summary>
    Public Function ClearInsuranceDetails() As Boolean
        chkTPA.Checked = False
        txtTPAName.Value = String.Empty
        hidTpCode.Value = String.Empty
        txtInsurance.Value = String.Empty
        hidInsurance.Value = String.Empty
        txtInsOrganisation.Value = String.Empty
        hidInsOrganisation.Value = String.Empty
        txtPolicy.Value = String.Empty
        hidPolicy.Value = String.Empty
        txtScheme.Value = String.Empty
        hidScheme.Value = String.Empty
        rdoCoPayNet.Checked = True
        txtOPMaxLimit.Value = String.Empty
        txtCoPayPerCelling.Value = String.Empty
        txtTPAID.Value = String.Empty
        txtPolicyNo.Value = String.Empty
        txtMemberID.Value = String.Empty
        txtInsurType.Value = String.Empty
        txtInsuValidFrom.Value = String.Empty
        txtInsuValidTo.Value = String.Empty
        txtCoPayPer.Value = String.Empty
        txtCoPayProcPer.Value = String.Empty
        txtDedAmtConsult.Value = String.Empty
        txtDedAmtProc.Value = String.Empty
        txtDeductConsultPer.Value = String.Empty
        txtDeductProcPer.Value = String.Empty
        Return True
    End Function

    Public Function IsEmail(ByVal email As String) As Boolean
        Static r As New Regex("^[_a-z0-9-]+(\.[a-z0-9-]+)*@[a-z0-9-]+(\.[a-z0-9-]+)*(\.[a-z]{2,})$", RegexOptions.IgnoreCase)
        Return r.IsMatch(email)
    End Function

    ''' <summary>
    ''' Saves a visit for the pt_no patient, optionally with an existing or new insurance and, in
    ''' REGISTRATION mode, with the patient's details. The steps run in a fixed order: insurance
    ''' checks, building the VisitDto, the duplicate-visit check, the admission check, then the
    ''' save. Any check that fails shows a warning and returns False before anything is saved.
    ''' Exceptions are shown to the user but, unlike the other handlers, not logged.
    ''' </summary>
    Private Function SaveVisit() As Boolean
        Try
            Dim oVisitDto As New VisitDto
            Dim oVisit As New VisitBLL
            Dim oGenFun As New GenFunction
            Dim DateTime As New DateTime
            Dim oPatient As New PatientDto
            Dim oInsurance As New InsuranceDto
            Dim InsuranceNo As String = "", SchemeCode As String = ""
            Dim strMode As String

            ' A missing or empty Mode parameter means VISIT. Only the exact text "REGISTRATION"
            ' takes the patient-saving branch below.
            If Len(Request("Mode")) > 0 Then
                strMode = Request("Mode")
            Else
                strMode = "VISIT"
            End If

            ' When insurance is unticked, InsuranceNo and SchemeCode stay "", and oInsurance stays
            ' an empty DTO that is never passed on.
            If chkInsurance.Checked = True Then
                'is a new Insurance
                If hidNewIns.Value = "Y" Then
                    ' The code fields are hidden inputs. Only the insurance code is mandatory; the
                    ' TPA, policy, organisation and scheme codes are copied only when present.
                    If hidTpCode.Value.Trim <> "" Then
                        oInsurance.TPACode = hidTpCode.Value.Trim
                    End If
                    If hidInsurance.Value.Trim <> "" Then
                        oInsurance.InsuranceCode = hidInsurance.Value.Trim
                    Else
                        RunScript("ShowError('Warning','Enter Insurance Name');")
                        txtInsurance.Value = ""
                        txtInsurance.Focus()
                        Return False
                    End If
                    If hidPolicy.Value.Trim <> "" Then
                        oInsurance.PolicyCode = hidPolicy.Value.Trim
                    End If
                    If hidOrganisation.Value.Trim <> "" Then
                        oInsurance.OrganisationCode = hidOrganisation.Value.Trim
                    End If
                    If hidScheme.Value.Trim <> "" Then
                        oInsurance.SchemeCode = hidScheme.Value.Trim
                    End If
                    If txtOPMaxLimit.Value.Trim <> "" Then
                        ' CDbl throws on non-numeric text such as "10,00x", and the outer Catch
                        ' reports it.
                        oInsurance.MaxLimit_OP = CDbl(txtOPMaxLimit.Value.Trim)
                    End If
                    If txtTPAID.Value.Trim <> "" Then
                        oInsurance.TPAId = txtTPAID.Value.Trim
                    End If
                    If txtPolicyNo.Value.Trim <> "" Then
                        oInsurance.PolicyNumber = txtPolicyNo.Value.Trim
                    End If
                    If txtMemberID.Value.Trim <> "" Then
                        oInsurance.InsuranceMemberID = txtMemberID.Value.Trim
                    End If
                    ' Unlike the optional passport dates, both validity dates are mandatory. An
                    ' empty or unparsable value fails the check, clears the box and returns False.
                    If (oGenFun.ConvertToDate(txtInsuValidFrom.Value, DateTime, "dd/MM/yyyy")) = True Then
                        oInsurance.FromDate = DateTime
                    Else
                        RunScript("ShowError('Warning','Enter Valid Date in DD/MM/YYYY Format');")
                        txtInsuValidFrom.Value = ""
                        txtInsuValidFrom.Focus()
                        Return False
                    End If
                    If (oGenFun.ConvertToDate(txtInsuValidTo.Value, DateTime, "dd/MM/yyyy")) = True Then
                        oInsurance.ToDate = DateTime
                    Else
                        RunScript("ShowError('Warning','Enter Valid Date in DD/MM/YYYY Format');")
                        txtInsuValidTo.Value = ""
                        txtInsuValidTo.Focus()
                        Return False
                    End If
                    If txtInsurType.Value.Trim <> "" Then
                        oInsurance.PolicyType = txtInsurType.Value.Trim
                    End If
                    If txtCoPayPer.Value.Trim <> "" Then
                        ' Val reads the leading number with "." as the decimal point and ignores
                        ' the rest. For example, "7.5%" gives 7.5 and "abc" gives 0.
                        oInsurance.OPConsultCoPaymentPer = Val(txtCoPayPer.Value)
                    End If
                    If txtCoPayProcPer.Value.Trim <> "" Then
                        oInsurance.OPCoPaymentPer = Val(txtCoPayProcPer.Value)
                    End If
                    If txtDeductConsultPer.Value <> "" Then
                        oInsurance.OpDeductPer = Val(txtDeductConsultPer.Value)
                    End If
                    If txtDeductProcPer.Value.Trim <> "" Then
                        oInsurance.OpDeductProcPer = Val(txtDeductProcPer.Value)
                    End If
                    If txtDedAmtConsult.Value.Trim <> "" Then
                        oInsurance.OPDeductAmt = Val(txtDedAmtConsult.Value)
                    End If

                    If txtDedAmtProc.Value.Trim <> "" Then
                        oInsurance.OpDeductProcAmount = Val(txtDedAmtProc.Value)
                    End If

                    'While adding a new insurance, assign pt_no to the InsuranceDto
                    oInsurance.PatientNo = Request("PT_NO")

                Else
                    'is an existing insurance
                    If grdInsurance.Rows.Count > 0 Then
                        ' Only one insurance can be used. If several rows are ticked, the last
                        ' ticked row wins. For example, with rows 1 and 3 ticked, row 3's serial
                        ' number and scheme code are used.
                        For Each Row As GridViewRow In grdInsurance.Rows
                            If (CType(Row.FindControl("chkSelect"), System.Web.UI.HtmlControls.HtmlInputCheckBox)).Checked = True Then
                                InsuranceNo = (CType(Row.FindControl("hidInsSlno"), System.Web.UI.HtmlControls.HtmlInputHidden)).Value
                                SchemeCode = (CType(Row.FindControl("hidSchemeCode"), System.Web.UI.HtmlControls.HtmlInputHidden)).Value
                            End If
                        Next
                    End If
                    ' An empty SchemeCode means no row was ticked, or the ticked row has no scheme
                    ' code. The script shows the warning and clicks #tab3 to bring the insurance
                    ' tab forward.
                    If SchemeCode = "" Then
                        RunScript("ShowError('Warning','Select an Insurance Policy.'); $('#tab3').click();", True)
                        If grdInsurance.Rows.Count = 0 Then
                            grdInsurance.Visible = False
                        End If
                        Return False
                    End If
                End If
            End If
            With oVisitDto
                ' The visit time is the server clock at save time, not the registration date shown
                ' on the form.
                .VisitDate = Date.Now()
                .PatientNo = Request("pt_no")
                ' A DoCode request parameter overrides the doctor stored in session.
                If Request("DoCode") <> "" Then
                    .DoctorCode = Request("DoCode")
                Else
                    .DoctorCode = Session("DoCode")
                End If
                .EmergencyVisit = chkEmergency.Checked
                .MLC = chkMLC.Checked
                .HospitalCode = Session("HoCode")
                .UserCode = Session("UserCode")
                ' A non-empty InsuranceNo only comes from a ticked grid row. The new-insurance
                ' path and the no-insurance path both leave it "". NewInsurance is set True later,
                ' and only when hidNewIns is "Y".
                If InsuranceNo.Length > 0 Then
                    .NewInsurance = False
                    .InsuranceNo = InsuranceNo
                    .SchemeCode = SchemeCode
                Else
                    .InsuranceNo = ""
                    .SchemeCode = SchemeCode
                End If
                ' Val turns the booking and serial parameters into numbers. Text that does not
                ' start with a digit gives 0.
                If Len(Request("bkslno")) > 0 Then
                    .App_BkSlno = Val(Request("bkslno"))
                End If
                If Len(Request("sSerialNo")) > 0 Then
                    .vsn_SerialNo = Val(Request("sSerialNo"))
                End If
            End With
            'Tax Changes
            oVisitDto.VSC_TAXREQ = IIf(chkTaxReqd.Checked = True, "Y", "N")
            'Criteria to check duplicate visit entry for emergency
            If (New RegistrationBLL().CheckEmergencyVisit(txtPatientID.Value, oVisitDto.DoctorCode, "", DateTime.Now, Session("HoCode")) > 0) Then
                ' The check uses txtPatientID, the doctor chosen above and the current time; any
                ' count above zero blocks the save. DateTime here is the local variable, but .Now
                ' is a shared member, so it still gives the current time.
                RunScript("ShowError('Warning','Duplicate visit entry.cannot save.');")
                Return False
            End If
            Dim dt As New DataTable
            Dim Status As String = ""
            ' The admission check runs only when the first settings row has opc_admisschk = "Y".
            ' Any status other than "N", including an empty string, blocks the visit.
            dt = New RegistrationBLL().GetPatientRegistrationDetails()
            'Check patient admitted
            If dt.Rows.Count > 0 AndAlso dt.Rows(0).Item("opc_admisschk").ToString() = "Y" Then
                Status = New RegistrationBLL().CheckPatientAdmittedStatus(txtPatientID.Value)
                If Status <> "N" Then
                    RunScript("ShowError('Warning','Patient admitted');")
                    Return False
                End If
            End If
            'Save Visit
            If strMode = "REGISTRATION" Then

                ' GetPatientDto returns Nothing after it has already shown its own warning, so
                ' this branch just returns False. The second argument to SaveVisit is True only in
                ' this mode.
                oPatient = GetPatientDto()
                If Not IsNothing(oPatient) Then
                    If hidNewIns.Value = "Y" Then
                        oVisitDto.NewInsurance = True
                        oVisit.SaveVisit(oVisitDto, True, oPatient, oInsurance)
                        ' After registering with a new insurance, only the success message runs.
                        ' Every other successful path also closes the parent page's
                        ' #CallingPageDiv dialog.
                        RunScript("ShowSuccess();")
                    Else
                        oVisit.SaveVisit(oVisitDto, True, oPatient, Nothing)
                        RunScript("ShowSuccess();window.parent.$('#CallingPageDiv').dialog('close');")
                    End If
                Else
                    Return False
                End If
            Else
                ' In VISIT mode the patient DTO is the empty one created at the top and no patient
                ' fields are read, which is why DisableControls can lock them.
                If hidNewIns.Value = "Y" Then
                    oVisitDto.NewInsurance = True
                    oVisit.SaveVisit(oVisitDto, False, oPatient, oInsurance)
                    RunScript("ShowSuccess();window.parent.$('#CallingPageDiv').dialog('close');")
                Else

                    oVisit.SaveVisit(oVisitDto, False, oPatient, Nothing)
                    RunScript("ShowSuccess();window.parent.$('#CallingPageDiv').dialog('close');")
                End If
            End If
            Return True
        Catch ex As Exception
            RunScript("ShowError('Error','" & HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Validates the patient fields and returns them as a PatientDto without saving, for SaveVisit
    ''' in REGISTRATION mode. The checks and field mapping follow SavePatient. A failed check or an
    ''' exception shows a message and returns Nothing, which SaveVisit treats as "do not save".
    ''' </summary>
    Private Function GetPatientDto() As PatientDto
        Dim objPatientBll As New PatientBLL
        Dim objPatient As New PatientDto
        Dim objgenFun As New GenFunction
        Dim dtPatient As New DataTable
        ' As in SavePatient, this local shadows the DateTime type and serves as the shared output
        ' of every ConvertToDate call.
        Dim DateTime As DateTime
        Try
            If txtFirstName.Value.Trim = "" Then
                RunScript("ShowError('Warning','First Name cannot be blank');")
                txtFirstName.Focus()
                Return Nothing
            End If
            objPatient.PtFirstName = txtFirstName.Value
            objPatient.PtFullName = txtFirstName.Value
            objPatient.PtNo = txtPatientID.Value
            objPatient.PatientType = cmbPatientType.SelectedValue
            objPatient.PtMiddleName = txtSurname.Value
            If (objgenFun.ConvertToDate(txtRegDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PtDate = DateTime
            End If
            objPatient.SalutationCode = cmbtitle.SelectedValue
            If cmbGender.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Select Gender');")
                cmbGender.Focus()
                Return Nothing
            End If
            objPatient.PtGender = cmbGender.SelectedValue

            If txtDOB.Value.Trim = "" Then
                RunScript("ShowError('Warning','Date of Birth cannot be blank');")
                txtDOB.Focus()
                Return Nothing
            End If

            If (objgenFun.ConvertToDate(txtDOB.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PtDOB = DateTime
            Else
                RunScript("ShowError('Warning','Enter Valid Date of Birth in DD/MM/YYYY Format');")
                txtDOB.Value = ""
                txtDOB.Focus()
                Return Nothing
            End If
            ' Non-numeric age text makes CInt throw. The Catch below shows the message, logs it
            ' and returns Nothing.
            objPatient.YearAge = CInt(txtAgeYears.Value)
            objPatient.MonthAge = CInt(txtAgeMonths.Value)
            objPatient.DayAge = CInt(txtAgeDays.Value)

            If txtMobile.Value.Trim = "" Then
                RunScript("ShowError('Warning','Mobile Number cannot be blank');")
                txtMobile.Focus()
                Return Nothing
            End If
            objPatient.PtMobile = txtMobile.Value

            objPatient.PtAddress1 = txtAdd1.Value
            objPatient.PtAddress3 = txtAdd3.Value
            objPatient.PtAddress4 = txtAdd4.Value
            objPatient.PtWorkPhone = txtWorkPhone.Value
            objPatient.PtFax = txtFax.Value
            objPatient.PtCity = txtCity.Value
            objPatient.PtRegionCode = hidCity.Value
            objPatient.Emirates = txtDistEmirates.Value
            objPatient.EmiratesId = txtEmiratesID.Value
            ' Email is copied only when chkNAEmail is unticked and the box is not blank.
            If Not chkNAEmail.Checked Then
                If txtEmail.Value.Trim = "" Then
                    RunScript("ShowError('Warning','Email cannot be blank');")
                    txtEmail.Focus()
                    Return Nothing
                Else
                    objPatient.PtEmail = txtEmail.Value
                End If
            End If

            objPatient.PtNationality = txtNationality.Value
            objPatient.PtNationalityCode = hidNationality.Value
            objPatient.PtLanguage = txtLangSpoken.Value
            objPatient.SourceInfoCode = hidSourceInfo.Value
            objPatient.PtReligionCode = hidReligion.Value
            objPatient.NextOfKin = txtRelativeName.Value
            objPatient.KinRelation = hidRelation.Value
            objPatient.OccupationCode = hidOccupation.Value
            objPatient.PrAdd2 = txtWorkPlace.Value
            objPatient.PrAdd1 = txtPrAdd1.Value
            objPatient.PrAdd3 = txtPrAdd3.Value
            objPatient.MartalStatus = hidMaritalStatus.Value
            objPatient.BloodGorup = txtBloodGroup.Value
            objPatient.BloodGorupCode = hidBloodGroup.Value
            objPatient.PrPhone = txtPrPhone.Value
            objPatient.FNationality = txtFNationality.Value
            objPatient.FNationalityCode = hidFNationality.Value
            objPatient.PassportNo = txtPassportNo.Value
            objPatient.DocNo = txtFDocNo.Value
            objPatient.IssuePlace = txtIssuedPlace.Value

            ' Blank or unparsable passport and document dates leave the DTO properties unset
            ' rather than failing.
            If (objgenFun.ConvertToDate(txtExpDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PassExpiryDate = DateTime
            End If

            If (objgenFun.ConvertToDate(txtIssuedDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.PassIssueDate = DateTime
            End If

            If (objgenFun.ConvertToDate(txtDocIssuedDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.DocIssuedDate = DateTime
            End If

            If (objgenFun.ConvertToDate(txtDocExpDate.Value, DateTime, "dd/MM/yyyy")) = True Then
                objPatient.DocExpiryDate = DateTime
            End If
            objPatient.PassRemarks = txtFRemarks.Value
            objPatient.IssuesDetails = txtIssuedDetails.Value

            Return objPatient

        Catch ex As Exception
            RunScript("ShowError('Error','" & HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            Dim GenFunction As New GenFunction
            GenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Locks the form on the client for visit mode. The three document-ready scripts run in the
    ''' order they are registered: every input, select and textarea is disabled, then the ones
    ''' inside #tab_3_contents are re-enabled, then the listed buttons and checkboxes. Reversing the
    ''' order would leave everything disabled. Controls disabled in the browser are not posted back,
    ''' so the server sees their values as unchanged or empty.
    ''' </summary>
    Private Sub DisableControls()
        Try

            RunScript("$(document).ready(function() {    $('input, select,  textarea').attr('disabled','disabled'); });")

            RunScript("$(document).ready(function () { $('input, select,  textarea', '#tab_3_contents').removeAttr('disabled'); });")
            RunScript("$(document).ready(function () { $('#btnCloseImgUpload,#btnRegistration,#btnRegClose,#chkEmergency,#chkInsurance,#chkMLC,#chkTaxReqd').removeAttr('disabled'); });")

        Catch ex As Exception
            Dim GenFunction As New GenFunction
            GenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub

End Class
