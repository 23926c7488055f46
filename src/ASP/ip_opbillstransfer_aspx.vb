' Builds the server-side control tree for an ASP.NET page and renders its head section, with the
' page logic supplied by the inherited base class. The constructor loads a shared UTF-8 string
' resource once per process, and the head renderer writes fixed slices of it between child
' controls and the ClientIDs of several buttons, so client script can raise postbacks for those
' buttons by their rendered ids. Each builder method creates one control, sets its ID and
' attributes, and stores it in the matching base-class field so the page logic can read it after
' postback. Repeater item templates use data-binding handlers that copy one column of the current
' row into a hidden field or literal.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared by every instance of the page: the first constructor to run sets this after
        ''' loading the resource and dependencies, and later instances skip that work.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the string resource that WriteUTF8ResourceString and
        ''' CreateResourceBasedLiteralControl slice by offset and length, so it must be loaded
        ''' before any render or template build runs.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped list of the markup and code files this page depends on, built once and kept for
        ''' the lifetime of the type.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' Sets the page's app-relative path before the one-time setup, and this is the same
            ' path listed first among the dependencies below.
            Me.AppRelativeVirtualPath = "~/IP/OPBillsTransfer.aspx"
            ' The check and the assignment to __initialized are not locked. Two first requests
            ' arriving together may both load the resource, and each load yields the same data.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/IP/OPBillsTransfer.aspx"
                dependencies(1) = "~/IP/OPBillsTransfer.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is in seconds, so this value lets a request run far beyond the default
            ' limit. It is set on every construction, not just the first.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off automatic wiring of page events by method name, so handlers in
        ''' the base class run only if they are attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlMeta
            Dim ctrl As New HtmlMeta()
            ' The viewport meta tag fixes the page at device width and blocks user zoom with a
            ' maximum scale of 1.0 and user-scalable=0.
            ctrl.Content = "width=device-width, initial-scale=1.0, maximum-scale=1.0, user-scalable=0"
            ctrl.Name = "viewport"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Dim parser As IParserAccessor = ctrl
            ' The title text is added as a literal child, so it renders as the element's content
            ' rather than as an attribute.
            parser.AddParsedSubObject(New LiteralControl("OP Bill Transfer"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            ' rel and type are set through IAttributeAccessor, which writes them as plain HTML
            ' attributes on the rendered link tag.
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            ' The head is created with the "head" tag. The order in which its children are added
            ' below sets their Controls indexes, and __Render__control2 depends on those indexes.
            Dim ctrl As New HtmlHead("head")
            Dim meta As HtmlMeta = __BuildControl__control3()
            Dim title As HtmlTitle
            Dim styleLink As HtmlLink, recordLink As HtmlLink, jqueryUiLink As HtmlLink, jqueryUiPlainLink As HtmlLink, paginationLink As HtmlLink
            ' Adding children through IParserAccessor appends them in order: meta becomes index 0,
            ' the title 1, then the five links become indexes 2 through 6.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(meta)
            title = __BuildControl__control4()
            parser.AddParsedSubObject(title)
            styleLink = __BuildControl__control5()
            parser.AddParsedSubObject(styleLink)
            recordLink = __BuildControl__control6()
            parser.AddParsedSubObject(recordLink)
            jqueryUiLink = __BuildControl__control7()
            parser.AddParsedSubObject(jqueryUiLink)
            jqueryUiPlainLink = __BuildControl__control8()
            parser.AddParsedSubObject(jqueryUiPlainLink)
            paginationLink = __BuildControl__control9()
            parser.AddParsedSubObject(paginationLink)
            ' The head does not render its children in the default way. The delegate takes over,
            ' so that resource markup can be placed between specific children.
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))
            Return ctrl
        End Function

        ''' <summary>
        ''' Renders the head by index: meta, title and the first two links; then a resource slice;
        ''' then links 4 and 5; another slice; then link 6; then script markup with button ClientIDs
        ''' spliced in. If the head's children change count or order in __BuildControl__control2,
        ''' these indexes point at the wrong controls or go out of range.
        ''' </summary>
        Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            ' Resource slices are contiguous, with each offset equal to the previous offset plus
            ' its length: 0+349=349, 349+277=626, 626+3408=4034, and so on up to 16297+4801=21098,
            ' where the template literal in __BuildControl__control11 starts.
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            parameterContainer.Controls(4).RenderControl(__w)
            parameterContainer.Controls(5).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 349, 277, True)
            parameterContainer.Controls(6).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 626, 3408, True)
            ' The button's ClientID, the id it renders with, is written into the selector so that
            ' jQuery finds the rendered element.
            __w.Write(btnPatientSearch.ClientID)
            ' This literal closes the click-trigger statement started in the resource slice. It
            ' then registers a body-level click handler for #btnTransfer that disables the element
            ' and opens a __doPostBack call. The next write supplies that call's first argument.
            __w.Write("').trigger(""click"");" & vbCrLf & vbCrLf & "                    }" & vbCrLf & "                }" & vbCrLf & vbCrLf & "            });" & vbCrLf & "            $('body').on('click', '#btnTransfer', '', function (event) {" & vbCrLf & "                this.disabled = 'true';" & vbCrLf & "                __doPostBack('")
            ' The transfer button's ClientID becomes the postback event target, so the server
            ' raises the click for btnTransfer. The resource slice that follows closes the string
            ' and the call.
            __w.Write(btnTransfer.ClientID)
            ' Each of the next pairs follows the same pattern as the transfer button: a slice of
            ' script ending in an open string, then a button's ClientID, so each hidden button can
            ' be posted back from script.
            Me.WriteUTF8ResourceString(__w, 4034, 370, True)
            __w.Write(btnLabDetail.ClientID)
            Me.WriteUTF8ResourceString(__w, 4404, 386, True)
            __w.Write(btnPharmDetail.ClientID)
            Me.WriteUTF8ResourceString(__w, 4790, 381, True)
            __w.Write(btnConsulationDetail.ClientID)
            ' This slice is the longest in the sequence, at 11126 characters. It starts at 5171
            ' and ends at 16297, where the last ClientID, btnChangeInsurance's, is inserted.
            Me.WriteUTF8ResourceString(__w, 5171, 11126, True)
            __w.Write(btnChangeInsurance.ClientID)
            ' The final slice ends at 21098, which is exactly where the literal built by
            ' __BuildControl__control11 begins in the same resource.
            Me.WriteUTF8ResourceString(__w, 16297, 4801, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ' Stored in the base-class field before the ID is set, so the page logic can reach the
            ' script manager through the field as soon as the control exists.
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnTaxRqd() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnTaxRqd = ctrl
            ' Setting TemplateControl to the page lets the control resolve relative paths and
            ' template-scoped lookups against this page.
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnTaxRqd"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidPatNo() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidPatNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPatNo"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientID() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtPatientID = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtPatientID"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPatientID"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "1")
            ' MaxLength 10 is rendered as the HTML maxlength attribute, which limits typing in the
            ' browser but not what a posted value can contain.
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            ' The "Mandatory" class is only a CSS or script hook here, and nothing in this code
            ' enforces a value.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:90%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnPatientSearch() As Button
            Dim ctrl As New Button()
            Me.btnPatientSearch = ctrl
            ctrl.TemplateControl = Me
            ' ApplyStyleSheetSkin applies the page's stylesheet theme skin for Button before the
            ' explicit settings below, so those settings take precedence over the skin.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnPatientSearch"
            ctrl.Text = "Button"
            ' The button is hidden with display: none but is still rendered, so the script written
            ' in __Render__control2 can trigger its click by ClientID.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnChangeInsurance() As Button
            Dim ctrl As New Button()
            Me.btnChangeInsurance = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnChangeInsurance"
            ctrl.Text = "Button"
            ' Same pattern as btnPatientSearch: the button is hidden, and its ClientID is written
            ' into the head script so client code can post it back.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtsaltn() As HtmlGenericControl
            ' A label element used as a display slot. It has no for attribute, so its text is
            ' meant to be set from code.
            Dim ctrl As New HtmlGenericControl("label")
            Me.txtsaltn = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtsaltn"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtname() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.txtname = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtname"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtsex() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.txtsex = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtsex"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtage() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.txtage = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtage"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight:bold;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnIpno() As HiddenField
            ' HiddenField keeps its value across postbacks, which lets values set on one request
            ' be read back by the page logic on the next.
            Dim ctrl As New HiddenField()
            Me.hdnIpno = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnIpno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatNo() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdnPatNo = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnPatNo"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnVisitNumbers() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdnVisitNumbers = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnVisitNumbers"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdPhBillSlno() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdPhBillSlno = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdPhBillSlno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdBedCode() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdBedCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdBedCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdScCode() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdScCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdScCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdRcCode() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdRcCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdRcCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdInsSlno() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdInsSlno = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdInsSlno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdOpInsSlno() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdOpInsSlno = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdOpInsSlno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdBdcNo() As HiddenField
            Dim ctrl As New HiddenField()
            Me.hdBdcNo = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdBdcNo"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidDecimalcount() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidDecimalcount = ctrl
            ctrl.TemplateControl = Me
            ' The type attribute is set explicitly even though HtmlInputHidden already renders as
            ' a hidden input, and this matches the other HtmlInputHidden builders.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDecimalcount"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnIPTaxMode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnIPTaxMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnIPTaxMode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnNillTaxCode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnNillTaxCode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnNillTaxCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' Adds a literal whose text is the resource slice starting at 21098 with length 3264,
            ' so its markup renders inside the control passed in as __ctrl.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21098, 3264, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As DataBoundLiteralControl
            ' The constructor arguments give two static strings and one data-bound string. These
            ' render in alternation as static 0, bound 0, static 1, so the BM_NO value lands
            ' inside the table cell opened by static string 0.
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 5%;"">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            ' The bound string is filled only when DataBind runs on the containing repeater item.
            ' Before that it renders empty between the two static strings.
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control13
            Return ctrl
        End Function

        ''' <summary>
        ''' Reads BM_NO from the current repeater row and writes it into bound slot 0. DataItem is
        ''' indexed late-bound, so a row type without that column fails only at bind time.
        ''' </summary>
        Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Convert.ToString with the current culture turns DBNull into an empty string, and
            ' formats numbers for the server's culture. For example, 1234.5 may render as 1234,5
            ' under a culture that uses a comma for decimals.
            target.SetDataBoundString(0, Convert.ToString(container.DataItem("BM_NO"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HiddenField
            Dim ctrl As New HiddenField()
            ctrl.TemplateControl = Me
            ' No page field is set for this control, because it lives in a repeater template. Each
            ' item gets its own instance, reached by the ID hdBmcSlNo within that item.
            ctrl.ID = "hdBmcSlNo"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control14
            Return ctrl
        End Function

        Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Copies the row's BMC_SLNO into the hidden field, so it is posted back with the item
            ' and can be read per row after postback.
            target.Value = Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HiddenField
            Dim ctrl As New HiddenField()
            ctrl.TemplateControl = Me
            ' BM_NO is bound twice: once as visible text in __BuildControl__control13 and once
            ' here as a hidden value that posts back.
            ctrl.ID = "hdBmNo"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control15
            Return ctrl
        End Function

        Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BM_NO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' An HtmlInputHidden inside the template, bound like the HiddenField builders above.
            ' Only its data binding handler sets its value.
            ctrl.ID = "hdLabTopPT_NO"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control16
            Return ctrl
        End Function

        Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Each hidden input in this template carries one column of the current row: PT_NO
            ' here, then SA_CODE, PTC_NAME and BMN_DISAMT in the handlers below.
            target.Value = Convert.ToString(container.DataItem("PT_NO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdLabTopSA_CODE"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control17
            Return ctrl
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("SA_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdLabTopPTC_NAME"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control18
            Return ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' A row whose PTC_NAME is DBNull yields an empty value rather than an error, because
            ' of the Convert.ToString conversion.
            target.Value = Convert.ToString(container.DataItem("PTC_NAME"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdLabTopBMN_DISAMT"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control19
            Return ctrl
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' BMN_DISAMT is turned into text with the current culture, so its decimal separator
            ' follows the server culture. Anything that parses it back must use the same culture.
            target.Value = Convert.ToString(container.DataItem("BMN_DISAMT"), CultureInfo.CurrentCulture)
        End Sub

    End Class

End Namespace
