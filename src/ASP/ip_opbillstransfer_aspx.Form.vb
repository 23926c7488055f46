' Builds the page's server control tree and hooks it into the ASP.NET request pipeline.
' FrameworkInitialize sets the string resource pointer and then calls __BuildControlTree, which
' emits the doctype, the head and form1. form1 places ScriptManager1 ahead of UpdatePanel1, and
' that panel's content template, __BuildControl__control10, lays out the patient fields, the
' hidden state fields, the repeaters and the action buttons between chunks of literal markup.
' Builders named after a control create it, store it in the page field of that name, set its ID
' and attributes, and return it for the caller to add; the order of the AddParsedSubObject calls
' is the render order.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Assigns the page field before configuring the button, so page code that reads
    ''' btnConsulationDetail gets the same instance that is placed in the tree.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnConsulationDetail() As Button
        Dim ctrl As New Button()
        btnConsulationDetail = ctrl
        ctrl.TemplateControl = Me
        ' Applies the page's stylesheet-theme skin before the explicit ID, Text and style are set,
        ' so those later assignments take precedence over any skin values.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnConsulationDetail"
        ctrl.Text = "Button"
        ' display: none still renders the button into the HTML, only out of view; setting Visible
        ' = False instead would leave no element on the client to click.
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidSlno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidSlno = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidSlno"
        ' HtmlInputHidden already renders type hidden, so this attribute does not change the
        ' output.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnclose() As HtmlInputSubmit
        Dim ctrl As New HtmlInputSubmit()
        btnclose = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnclose"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        ' The access key O matches the "Alt+O" shown in the button's Value, so changing one means
        ' changing the other.
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "O")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Click to close")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton nd")
        ctrl.Value = "Close [Alt+O]"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px; height: 30px; margin-top: 0px;margin-right: 15px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Runs only when UpdatePanel1 instantiates its content template through
    ''' CompiledTemplateBuilder, not during __BuildControlTree; __ctrl is the panel's content
    ''' container, and every control built here becomes its child.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim hdnTaxRqdCtrl As HtmlInputHidden
        Dim hdnIpnoCtrl, hdnPatNoCtrl, hdnVisitNumbersCtrl, hdPhBillSlnoCtrl, hdBedCodeCtrl, hdScCodeCtrl, hdRcCodeCtrl, hdInsSlnoCtrl, hdOpInsSlnoCtrl, hdBdcNoCtrl As HiddenField
        Dim hidPatNoCtrl, hidDecimalcountCtrl, hdnIPTaxModeCtrl, hdnNillTaxCodeCtrl As HtmlInputHidden
        Dim rptLabTopCtrl, rptLabbottomCtrl, rptPharmTopCtrl, rptPharmBottomCtrl, rptAdvCtrl, rptConsultationCtrl, rptBotConsulationCtrl As Repeater
        Dim txtPatientIDCtrl As HtmlInputText
        Dim chkAllReqCtrl As HtmlInputCheckBox
        Dim btnTransferCtrl, btnLabDetailCtrl, btnPharmDetailCtrl, btnConsulationDetailCtrl As Button
        Dim hidSlnoCtrl As HtmlInputHidden
        Dim btncloseCtrl As HtmlInputSubmit
        Dim btnPatientSearchCtrl, btnChangeInsuranceCtrl As Button
        Dim txtsaltnCtrl, txtnameCtrl, txtsexCtrl, txtageCtrl As HtmlGenericControl
        ' Each AddParsedSubObject call appends to __ctrl's Controls in call order. The literal and
        ' resource chunks between the controls supply the surrounding HTML, so reordering the
        ' calls moves controls out of their divs.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl("       " & vbCrLf & "                <div id=""SummaryDiv"" style=""width: 100%; margin-top: 36px; box-sizing: border-box; height: 536px;padding: 3px; border: 1px solid lightgray;"" align=""left"">" & vbCrLf & "                       "))
        hdnTaxRqdCtrl = __BuildControlhdnTaxRqd()
        parser.AddParsedSubObject(hdnTaxRqdCtrl)
        ' CreateResourceBasedLiteralControl copies a span of the page's string resource, given by
        ' offset and length, into a literal. It depends on SetStringResourcePointer having run in
        ' FrameworkInitialize, and the offsets are tied to that resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43498, 549, True))
        hidPatNoCtrl = __BuildControlhidPatNo()
        parser.AddParsedSubObject(hidPatNoCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44047, 584, True))
        txtPatientIDCtrl = __BuildControltxtPatientID()
        parser.AddParsedSubObject(txtPatientIDCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        btnPatientSearchCtrl = __BuildControlbtnPatientSearch()
        parser.AddParsedSubObject(btnPatientSearchCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        btnChangeInsuranceCtrl = __BuildControlbtnChangeInsurance()
        parser.AddParsedSubObject(btnChangeInsuranceCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44631, 388, True))
        txtsaltnCtrl = __BuildControltxtsaltn()
        parser.AddParsedSubObject(txtsaltnCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           " & vbCrLf & "                                            "))
        txtnameCtrl = __BuildControltxtname()
        parser.AddParsedSubObject(txtnameCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45019, 383, True))
        txtsexCtrl = __BuildControltxtsex()
        parser.AddParsedSubObject(txtsexCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45402, 338, True))
        txtageCtrl = __BuildControltxtage()
        parser.AddParsedSubObject(txtageCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45740, 1802, True))
        ' These hidden fields carry values across round trips. Because they sit inside
        ' UpdatePanel1, each partial postback re-renders them together with the visible data.
        hdnIpnoCtrl = __BuildControlhdnIpno()
        parser.AddParsedSubObject(hdnIpnoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        hdnPatNoCtrl = __BuildControlhdnPatNo()
        parser.AddParsedSubObject(hdnPatNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                     "))
        hdnVisitNumbersCtrl = __BuildControlhdnVisitNumbers()
        parser.AddParsedSubObject(hdnVisitNumbersCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdPhBillSlnoCtrl = __BuildControlhdPhBillSlno()
        parser.AddParsedSubObject(hdPhBillSlnoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                      "))
        hdBedCodeCtrl = __BuildControlhdBedCode()
        parser.AddParsedSubObject(hdBedCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdScCodeCtrl = __BuildControlhdScCode()
        parser.AddParsedSubObject(hdScCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdRcCodeCtrl = __BuildControlhdRcCode()
        parser.AddParsedSubObject(hdRcCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdInsSlnoCtrl = __BuildControlhdInsSlno()
        parser.AddParsedSubObject(hdInsSlnoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdOpInsSlnoCtrl = __BuildControlhdOpInsSlno()
        parser.AddParsedSubObject(hdOpInsSlnoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdBdcNoCtrl = __BuildControlhdBdcNo()
        parser.AddParsedSubObject(hdBdcNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hidDecimalcountCtrl = __BuildControlhidDecimalcount()
        parser.AddParsedSubObject(hidDecimalcountCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdnIPTaxModeCtrl = __BuildControlhdnIPTaxMode()
        parser.AddParsedSubObject(hdnIPTaxModeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        hdnNillTaxCodeCtrl = __BuildControlhdnNillTaxCode()
        parser.AddParsedSubObject(hdnNillTaxCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        rptLabTopCtrl = __BuildControlrptLabTop()
        parser.AddParsedSubObject(rptLabTopCtrl)
        ' Closes the div that holds rptLabTop and opens a bordered, scrolling box at 66% height
        ' for rptLabbottom; the pharmacy and consultation pairs below follow the same pattern.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                                <div class=""LGBorder"" style=""color: Black; width: 100%; margin-top: 5px; padding-top: 10px;height: 66%;overflow:auto;box-sizing:border-box;"">" & vbCrLf & "                                    "))
        rptLabbottomCtrl = __BuildControlrptLabbottom()
        parser.AddParsedSubObject(rptLabbottomCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47542, 404, True))
        rptPharmTopCtrl = __BuildControlrptPharmTop()
        parser.AddParsedSubObject(rptPharmTopCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                                <div class=""LGBorder"" style=""color: Black; width: 100%; margin-top: 5px; padding-top: 10px;height: 66%; box-sizing:border-box;overflow:auto;"">" & vbCrLf & "                                    "))
        rptPharmBottomCtrl = __BuildControlrptPharmBottom()
        parser.AddParsedSubObject(rptPharmBottomCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47946, 396, True))
        rptAdvCtrl = __BuildControlrptAdv()
        parser.AddParsedSubObject(rptAdvCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48342, 436, True))
        rptConsultationCtrl = __BuildControlrptConsultation()
        parser.AddParsedSubObject(rptConsultationCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                                <div class=""LGBorder"" style=""color: Black; width: 100%; margin-top: 5px; padding-top: 10px; height:66%; box-sizing: border-box;overflow:auto;"">" & vbCrLf & "                                    "))
        rptBotConsulationCtrl = __BuildControlrptBotConsulation()
        parser.AddParsedSubObject(rptBotConsulationCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48778, 559, True))
        chkAllReqCtrl = __BuildControlchkAllReq()
        parser.AddParsedSubObject(chkAllReqCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49337, 935, True))
        ' The transfer button and the three detail buttons share one div, and btnTransfer is also
        ' wired to UpdatePanel1 as an async trigger.
        btnTransferCtrl = __BuildControlbtnTransfer()
        parser.AddParsedSubObject(btnTransferCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        btnLabDetailCtrl = __BuildControlbtnLabDetail()
        parser.AddParsedSubObject(btnLabDetailCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        btnPharmDetailCtrl = __BuildControlbtnPharmDetail()
        parser.AddParsedSubObject(btnPharmDetailCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        btnConsulationDetailCtrl = __BuildControlbtnConsulationDetail()
        parser.AddParsedSubObject(btnConsulationDetailCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        hidSlnoCtrl = __BuildControlhidSlno()
        parser.AddParsedSubObject(hidSlnoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div style="" display: inline-block; vertical-align: top;"">" & vbCrLf & "                           " & vbCrLf & "                               "))
        ' btnclose is built last and placed in its own inline-block div, outside the div that
        ' holds the transfer and detail buttons.
        btncloseCtrl = __BuildControlbtnclose()
        parser.AddParsedSubObject(btncloseCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "          " & vbCrLf & "        "))
    End Sub

    ''' <summary>
    ''' The trigger names its button only by the ControlID string, which is resolved at run time.
    ''' Renaming btnPatientSearch without updating this string makes UpdatePanel1 fail when it looks
    ''' the trigger up.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control270() As AsyncPostBackTrigger
        Dim ctrl As New AsyncPostBackTrigger()
        ctrl.ControlID = "btnPatientSearch"
        ctrl.EventName = "Click"
        Return ctrl
    End Function

    ''' <summary>
    ''' Same resolution rule as the search trigger: "btnChangeInsurance" must match the ID set by
    ''' that button's builder.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control271() As AsyncPostBackTrigger
        Dim ctrl As New AsyncPostBackTrigger()
        ctrl.ControlID = "btnChangeInsurance"
        ctrl.EventName = "Click"
        Return ctrl
    End Function

    ''' <summary>
    ''' Ties btnTransfer's Click to a partial postback of UpdatePanel1, so a transfer refreshes the
    ''' panel without reloading the whole page.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control272() As AsyncPostBackTrigger
        Dim ctrl As New AsyncPostBackTrigger()
        ctrl.ControlID = "btnTransfer"
        ctrl.EventName = "Click"
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the trigger collection passed in by __BuildControlUpdatePanel1 with the search,
    ''' change-insurance and transfer triggers.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control269(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim patientSearchTrigger As AsyncPostBackTrigger = __BuildControl__control270()
        __ctrl.Add(patientSearchTrigger)
        Dim changeInsuranceTrigger As AsyncPostBackTrigger = __BuildControl__control271()
        __ctrl.Add(changeInsuranceTrigger)
        Dim transferTrigger As AsyncPostBackTrigger = __BuildControl__control272()
        __ctrl.Add(transferTrigger)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        UpdatePanel1 = ctrl
        ' Wraps __BuildControl__control10 as the template rather than calling it, so the panel's
        ' contents are created later, when the panel instantiates its template.
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
        ctrl.ID = "UpdatePanel1"
        ' Triggers are added while the panel is being built, before the panel joins form1, so they
        ' are in place before the page resolves them.
        __BuildControl__control269(ctrl.Triggers)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        Dim scriptManagerCtrl As ScriptManager
        Dim updatePanelCtrl As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        ' ScriptManager1 is added before UpdatePanel1 because an UpdatePanel needs a ScriptManager
        ' on the page, and placing it first keeps it ahead of the panel in the tree.
        scriptManagerCtrl = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManagerCtrl)
        ' divMessage starts empty and hidden; nothing here fills it or shows it.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "    <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "    </div>" & vbCrLf & "    "))
        updatePanelCtrl = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(updatePanelCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50272, 259, True))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As ip_opbillstransfer_aspx)
        ' Runs first so that the request's culture is in effect before any control is created or
        ' any text is set.
        InitializeCulture()
        ' EnableEventValidation="false" of the page directive: the page's script posts its hidden
        ' buttons back with the argument 'click'.
        __ctrl.EnableEventValidation = False
        ' The head comes from __BuildControl__control2 and the body from __BuildControlform1,
        ' added between literal html and body tags in document order.
        Dim headCtrl As HtmlHead
        Dim formCtrl As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        headCtrl = __BuildControl__control2()
        parser.AddParsedSubObject(headCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        formCtrl = __BuildControlform1()
        parser.AddParsedSubObject(formCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' Must come before __BuildControlTree, because every CreateResourceBasedLiteralControl
        ' call in the tree reads from this resource starting at offset 0.
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        ' Registers the page's file dependencies with the framework, so a change to any of those
        ' files causes the page to be rebuilt.
        AddWrappedFileDependencies(__fileDependencies)
        ' Turns on request validation, so later reads of form, query-string or cookie values throw
        ' HttpRequestValidationException when they hold markup-like input.
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' ASP.NET uses this fixed value when checking posted view state against the page type, so
        ' it has to stay the same from one request to the next.
        Return 735610049
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        ' Passes the request straight to the base page handler, which runs the normal page
        ' lifecycle, including FrameworkInitialize above.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
