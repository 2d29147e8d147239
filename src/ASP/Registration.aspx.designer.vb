Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class emr_registration_aspx
        Inherits Global.Registration
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/EMR/Registration.aspx"
            If (emr_registration_aspx.__initialized = False) Then
                emr_registration_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies() As String = New String(1) {}
                dependencies(0) = "~/EMR/Registration.aspx"
                dependencies(1) = "~/EMR/Registration.aspx.vb"
                emr_registration_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                emr_registration_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControldivPatientTitle() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divPatientTitle = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "TitleDisplay")
            __ctrl.ID = "divPatientTitle"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientID() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientID = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            __ctrl.ID = "txtPatientID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRegDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtRegDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            __ctrl.ID = "txtRegDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100px")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbPatientType() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.cmbPatientType = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "cmbPatientType"
            CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbPatientType")
            CType(__ctrl, IAttributeAccessor).SetAttribute("size", "1")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:150px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlimgPhoto() As HtmlImage
            Dim __ctrl As HtmlImage = New HtmlImage()
            Me.imgPhoto = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Src = "../Img/nophoto.png"
            __ctrl.ID = "imgPhoto"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow LGBorder")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "padding: 4px;border-color: rgb(168, 168, 168);height: 70px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""PhotoDiv"">" & vbCrLf & "                <img src=""../img/camera.gif"" id=""btnPhotoCapture"" class=""NewButton"" title=""Capture Photo"" />" & vbCrLf & "                "))
            Dim __ctrl1 As HtmlImage = Me.__BuildControlimgPhoto()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                " & vbCrLf & "            </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnCloseImgUpload"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control4()
            __ctrl.Add(__ctrl1)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdPanel2() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdPanel2 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "UpdPanel2"
            Me.__BuildControl__control3(__ctrl.Triggers)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbtitle() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.cmbtitle = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbtitle")
            CType(__ctrl, IAttributeAccessor).SetAttribute("size", "1")
            __ctrl.ID = "cmbtitle"
            __ctrl.CssClass = "Mandatory"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:75px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFirstName() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFirstName = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtFirstName"
            __ctrl.Name = "txtFirstName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "First Name")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 100
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSurname() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtSurname = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtSurname"
            __ctrl.Name = "txtSurname"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Surname")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Text = "Select"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "M"
            __ctrl.Text = "Male"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "F"
            __ctrl.Text = "Female"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "T"
            __ctrl.Text = "Transgender"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "O"
            __ctrl.Text = "Others"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As ListItemCollection)
            Dim __ctrl1 As ListItem = Me.__BuildControl__control6()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As ListItem = Me.__BuildControl__control7()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As ListItem = Me.__BuildControl__control8()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As ListItem = Me.__BuildControl__control9()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As ListItem = Me.__BuildControl__control10()
            __ctrl.Add(__ctrl5)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbGender() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.cmbGender = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbGender")
            CType(__ctrl, IAttributeAccessor).SetAttribute("size", "1")
            __ctrl.ID = "cmbGender"
            __ctrl.CssClass = "Mandatory"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100px;")
            Me.__BuildControl__control5(__ctrl.Items)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDOB() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDOB = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDOB"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory ")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:70px")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAgeYears() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtAgeYears = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAgeYears"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "YY")
            __ctrl.MaxLength = 3
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:25px;padding-left:3px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAgeMonths() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtAgeMonths = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAgeMonths"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "MM")
            __ctrl.MaxLength = 2
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:25px;padding-left:3px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAgeDays() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtAgeDays = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAgeDays"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD")
            __ctrl.MaxLength = 2
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:25px;padding-left:3px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAdd1() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtAdd1 = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAdd1"
            __ctrl.Name = "txtAdd1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Address")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAdd3() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtAdd3 = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAdd3"
            __ctrl.Name = "txtAdd3"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Street")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAdd4() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtAdd4 = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAdd4"
            __ctrl.Name = "txtAdd4"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Location")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCity() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtCity = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtCity"
            __ctrl.Name = "txtCity"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "City")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidCity() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidCity = __ctrl
            __ctrl.ID = "hidCity"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDistEmirates() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDistEmirates = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDistEmirates"
            __ctrl.Name = "txtDistEmirates"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "District/Emirate")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDistEmirates() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidDistEmirates = __ctrl
            __ctrl.ID = "hidDistEmirates"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtNationality() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtNationality = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtNationality"
            __ctrl.Name = "txtNationality"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Nationality")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidNationality() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidNationality = __ctrl
            __ctrl.ID = "hidNationality"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "style2")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <label for=""chkTaxReqd"">Tax Required</label>" & vbCrLf & "                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkTaxReqd() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            Me.chkTaxReqd = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkTaxReqd"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl1 As CheckBox = Me.__BuildControlchkTaxReqd()
            __parser.AddParsedSubObject(__ctrl1)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control12()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control13()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlTaxReq() As HtmlTableRow
            Dim __ctrl As HtmlTableRow = New HtmlTableRow()
            Me.TaxReq = __ctrl
            __ctrl.ID = "TaxReq"
            Me.__BuildControl__control11(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkEmergency() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            Me.chkEmergency = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkEmergency"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkInsurance() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            Me.chkInsurance = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkInsurance"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkMLC() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            Me.chkMLC = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkMLC"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMobile() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtMobile = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMobile"
            __ctrl.Name = "txtMobile"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "MobileNumber")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 25
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHomePhone() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtHomePhone = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtHomePhone"
            __ctrl.Name = "txtHomePhone"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Home Phone")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 20
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtWorkPhone() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtWorkPhone = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtWorkPhone"
            __ctrl.Name = "txtWorkPhone"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Work Phone")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 20
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFax() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFax = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtFax"
            __ctrl.Name = "txtFax"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Fax Number")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmiratesID() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtEmiratesID = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtEmiratesID"
            __ctrl.Name = "txtEmiratesID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "EmiratesID")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkNAEmail() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            Me.chkNAEmail = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkNAEmail"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmail() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtEmail = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtEmail"
            __ctrl.Name = "txtEmail"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "yourmail@domain.com")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 70
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtLangSpoken() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtLangSpoken = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtLangSpoken"
            __ctrl.Name = "txtLangSpoken"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Languages Spoken")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 100
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSourceInfo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtSourceInfo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtSourceInfo"
            __ctrl.Name = "txtSourceInfo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Source of Information")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 150
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidSourceInfo() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidSourceInfo = __ctrl
            __ctrl.ID = "hidSourceInfo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtReligion() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtReligion = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtReligion"
            __ctrl.Name = "txtReligion"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Religion")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidReligion() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidReligion = __ctrl
            __ctrl.ID = "hidReligion"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtOccupation() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtOccupation = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtOccupation"
            __ctrl.Name = "txtOccupation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Occupation")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidOccupation() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidOccupation = __ctrl
            __ctrl.ID = "hidOccupation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtWorkPlace() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtWorkPlace = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtWorkPlace"
            __ctrl.Name = "txtWorkPlace"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Work Place")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtOrganisation() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtOrganisation = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtOrganisation"
            __ctrl.Name = "txtOrganisation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organisation")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidOrganisation() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidOrganisation = __ctrl
            __ctrl.ID = "hidOrganisation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMaritalStatus() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtMaritalStatus = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMaritalStatus"
            __ctrl.Name = "txtMaritalStatus"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Marrital Status")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:65%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidMaritalStatus() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidMaritalStatus = __ctrl
            __ctrl.ID = "hidMaritalStatus"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBloodGroup() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtBloodGroup = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtBloodGroup"
            __ctrl.Name = "txtBloodGroup"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Blood Group")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:34%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 8
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidBloodGroup() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidBloodGroup = __ctrl
            __ctrl.ID = "hidBloodGroup"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRelativeName() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtRelativeName = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtRelativeName"
            __ctrl.Name = "txtRelativeName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:85%;")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Relative Name")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRelation() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtRelation = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtRelation"
            __ctrl.Name = "txtRelation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Relation")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:85%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidRelation() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidRelation = __ctrl
            __ctrl.ID = "hidRelation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPrAdd1() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPrAdd1 = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPrAdd1"
            __ctrl.Name = "txtPrAdd1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:85%;")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Address")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPrAdd3() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPrAdd3 = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPrAdd3"
            __ctrl.Name = "txtPrAdd3"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:85%;")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Location, City, Region")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPrPhone() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPrPhone = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPrPhone"
            __ctrl.Name = "txtPrPhone"
            __ctrl.MaxLength = 20
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Phone")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFNationality() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFNationality = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtFNationality"
            __ctrl.Name = "txtFNationality"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Nationality")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFNationality() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidFNationality = __ctrl
            __ctrl.ID = "hidFNationality"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPassportNo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPassportNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPassportNo"
            __ctrl.Name = "txtPassportNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "PassportNo")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtIssuedPlace() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtIssuedPlace = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtIssuedPlace"
            __ctrl.Name = "txtIssuedPlace"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Issued Place")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtIssuedDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtIssuedDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtIssuedDate"
            __ctrl.Name = "txtIssuedDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:72px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtExpDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtExpDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtExpDate"
            __ctrl.Name = "txtExpDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:72px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFDocNo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFDocNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtFDocNo"
            __ctrl.Name = "txtFDocNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Document No")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtIssuedDetails() As HtmlTextArea
            Dim __ctrl As HtmlTextArea = New HtmlTextArea()
            Me.txtIssuedDetails = __ctrl
            __ctrl.Name = "txtIssuedDetails"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtIssuedDetails"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("maxlength", "50")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Issued Document Info")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocIssuedDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDocIssuedDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDocIssuedDate"
            __ctrl.Name = "txtDocIssuedDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:72px;")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocExpDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDocExpDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDocExpDate"
            __ctrl.Name = "txtDocExpDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:72px;")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFRemarks() As HtmlTextArea
            Dim __ctrl As HtmlTextArea = New HtmlTextArea()
            Me.txtFRemarks = __ctrl
            __ctrl.Name = "txtFRemarks"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtFRemarks"
            __ctrl.Rows = 5
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("maxlength", "100")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "TableHead"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "TableData FS11"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "chkSelect"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Select")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl1 As HtmlInputCheckBox = Me.__BuildControl__control20()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control19), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = ""
            __ctrl.HeaderStyle.Width = Unit.Empty
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblInsCompany"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control23
            Return __ctrl
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Container.DataItem("INSURANCENAME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidInsSlno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control24
            Return __ctrl
        End Function

        Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("INSURANCESERIALNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidSchemeCode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return __ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("SCHEMECODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl1 As Label = Me.__BuildControl__control23()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                               " & vbCrLf & "                                                "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control24()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control25()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control22), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = "Company"
            __ctrl.HeaderStyle.Width = Unit.Empty
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblInsPolicyName"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control28
            Return __ctrl
        End Function

        Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Container.DataItem("POLICYNAME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl1 As Label = Me.__BuildControl__control28()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                             " & vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control27), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderStyle.Width = New Unit(16.0R, UnitType.Percentage)
            __ctrl.HeaderText = "Policy"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblInsPolicyNo"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control31
            Return __ctrl
        End Function

        Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Container.DataItem("POLICYNUMBER"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidPolicyNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control32
            Return __ctrl
        End Function

        Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("POLICYNUMBER"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl1 As Label = Me.__BuildControl__control31()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control32()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control30), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = "Policy No"
            __ctrl.HeaderStyle.Width = Unit.Empty
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblValidToDate"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control35
            Return __ctrl
        End Function

        Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(CDate(Container.DataItem("TODATE")).ToString("dd/MM/yyyy"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl1 As Label = Me.__BuildControl__control35()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control34), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = "Valid Upto"
            __ctrl.HeaderStyle.Width = Unit.Empty
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 <button id=""btnViewCard"" class=""NewButton"" style=""font-size: 12px;padding: 5px;margin-top:1px;"">View Card</button>" & vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control37), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = ""
            __ctrl.HeaderStyle.Width = Unit.Empty
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "imgViewIns"
            CType(__ctrl, IAttributeAccessor).SetAttribute("src", "../img/Eye16.png")
            CType(__ctrl, IAttributeAccessor).SetAttribute("border", "0")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top:1px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton imgDocView")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click to View")
            __ctrl.CommandName = "View"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control40
            Return __ctrl
        End Function

        Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As ImageButton = CType(sender, ImageButton)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.CommandArgument = Convert.ToString(CType(Container, GridViewRow).RowIndex, CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl1 As ImageButton = Me.__BuildControl__control40()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 " & vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control39), Nothing)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = ""
            __ctrl.HeaderStyle.Width = Unit.Empty
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As DataControlFieldCollection)
            Dim __ctrl1 As TemplateField = Me.__BuildControl__control18()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As TemplateField = Me.__BuildControl__control21()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As TemplateField = Me.__BuildControl__control26()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As TemplateField = Me.__BuildControl__control29()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As TemplateField = Me.__BuildControl__control33()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As TemplateField = Me.__BuildControl__control36()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As TemplateField = Me.__BuildControl__control38()
            __ctrl.Add(__ctrl7)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdInsurance() As GridView
            Dim __ctrl As GridView = New GridView()
            Me.grdInsurance = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdInsurance"
            __ctrl.AllowPaging = False
            __ctrl.PagerSettings.Mode = PagerButtons.NumericFirstLast
            __ctrl.PageSize = 20
            __ctrl.CssClass = "TableData FS11 TableDataHover"
            __ctrl.ShowHeaderWhenEmpty = True
            __ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            __ctrl.AutoGenerateColumns = False
            __ctrl.CellSpacing = 0
            __ctrl.CellPadding = 2
            __ctrl.BorderStyle = BorderStyle.None
            Me.__BuildControl__control15(__ctrl.HeaderStyle)
            Me.__BuildControl__control16(__ctrl.RowStyle)
            Me.__BuildControl__control17(__ctrl.Columns)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkTPA() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Me.chkTPA = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.Name = "chkTPA"
            __ctrl.ID = "chkTPA"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtTPAName() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtTPAName = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtTPAName"
            __ctrl.Name = "txtTPAName"
            __ctrl.Disabled = True
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "TPA Name")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTPAName() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidTPAName = __ctrl
            __ctrl.ID = "hidTPAName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsurance() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsurance = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtInsurance"
            __ctrl.Name = "txtInsurance"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Insurance")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidInsurance() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidInsurance = __ctrl
            __ctrl.ID = "hidInsurance"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPolicy() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPolicy = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPolicy"
            __ctrl.Name = "txtPolicy"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Policy Name")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidPolicy() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidPolicy = __ctrl
            __ctrl.ID = "hidPolicy"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsOrganisation() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsOrganisation = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtInsOrganisation"
            __ctrl.Name = "txtOrganisation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organisation")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidInsOrganisation() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidInsOrganisation = __ctrl
            __ctrl.ID = "hidInsOrganisation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblSchemeType() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            Me.lblSchemeType = __ctrl
            __ctrl.ID = "lblSchemeType"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "background-color: rgb(107, 107, 107);padding: 4px;color: white;text-align: center;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("Policy based "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtScheme() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtScheme = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtScheme"
            __ctrl.Name = "txtScheme"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Scheme")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidScheme() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidScheme = __ctrl
            __ctrl.ID = "hidScheme"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrdoCoPayNet() As HtmlInputRadioButton
            Dim __ctrl As HtmlInputRadioButton = New HtmlInputRadioButton()
            Me.rdoCoPayNet = __ctrl
            __ctrl.Name = "radio"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            __ctrl.ID = "rdoCoPayNet"
            __ctrl.Value = "rdoCoPay"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrdoCoPayGross() As HtmlInputRadioButton
            Dim __ctrl As HtmlInputRadioButton = New HtmlInputRadioButton()
            Me.rdoCoPayGross = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            __ctrl.Name = "radio"
            __ctrl.ID = "rdoCoPayGross"
            __ctrl.Value = "rdoCoPay"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtOPMaxLimit() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtOPMaxLimit = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtOPMaxLimit"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 14
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:40%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.Name = "txtOPMaxLimit"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCoPayPerCelling() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtCoPayPerCelling = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtCoPayPerCelling"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 12
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:40%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.Name = "txtCoPayPerCelling"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnViewCard() As HtmlInputSubmit
            Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            Me.btnViewCard = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            __ctrl.ID = "btnViewCard"
            __ctrl.Value = "View Card"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnAttachCard() As HtmlInputSubmit
            Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            Me.btnAttachCard = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            __ctrl.ID = "btnAttachCard"
            __ctrl.Value = "Attach Card"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivInsurance1() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divInsurance1 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divInsurance1"
            __ctrl.Visible = False
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         <table id=""Table3"" class=""W100  InnTable"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td nowrap=""nowrap"" class=""style3"" style=""white-space:nowrap;"">" & vbCrLf & "                    "))
            Dim __ctrl1 As HtmlInputCheckBox = Me.__BuildControlchkTPA()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <span class=""style3"" style=""white-space:nowrap;"">TPA</span></td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl2 As HtmlInputText = Me.__BuildControltxtTPAName()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControlhidTPAName()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td nowrap=""nowrap"" class=""style3"" >" & vbCrLf & "                        Insurance</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl4 As HtmlInputText = Me.__BuildControltxtInsurance()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            "))
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControlhidInsurance()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td nowrap=""nowrap"" class=""style3"" >" & vbCrLf & "                        Policy</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl6 As HtmlInputText = Me.__BuildControltxtPolicy()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                             "))
            Dim __ctrl7 As HtmlInputHidden = Me.__BuildControlhidPolicy()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td nowrap=""nowrap"" class=""style3"" >" & vbCrLf & "                        Organisation</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl8 As HtmlInputText = Me.__BuildControltxtInsOrganisation()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                             "))
            Dim __ctrl9 As HtmlInputHidden = Me.__BuildControlhidInsOrganisation()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td colspan=""2"" nowrap=""nowrap"" class=""style3"">"))
            Dim __ctrl10 As HtmlGenericControl = Me.__BuildControllblSchemeType()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                    </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                  <td nowrap=""nowrap"" class=""style3"" >Scheme</td>" & vbCrLf & "                  <td>"))
            Dim __ctrl11 As HtmlInputText = Me.__BuildControltxtScheme()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                  "))
            Dim __ctrl12 As HtmlInputHidden = Me.__BuildControlhidScheme()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 269, True))
            Dim __ctrl13 As HtmlInputRadioButton = Me.__BuildControlrdoCoPayNet()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  <label for=""rdoCoPay"">Net Amount</label>" & vbCrLf & "                  "))
            Dim __ctrl14 As HtmlInputRadioButton = Me.__BuildControlrdoCoPayGross()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(269, 261, True))
            Dim __ctrl15 As HtmlInputText = Me.__BuildControltxtOPMaxLimit()
            __parser.AddParsedSubObject(__ctrl15)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                  <td nowrap=""nowrap"" class=""style3"" >Co-Pay % Celling</td>" & vbCrLf & "                  <td>"))
            Dim __ctrl16 As HtmlInputText = Me.__BuildControltxtCoPayPerCelling()
            __parser.AddParsedSubObject(__ctrl16)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(530, 271, True))
            Dim __ctrl17 As HtmlInputSubmit = Me.__BuildControlbtnViewCard()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  <td>" & vbCrLf & "                    "))
            Dim __ctrl18 As HtmlInputSubmit = Me.__BuildControlbtnAttachCard()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                </tr>" & vbCrLf & "                " & vbCrLf & "                      </table>" & vbCrLf & "                      "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCloseInsurances() As HtmlInputSubmit
            Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            Me.btnCloseInsurances = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "right:-36%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.ID = "btnCloseInsurances"
            __ctrl.Value = "Close"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtTPAID() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtTPAID = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtTPAID"
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.Name = "txtTPAID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "TPA ID")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTpCode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidTpCode = __ctrl
            __ctrl.ID = "hidTpCode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPolicyNo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPolicyNo = __ctrl
            __ctrl.Name = "txtPolicyNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtPolicyNo"
            __ctrl.MaxLength = 25
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Policy No")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMemberID() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtMemberID = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMemberID"
            __ctrl.Name = "txtMemberID"
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "MemberID")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsurType() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsurType = __ctrl
            __ctrl.Name = "txtInsurType"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.MaxLength = 1
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.ID = "txtInsurType"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsuValidFrom() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsuValidFrom = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtInsuValidFrom"
            __ctrl.Name = "txtInsuValidFrom"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:72px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsuValidTo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsuValidTo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtInsuValidTo"
            __ctrl.Name = "txtInsuValidTo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:72px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCoPayPer() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtCoPayPer = __ctrl
            __ctrl.Name = "txtCoPayConsultPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtCoPayPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 5
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCoPayProcPer() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtCoPayProcPer = __ctrl
            __ctrl.Name = "txtCoPayProcPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtCoPayProcPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 12
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDeductConsultPer() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDeductConsultPer = __ctrl
            __ctrl.Name = "txtDeductConsultPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtDeductConsultPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 5
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDeductProcPer() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDeductProcPer = __ctrl
            __ctrl.Name = "txtDeductProcPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtDeductProcPer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 5
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDedAmtConsult() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDedAmtConsult = __ctrl
            __ctrl.Name = "txtDedAmtConsult"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtDedAmtConsult"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50px")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 12
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDedAmtProc() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDedAmtProc = __ctrl
            __ctrl.Name = "txtDedAmtProc"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
            __ctrl.ID = "txtDedAmtProc"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:50px")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 12
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivInsurance2() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divInsurance2 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divInsurance2"
            __ctrl.Visible = False
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <table id=""Table4"" class=""W100  InnTable"">" & vbCrLf & "                <tr>" & vbCrLf & "                  <td colspan=""2"" nowrap=""nowrap"" align=""center"" >" & vbCrLf & "                   "))
            Dim __ctrl1 As HtmlInputSubmit = Me.__BuildControlbtnCloseInsurances()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   " & vbCrLf & "                   </td>" & vbCrLf & "                  </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td nowrap=""nowrap"" class=""style2"" >TPA ID</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl2 As HtmlInputText = Me.__BuildControltxtTPAID()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         </td>" & vbCrLf & "                "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControlhidTpCode()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </tr>" & vbCrLf & vbCrLf & "                <tr>" & vbCrLf & "                  <td nowrap=""nowrap"" class=""style2"" >Policy No</td>" & vbCrLf & "                  <td>"))
            Dim __ctrl4 As HtmlInputText = Me.__BuildControltxtPolicyNo()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td nowrap=""nowrap"" class=""style2"" >" & vbCrLf & "                        Member ID</td>" & vbCrLf & "                    <td>"))
            Dim __ctrl5 As HtmlInputText = Me.__BuildControltxtMemberID()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                  <td nowrap=""nowrap"" class=""style2"" >Type</td>" & vbCrLf & "                  <td>"))
            Dim __ctrl6 As HtmlInputText = Me.__BuildControltxtInsurType()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                  <td nowrap=""nowrap"" class=""style2"" >Valid From</td>" & vbCrLf & "                  <td>"))
            Dim __ctrl7 As HtmlInputText = Me.__BuildControltxtInsuValidFrom()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                  <td nowrap=""nowrap"" class=""style2"" >Valid To</td>" & vbCrLf & "                  <td>"))
            Dim __ctrl8 As HtmlInputText = Me.__BuildControltxtInsuValidTo()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(801, 517, True))
            Dim __ctrl9 As HtmlInputText = Me.__BuildControltxtCoPayPer()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                      <td align=""center"">"))
            Dim __ctrl10 As HtmlInputText = Me.__BuildControltxtCoPayProcPer()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                      <td nowrap=""nowrap"">Deduct %</td>" & vbCrLf & "                      <td align=""center"">"))
            Dim __ctrl11 As HtmlInputText = Me.__BuildControltxtDeductConsultPer()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                      <td align=""center"">"))
            Dim __ctrl12 As HtmlInputText = Me.__BuildControltxtDeductProcPer()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                      <td nowrap=""nowrap"">Deduct Amt</td>" & vbCrLf & "                      <td align=""center"">"))
            Dim __ctrl13 As HtmlInputText = Me.__BuildControltxtDedAmtConsult()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                      <td align=""center"">"))
            Dim __ctrl14 As HtmlInputText = Me.__BuildControltxtDedAmtProc()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1318, 293, True))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnAddInsurance() As HtmlInputSubmit
            Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            Me.btnAddInsurance = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.Value = "Add New Insurance"
            __ctrl.ID = "btnAddInsurance"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidNewIns() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidNewIns = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            __ctrl.ID = "hidNewIns"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          <table id=""Insuretbl"" class=""W100"">" & vbCrLf & "          <tr>" & vbCrLf & "          <td colspan=""2"">" & vbCrLf & "          "))
            Dim __ctrl1 As GridView = Me.__BuildControlgrdInsurance()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          </td>" & vbCrLf & "          </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""54%"" style=""width:55%;padding-right: 10px; vertical-align:top;""> " & vbCrLf & "                    "))
            Dim __ctrl2 As HtmlGenericControl = Me.__BuildControldivInsurance1()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & vbCrLf & "                    <td width=""46%"" valign=""top"">" & vbCrLf & "                     "))
            Dim __ctrl3 As HtmlGenericControl = Me.__BuildControldivInsurance2()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                <td>" & vbCrLf & "                "))
            Dim __ctrl4 As HtmlInputSubmit = Me.__BuildControlbtnAddInsurance()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControlhidNewIns()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "               " & vbCrLf & "                </td>" & vbCrLf & "                <td>" & vbCrLf & "               " & vbCrLf & "                </td>" & vbCrLf & "                </tr>" & vbCrLf & "          </table>" & vbCrLf & "          "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnRegistration"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control42()
            __ctrl.Add(__ctrl1)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14))
            __ctrl.ID = "UpdatePanel1"
            Me.__BuildControl__control41(__ctrl.Triggers)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnRegistration() As Button
            Dim __ctrl As Button = New Button()
            Me.btnRegistration = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnRegistration"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            __ctrl.Text = "Save [Alt+S]"
            __ctrl.AccessKey = "s"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "            width: 100px;")
            __ctrl.UseSubmitBehavior = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnRegClose() As HtmlInputSubmit
            Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            Me.btnRegClose = __ctrl
            __ctrl.ID = "btnRegClose"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.Value = "Close [Alt+O]"
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "o")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCloseImgUpload() As HtmlInputSubmit
            Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            Me.btnCloseImgUpload = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.ID = "btnCloseImgUpload"
            __ctrl.Value = "Back"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;right: 3%;position: absolute;margin-top: 6px")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlForm1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.Form1 = __ctrl
            __ctrl.ID = "Form1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height:100%;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim __ctrl1 As ScriptManager = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1611, 482, True))
            Dim __ctrl2 As HtmlInputText = Me.__BuildControltxtPatientID()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                    <td style=""white-space:nowrap"" align=""right"">Reg. Date</td>" & vbCrLf & "                    <td style=""white-space:nowrap"">"))
            Dim __ctrl3 As HtmlInputText = Me.__BuildControltxtRegDate()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                    <td style=""white-space:nowrap"" align=""right"">Patient Type</td>" & vbCrLf & "                    <td style=""white-space:nowrap"">" & vbCrLf & "                        "))
            Dim __ctrl4 As DropDownList = Me.__BuildControlcmbPatientType()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2093, 1257, True))
            Dim __ctrl5 As UpdatePanel = Me.__BuildControlUpdPanel2()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3350, 466, True))
            Dim __ctrl6 As DropDownList = Me.__BuildControlcmbtitle()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3816, 275, True))
            Dim __ctrl7 As HtmlInputText = Me.__BuildControltxtFirstName()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""white-space:nowrap;"" class=""LeftLabel"">Surname</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl8 As HtmlInputText = Me.__BuildControltxtSurname()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""white-space:nowrap;"" class=""LeftLabel"">Gender</td>" & vbCrLf & "                    <td>" & vbCrLf & "                     "))
            Dim __ctrl9 As DropDownList = Me.__BuildControlcmbGender()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4091, 507, True))
            Dim __ctrl10 As HtmlInputText = Me.__BuildControltxtDOB()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                        <td style=""font-size: 12px;width:25%;padding-left:8px;"">Age : </td>" & vbCrLf & "                                " & vbCrLf & "                                     <td>" & vbCrLf & "                                    "))
            Dim __ctrl11 As HtmlInputText = Me.__BuildControltxtAgeYears()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                        <td style=""font-size: 12px;width:25%;padding-left:3px;"">" & vbCrLf & "                                    Years</td>" & vbCrLf & "                                " & vbCrLf & "                                  <td>  "))
            Dim __ctrl12 As HtmlInputText = Me.__BuildControltxtAgeMonths()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4598, 264, True))
            Dim __ctrl13 As HtmlInputText = Me.__BuildControltxtAgeDays()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4862, 550, True))
            Dim __ctrl14 As HtmlInputText = Me.__BuildControltxtAdd1()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                  <td style=""white-space:nowrap;"" class=""LeftLabel"">" & vbCrLf & "                       </td>" & vbCrLf & "                    <td  >" & vbCrLf & "                        "))
            Dim __ctrl15 As HtmlInputText = Me.__BuildControltxtAdd3()
            __parser.AddParsedSubObject(__ctrl15)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & vbCrLf & "                " & vbCrLf & "                <tr>" & vbCrLf & "                  <td style=""white-space:nowrap;"" class=""LeftLabel"">" & vbCrLf & "                        </td>" & vbCrLf & "                    <td   >" & vbCrLf & "                        "))
            Dim __ctrl16 As HtmlInputText = Me.__BuildControltxtAdd4()
            __parser.AddParsedSubObject(__ctrl16)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""LeftLabel"" >" & vbCrLf & "                        City</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl17 As HtmlInputText = Me.__BuildControltxtCity()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
            Dim __ctrl18 As HtmlInputHidden = Me.__BuildControlhidCity()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5412, 275, True))
            Dim __ctrl19 As HtmlInputText = Me.__BuildControltxtDistEmirates()
            __parser.AddParsedSubObject(__ctrl19)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
            Dim __ctrl20 As HtmlInputHidden = Me.__BuildControlhidDistEmirates()
            __parser.AddParsedSubObject(__ctrl20)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         </td>" & vbCrLf & vbCrLf & "                        " & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""LeftLabel"" >" & vbCrLf & "                        Nationality</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl21 As HtmlInputText = Me.__BuildControltxtNationality()
            __parser.AddParsedSubObject(__ctrl21)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl22 As HtmlInputHidden = Me.__BuildControlhidNationality()
            __parser.AddParsedSubObject(__ctrl22)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>   " & vbCrLf & "                </tr>" & vbCrLf & "                "))
            Dim __ctrl23 As HtmlTableRow = Me.__BuildControlTaxReq()
            __parser.AddParsedSubObject(__ctrl23)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5687, 406, True))
            Dim __ctrl24 As CheckBox = Me.__BuildControlchkEmergency()
            __parser.AddParsedSubObject(__ctrl24)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6093, 455, True))
            Dim __ctrl25 As CheckBox = Me.__BuildControlchkInsurance()
            __parser.AddParsedSubObject(__ctrl25)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6548, 449, True))
            Dim __ctrl26 As CheckBox = Me.__BuildControlchkMLC()
            __parser.AddParsedSubObject(__ctrl26)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6997, 443, True))
            Dim __ctrl27 As HtmlInputText = Me.__BuildControltxtMobile()
            __parser.AddParsedSubObject(__ctrl27)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""white-space:nowrap;"" class=""RightLabel"">" & vbCrLf & "                        Home Phone</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl28 As HtmlInputText = Me.__BuildControltxtHomePhone()
            __parser.AddParsedSubObject(__ctrl28)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""RightLabel"" >" & vbCrLf & "                        Work Phone</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl29 As HtmlInputText = Me.__BuildControltxtWorkPhone()
            __parser.AddParsedSubObject(__ctrl29)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""RightLabel"" >" & vbCrLf & "                        Fax</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl30 As HtmlInputText = Me.__BuildControltxtFax()
            __parser.AddParsedSubObject(__ctrl30)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""RightLabel"" >" & vbCrLf & "                        Emirates ID</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl31 As HtmlInputText = Me.__BuildControltxtEmiratesID()
            __parser.AddParsedSubObject(__ctrl31)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""RightLabel"" >" & vbCrLf & "                        E-mail ID &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & vbCrLf & "                        "))
            Dim __ctrl32 As CheckBox = Me.__BuildControlchkNAEmail()
            __parser.AddParsedSubObject(__ctrl32)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <label for=""chkNAEmail"">NA</label>" & vbCrLf & "                        </td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl33 As HtmlInputText = Me.__BuildControltxtEmail()
            __parser.AddParsedSubObject(__ctrl33)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""LeftLabel"" >" & vbCrLf & "                        Lang. Spoken</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl34 As HtmlInputText = Me.__BuildControltxtLangSpoken()
            __parser.AddParsedSubObject(__ctrl34)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""LeftLabel""  >" & vbCrLf & "                        Source of Information</td>" & vbCrLf & "                    <td  >" & vbCrLf & "                        "))
            Dim __ctrl35 As HtmlInputText = Me.__BuildControltxtSourceInfo()
            __parser.AddParsedSubObject(__ctrl35)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                          "))
            Dim __ctrl36 As HtmlInputHidden = Me.__BuildControlhidSourceInfo()
            __parser.AddParsedSubObject(__ctrl36)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7440, 722, True))
            Dim __ctrl37 As HtmlInputText = Me.__BuildControltxtReligion()
            __parser.AddParsedSubObject(__ctrl37)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       "))
            Dim __ctrl38 As HtmlInputHidden = Me.__BuildControlhidReligion()
            __parser.AddParsedSubObject(__ctrl38)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""white-space:nowrap;"" class=""style3"">" & vbCrLf & "                        Occupation</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl39 As HtmlInputText = Me.__BuildControltxtOccupation()
            __parser.AddParsedSubObject(__ctrl39)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim __ctrl40 As HtmlInputHidden = Me.__BuildControlhidOccupation()
            __parser.AddParsedSubObject(__ctrl40)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style3"" >" & vbCrLf & "                        Work Place</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl41 As HtmlInputText = Me.__BuildControltxtWorkPlace()
            __parser.AddParsedSubObject(__ctrl41)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style3"" >" & vbCrLf & "                        Organisation</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl42 As HtmlInputText = Me.__BuildControltxtOrganisation()
            __parser.AddParsedSubObject(__ctrl42)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
            Dim __ctrl43 As HtmlInputHidden = Me.__BuildControlhidOrganisation()
            __parser.AddParsedSubObject(__ctrl43)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style3"" >" & vbCrLf & "                        Marrital Status</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl44 As HtmlInputText = Me.__BuildControltxtMaritalStatus()
            __parser.AddParsedSubObject(__ctrl44)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim __ctrl45 As HtmlInputHidden = Me.__BuildControlhidMaritalStatus()
            __parser.AddParsedSubObject(__ctrl45)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style3"" >" & vbCrLf & "                        Blood Group</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl46 As HtmlInputText = Me.__BuildControltxtBloodGroup()
            __parser.AddParsedSubObject(__ctrl46)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim __ctrl47 As HtmlInputHidden = Me.__BuildControlhidBloodGroup()
            __parser.AddParsedSubObject(__ctrl47)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8162, 455, True))
            Dim __ctrl48 As HtmlInputText = Me.__BuildControltxtRelativeName()
            __parser.AddParsedSubObject(__ctrl48)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     </td>" & vbCrLf & "                   " & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style2"" >" & vbCrLf & "                        Relationship</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl49 As HtmlInputText = Me.__BuildControltxtRelation()
            __parser.AddParsedSubObject(__ctrl49)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            "))
            Dim __ctrl50 As HtmlInputHidden = Me.__BuildControlhidRelation()
            __parser.AddParsedSubObject(__ctrl50)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style2"" >" & vbCrLf & "                        Address</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl51 As HtmlInputText = Me.__BuildControltxtPrAdd1()
            __parser.AddParsedSubObject(__ctrl51)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style2""  >" & vbCrLf & "                    </td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl52 As HtmlInputText = Me.__BuildControltxtPrAdd3()
            __parser.AddParsedSubObject(__ctrl52)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td class=""style2"" >" & vbCrLf & "                        Phone</td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim __ctrl53 As HtmlInputText = Me.__BuildControltxtPrPhone()
            __parser.AddParsedSubObject(__ctrl53)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8617, 893, True))
            Dim __ctrl54 As HtmlInputText = Me.__BuildControltxtFNationality()
            __parser.AddParsedSubObject(__ctrl54)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl55 As HtmlInputHidden = Me.__BuildControlhidFNationality()
            __parser.AddParsedSubObject(__ctrl55)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9510, 1043, True))
            Dim __ctrl56 As HtmlInputText = Me.__BuildControltxtPassportNo()
            __parser.AddParsedSubObject(__ctrl56)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10553, 275, True))
            Dim __ctrl57 As HtmlInputText = Me.__BuildControltxtIssuedPlace()
            __parser.AddParsedSubObject(__ctrl57)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10828, 274, True))
            Dim __ctrl58 As HtmlInputText = Me.__BuildControltxtIssuedDate()
            __parser.AddParsedSubObject(__ctrl58)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11102, 272, True))
            Dim __ctrl59 As HtmlInputText = Me.__BuildControltxtExpDate()
            __parser.AddParsedSubObject(__ctrl59)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11374, 726, True))
            Dim __ctrl60 As HtmlInputText = Me.__BuildControltxtFDocNo()
            __parser.AddParsedSubObject(__ctrl60)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12100, 279, True))
            Dim __ctrl61 As HtmlTextArea = Me.__BuildControltxtIssuedDetails()
            __parser.AddParsedSubObject(__ctrl61)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            " & vbCrLf & "                            <tr>" & vbCrLf & "                              <td nowrap=""nowrap"" class=""style2"" >Issued Date</td>" & vbCrLf & "                              <td>"))
            Dim __ctrl62 As HtmlInputText = Me.__BuildControltxtDocIssuedDate()
            __parser.AddParsedSubObject(__ctrl62)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td nowrap=""nowrap"" class=""style2"" >" & vbCrLf & "                                    Exp. Date</td>" & vbCrLf & "                                <td>"))
            Dim __ctrl63 As HtmlInputText = Me.__BuildControltxtDocExpDate()
            __parser.AddParsedSubObject(__ctrl63)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12379, 509, True))
            Dim __ctrl64 As HtmlTextArea = Me.__BuildControltxtFRemarks()
            __parser.AddParsedSubObject(__ctrl64)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                      </table>" & vbCrLf & "        </div>" & vbCrLf & "    " & vbCrLf & "        <!-- Tab 3 Contents -->" & vbCrLf & "        <div id=""tab_3_contents"" class=""tab_contents"">" & vbCrLf & "            "))
            Dim __ctrl65 As UpdatePanel = Me.__BuildControlUpdatePanel1()
            __parser.AddParsedSubObject(__ctrl65)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12888, 334, True))
            Dim __ctrl66 As Button = Me.__BuildControlbtnRegistration()
            __parser.AddParsedSubObject(__ctrl66)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim __ctrl67 As HtmlInputSubmit = Me.__BuildControlbtnRegClose()
            __parser.AddParsedSubObject(__ctrl67)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "    </div>" & vbCrLf & "    </div>" & vbCrLf & "      "))
            Dim __ctrl68 As HtmlInputSubmit = Me.__BuildControlbtnCloseImgUpload()
            __parser.AddParsedSubObject(__ctrl68)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <iframe id=""divPhotoCapture""  style="" padding: 0px 0px 0px 0px;display:none;"" ></iframe>" & vbCrLf & "    <!--- End of PRegistrationDiv ----->" & vbCrLf & "    " & vbCrLf & vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As emr_registration_aspx)
            Me.InitializeCulture()
            Dim __ctrl1 As HtmlGenericControl = Me.__BuildControldivPatientTitle()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlForm = Me.__BuildControlForm1()
            __parser.AddParsedSubObject(__ctrl2)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
        End Sub

        Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 13222, 9955, False)
            __w.Write(Me.Server.HtmlEncode(Request("pt_no")))
            Me.WriteUTF8ResourceString(__w, 23177, 27134, True)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(1).RenderControl(__w)
            __w.Write(vbCrLf & "    " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(emr_registration_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(emr_registration_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 381579141
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
