Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class radiology_searchradioappointment_aspx
    Inherits Global.SearchRadioAppointment
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/Radiology/SearchRadioAppointment.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies() As String = New String(1) {}
            dependencies(0) = "~/Radiology/SearchRadioAppointment.aspx"
            dependencies(1) = "~/Radiology/SearchRadioAppointment.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager2() As ScriptManager
        Dim ctrl As ScriptManager = New ScriptManager()
        Me.ScriptManager2 = ctrl
        ctrl.ID = "ScriptManager2"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait...</div>" & vbCrLf & "                "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim ctrl As UpdateProgress = New UpdateProgress()
        Me.divLoadMessage = ctrl
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        ctrl.ID = "divLoadMessage"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlhdnPatientId() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdnPatientId = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPatientId"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlhidHeight() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hidHeight = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidHeight"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSearchPatientID() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtSearchPatientID = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtPatientID"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSearchPatientID"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "PatientID")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSearchMobile() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtSearchMobile = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtSearchMobile"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSearchMobile"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numPlusOnly(event);")
        ctrl.MaxLength = 25
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Give Mobile")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Mobile")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSearchFullName() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtSearchFullName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSearchFullName"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:95% !important")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSearchGender() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtSearchGender = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSearchGender"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "M/F")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", vbCrLf & "                            text-transform: uppercase;text-align:center;width:65%!important")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnSearch() As HtmlButton
        Dim ctrl As HtmlButton = New HtmlButton()
        Me.btnSearch = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        ctrl.ID = "btnSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "orange")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Search"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSearchDOB() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtSearchDOB = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSearchDOB"
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DOB [dd/mm/yyyy]")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSearchEmail() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtSearchEmail = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSearchEmail"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Email")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        ctrl.MaxLength = 70
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnClear() As HtmlButton
        Dim ctrl As HtmlButton = New HtmlButton()
        Me.btnClear = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnClear"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top:2px;width:95%;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Clear Search"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnRowClick() As Button
        Dim ctrl As Button = New Button()
        Me.btnRowClick = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnRowClick"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        <table style=""width:100%;"" border=""0"">" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                        "))
        Dim patientIdText As HtmlInputText = Me.__BuildControltxtSearchPatientID()
        parser.AddParsedSubObject(patientIdText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & vbCrLf & "                    " & vbCrLf & "                         "))
        Dim mobileText As HtmlInputText = Me.__BuildControltxtSearchMobile()
        parser.AddParsedSubObject(mobileText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
        Dim fullNameText As HtmlInputText = Me.__BuildControltxtSearchFullName()
        parser.AddParsedSubObject(fullNameText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
        Dim genderText As HtmlInputText = Me.__BuildControltxtSearchGender()
        parser.AddParsedSubObject(genderText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
        Dim searchButton As HtmlButton = Me.__BuildControlbtnSearch()
        parser.AddParsedSubObject(searchButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                " & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
        Dim dobText As HtmlInputText = Me.__BuildControltxtSearchDOB()
        parser.AddParsedSubObject(dobText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
        Dim emailText As HtmlInputText = Me.__BuildControltxtSearchEmail()
        parser.AddParsedSubObject(emailText)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 354, True))
        Dim clearButton As HtmlButton = Me.__BuildControlbtnClear()
        parser.AddParsedSubObject(clearButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              "))
        Dim rowClickButton As Button = Me.__BuildControlbtnRowClick()
        parser.AddParsedSubObject(rowClickButton)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(354, 371, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        Me.UpdatePanel1 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        ctrl.ID = "UpdatePanel1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAppSearch() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.AppSearch = ctrl
        ctrl.ID = "AppSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding:3px;background-color:rgb(240,240,240);")
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        panel = Me.__BuildControlUpdatePanel1()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control5(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdAltItemStyle DocRow"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdItemStyle DocRow"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control7(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdHeader"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As PagerSettings)
        __ctrl.Mode = PagerButtons.NumericFirstLast
        __ctrl.FirstPageText = "First"
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
        __ctrl.LastPageText = "Last"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "imgEdit"
        ctrl.ToolTip = "Select"
        ctrl.ImageUrl = "img/Select.png"
        ctrl.Width = New Unit(12.0R, UnitType.Pixel)
        ctrl.Height = New Unit(12.0R, UnitType.Pixel)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "border: none;")
        ctrl.CommandName = "SelectItem"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control13
        Return ctrl
    End Function

    Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.CommandArgument = System.Convert.ToString(DataBinder.Eval(container, "DataItem.BK_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control12(ByVal __ctrl As Control)
        Dim editButton As ImageButton
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        editButton = Me.__BuildControl__control13()
        parser.AddParsedSubObject(editButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control14(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(12.0R, UnitType.Pixel)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control11() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control12), Nothing)
        field.Visible = False
        Me.__BuildControl__control14(field.HeaderStyle)
        Me.__BuildControl__control15(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "PT_NO"
        field.HeaderText = "Patient ID"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                             ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control19
        Return ctrl
    End Function

    Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        target.SetDataBoundString(0, System.Convert.ToString(Replace(CStr(Me.Eval("SAC_ALIAS") + "." + Me.Eval("PTC_NAME")), "..", "."), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control18(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control19()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control18), Nothing)
        field.HeaderText = "Patient Name"
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                             ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control22
        Return ctrl
    End Function

    Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        target.SetDataBoundString(0, System.Convert.ToString(IIf(Me.Eval("PTN_YEARAGE") = 0, "", Me.Eval("PTN_YEARAGE") + "Y") + IIf(Me.Eval("PTN_MONTHAGE") = 0, "", Me.Eval("PTN_MONTHAGE") + "M") + IIf(Me.Eval("PTN_DAYAGE") = 0, "", Me.Eval("PTN_DAYAGE") + "D") + " / " + Me.Eval("Gender"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control21(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control22()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control21), Nothing)
        field.HeaderText = "Age/Gender"
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "PTC_MOBILE"
        field.HeaderText = "Mobile No"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "PTC_EMAIL"
        field.HeaderText = "Email"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "PDC_DESC"
        field.HeaderText = "Procedures"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ctrl.SetStaticString(1, " " & vbCrLf & "                                     " & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control28
        Return ctrl
    End Function

    Public Sub __DataBind__control28(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, System.Convert.ToString(If(Not IsDBNull(container.DataItem("BOOK_DATE")), New GenFunction().GetDateString(CDate(container.DataItem("BOOK_DATE")), "dd/MM/yyyy"), ""), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control27(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control28()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control27), Nothing)
        field.HeaderText = "Appointment Date"
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "REMARKS"
        field.HeaderText = "Remarks"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdptNo"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control32
        Return ctrl
    End Function

    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.Value = System.Convert.ToString(DataBinder.Eval(container, "DataItem.BK_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control31(ByVal __ctrl As Control)
        Dim hidden As HtmlInputHidden
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                               "))
        hidden = Me.__BuildControl__control32()
        parser.AddParsedSubObject(hidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control31), Nothing)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control10(ByVal __ctrl As DataControlFieldCollection)
        Dim selectField As TemplateField = Me.__BuildControl__control11()
        __ctrl.Add(selectField)
        Dim hiddenField As TemplateField
        Dim patientIdField As BoundField = Me.__BuildControl__control16()
        __ctrl.Add(patientIdField)
        Dim nameField As TemplateField = Me.__BuildControl__control17()
        __ctrl.Add(nameField)
        Dim ageField As TemplateField = Me.__BuildControl__control20()
        __ctrl.Add(ageField)
        Dim mobileField As BoundField = Me.__BuildControl__control23()
        __ctrl.Add(mobileField)
        Dim emailField As BoundField = Me.__BuildControl__control24()
        __ctrl.Add(emailField)
        Dim proceduresField As BoundField = Me.__BuildControl__control25()
        __ctrl.Add(proceduresField)
        Dim dateField As TemplateField = Me.__BuildControl__control26()
        __ctrl.Add(dateField)
        Dim remarksField As BoundField = Me.__BuildControl__control29()
        __ctrl.Add(remarksField)
        hiddenField = Me.__BuildControl__control30()
        __ctrl.Add(hiddenField)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlgrdPatients() As GridView
        Dim ctrl As GridView = New GridView()
        Me.grdPatients = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "grdPatients"
        ctrl.CssClass = "grdDetails"
        ctrl.AutoGenerateColumns = False
        ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        ctrl.CellSpacing = 1
        ctrl.AllowPaging = True
        ctrl.PageSize = 7
        Me.__BuildControl__control5(ctrl.AlternatingRowStyle)
        Me.__BuildControl__control6(ctrl.RowStyle)
        Me.__BuildControl__control7(ctrl.HeaderStyle)
        Me.__BuildControl__control8(ctrl.PagerSettings)
        Me.__BuildControl__control9(ctrl.PagerStyle)
        Me.__BuildControl__control10(ctrl.Columns)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlSearchListDiv() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.SearchListDiv = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "SearchListDiv"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;width:100%;box-sizing:border-box;margin-top:3px;")
        Dim grid As GridView
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div id=""divPatientGrid"" style=""overflow:auto; width: 100%;box-sizing:border-box;  padding: 0px;"">" & vbCrLf & "                            "))
        grid = Me.__BuildControlgrdPatients()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblPtDetails() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
        Me.lblPtDetails = ctrl
        ctrl.ID = "lblPtDetails"
        ctrl.Visible = False
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppStatus")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 137px; padding-left: 10px;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblPatientID() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h2")
        Me.lblPatientID = ctrl
        ctrl.ID = "lblPatientID"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblName() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h2")
        Me.lblName = ctrl
        ctrl.ID = "lblName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMobile() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h2")
        Me.lblMobile = ctrl
        ctrl.ID = "lblMobile"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblEmail() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h2")
        Me.lblEmail = ctrl
        ctrl.ID = "lblEmail"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblAddress() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h2")
        Me.lblAddress = ctrl
        ctrl.ID = "lblAddress"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtPatientId() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.txtPatientId = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "txtPatientId"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtArrived() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.txtArrived = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "txtArrived"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAppContentDiv() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.AppContentDiv = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "AppContentDiv"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;width:100%;box-sizing:border-box;margin-top:5px;")
        Dim ptDetails, patientIdLabel, nameLabel, mobileLabel, emailLabel, addressLabel As HtmlGenericControl
        Dim patientIdHidden, arrivedHidden As HtmlInputHidden
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      " & vbCrLf & "                        " & vbCrLf & "                        "))
        ptDetails = Me.__BuildControllblPtDetails()
        parser.AddParsedSubObject(ptDetails)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(725, 290, True))
        patientIdLabel = Me.__BuildControllblPatientID()
        parser.AddParsedSubObject(patientIdLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Patient Name" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
        nameLabel = Me.__BuildControllblName()
        parser.AddParsedSubObject(nameLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1015, 305, True))
        mobileLabel = Me.__BuildControllblMobile()
        parser.AddParsedSubObject(mobileLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Email" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
        emailLabel = Me.__BuildControllblEmail()
        parser.AddParsedSubObject(emailLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1320, 313, True))
        addressLabel = Me.__BuildControllblAddress()
        parser.AddParsedSubObject(addressLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                     "))
        patientIdHidden = Me.__BuildControltxtPatientId()
        parser.AddParsedSubObject(patientIdHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        arrivedHidden = Me.__BuildControltxtArrived()
        parser.AddParsedSubObject(arrivedHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                              " & vbCrLf & "                        </table>" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "                        " & vbCrLf & "                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdAltItemStyle DocRow"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdItemStyle DocRow"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdHeader"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control36(ByVal __ctrl As PagerSettings)
        __ctrl.Mode = PagerButtons.NumericFirstLast
        __ctrl.FirstPageText = "First"
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
        __ctrl.LastPageText = "Last"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ctrl.SetStaticString(1, " " & vbCrLf & "                                     " & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control41
        Return ctrl
    End Function

    Public Sub __DataBind__control41(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, System.Convert.ToString(If(Not IsDBNull(container.DataItem("Ptd_datetime")), New GenFunction().GetDateString(CDate(container.DataItem("Ptd_datetime")), "dd/MM/yyyy"), ""), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control40(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control41()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control40), Nothing)
        field.HeaderText = "Appointment Date"
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "MechName"
        field.HeaderText = "Machine"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "Status"
        field.HeaderText = "Current Status"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "remarks"
        field.HeaderText = "Remarks"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "val"
        field.HeaderText = "ReturnValue"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        field.Visible = False
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "DOC_NAME"
        field.HeaderText = "Doctor Name"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control38(ByVal __ctrl As DataControlFieldCollection)
        Dim dateField As TemplateField = Me.__BuildControl__control39()
        __ctrl.Add(dateField)
        Dim machineField As BoundField = Me.__BuildControl__control42()
        __ctrl.Add(machineField)
        Dim statusField As BoundField = Me.__BuildControl__control43()
        __ctrl.Add(statusField)
        Dim remarksField As BoundField = Me.__BuildControl__control44()
        __ctrl.Add(remarksField)
        Dim returnValueField As BoundField = Me.__BuildControl__control45()
        __ctrl.Add(returnValueField)
        Dim doctorField As BoundField = Me.__BuildControl__control46()
        __ctrl.Add(doctorField)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAppHistoryGrid() As GridView
        Dim ctrl As GridView = New GridView()
        Me.AppHistoryGrid = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AppHistoryGrid"
        ctrl.CssClass = "grdDetails"
        ctrl.AutoGenerateColumns = False
        ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        ctrl.CellSpacing = 1
        ctrl.AllowPaging = False
        ctrl.PageSize = 10
        Me.__BuildControl__control33(ctrl.AlternatingRowStyle)
        Me.__BuildControl__control34(ctrl.RowStyle)
        Me.__BuildControl__control35(ctrl.HeaderStyle)
        Me.__BuildControl__control36(ctrl.PagerSettings)
        Me.__BuildControl__control37(ctrl.PagerStyle)
        Me.__BuildControl__control38(ctrl.Columns)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAppHistoryDiv() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.AppHistoryDiv = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "AppHistoryDiv"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;  padding: 5px;box-sizing:border-box;")
        ctrl.Visible = False
        Dim grid As GridView
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1633, 389, True))
        grid = Me.__BuildControlAppHistoryGrid()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As Control)
        Dim searchList, appContent, appHistory As HtmlGenericControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        searchList = Me.__BuildControlSearchListDiv()
        parser.AddParsedSubObject(searchList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    "))
        appContent = Me.__BuildControlAppContentDiv()
        parser.AddParsedSubObject(appContent)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    " & vbCrLf & "                    "))
        appHistory = Me.__BuildControlAppHistoryDiv()
        parser.AddParsedSubObject(appHistory)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control48() As AsyncPostBackTrigger
        Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        trigger.ControlID = "btnSearch"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As AsyncPostBackTrigger
        Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        trigger.ControlID = "btnClear"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control47(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control48()
        __ctrl.Add(searchTrigger)
        Dim clearTrigger As AsyncPostBackTrigger = Me.__BuildControl__control49()
        __ctrl.Add(clearTrigger)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel2() As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        Me.UpdatePanel2 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4))
        ctrl.ID = "UpdatePanel2"
        Me.__BuildControl__control47(ctrl.Triggers)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblAppDate() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
        Me.lblAppDate = ctrl
        ctrl.ID = "lblAppDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlNewAppointment() As HtmlForm
        Dim ctrl As HtmlForm = New HtmlForm()
        Me.NewAppointment = ctrl
        ctrl.ID = "NewAppointment"
        ctrl.Name = "NewAppointment"
        Dim scriptManager As ScriptManager
        Dim progress As UpdateProgress
        Dim patientIdHidden, heightHidden As HtmlInputHidden
        Dim searchDiv As HtmlGenericControl
        Dim panel As UpdatePanel
        Dim appDateLabel As HtmlGenericControl
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        scriptManager = Me.__BuildControlScriptManager2()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "               "))
        progress = Me.__BuildControldivLoadMessage()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              <div id=""divErrorMessage"" style="""">" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "             "))
        patientIdHidden = Me.__BuildControlhdnPatientId()
        parser.AddParsedSubObject(patientIdHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              "))
        heightHidden = Me.__BuildControlhidHeight()
        parser.AddParsedSubObject(heightHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""SummaryDiv"" style=""width:100%;box-sizing:border-box;margin-top:0px;padding:5px;"">" & vbCrLf & "             <div>" & vbCrLf & vbCrLf & "                    " & vbCrLf & "                  "))
        searchDiv = Me.__BuildControlAppSearch()
        parser.AddParsedSubObject(searchDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "         " & vbCrLf & "            "))
        panel = Me.__BuildControlUpdatePanel2()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          </div>" & vbCrLf & vbCrLf & "            </div>" & vbCrLf & "        "))
        appDateLabel = Me.__BuildControllblAppDate()
        parser.AddParsedSubObject(appDateLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As radiology_searchradioappointment_aspx)
        Me.InitializeCulture()
        Dim form As HtmlForm
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2022, 5269, False))
        form = Me.__BuildControlNewAppointment()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    <div id=""divPageLoad"">" & vbCrLf & "    </div>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 91055648
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
