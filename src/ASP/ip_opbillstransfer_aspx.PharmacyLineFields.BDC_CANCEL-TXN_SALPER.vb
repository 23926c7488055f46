Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Creates the rptPharmTop repeater and attaches its header, item and footer templates. On each
    ''' DataBind the header is built once, the item template once per data row, and the footer once
    ''' after the last row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlrptPharmTop() As Repeater
        Dim repeater As Repeater = New Repeater()
        ' The page field is set before the templates are attached, so page code that reads
        ' rptPharmTop gets the same instance that is placed in the control tree.
        rptPharmTop = repeater
        ' Binds the repeater to this page, so the controls its templates create resolve paths and
        ' resources against the page.
        repeater.TemplateControl = Me
        ' A CompiledTemplateBuilder holds only the delegate. The named build method runs each time
        ' the repeater instantiates the template, so every header, row and footer gets its own
        ' fresh controls.
        repeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control128))
        repeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control129))
        repeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control186))
        ' Page code and FindControl locate the repeater by this ID.
        repeater.ID = "rptPharmTop"
        Return repeater
    End Function

    ''' <summary>
    ''' Adds one block of fixed markup to the container passed in. The two numbers give the offset
    ''' and length of that text inside the page's resource data, and True marks the text as ASCII
    ''' only.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control187(ByVal __ctrl As Control)
        ' Going through IParserAccessor adds the literal the same way parsed markup is added,
        ' after any children the container already holds.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31423, 3726, True))
    End Sub

    ''' <summary>
    ''' Builds the literal that opens a table row, with fixed markup around two values taken from
    ''' the bound row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control189() As DataBoundLiteralControl
        ' Three static strings and two bound strings render in turn as static 0, bound 0, static
        ' 1, bound 1, static 2. So the serial number lands in the narrow first cell and the
        ' description in the wrapping second cell.
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 2%;"">" & vbCrLf & "                                                        ")
        literal.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""10%"" style=""white-space: normal;"">" & vbCrLf & "                                                        ")
        literal.SetStaticString(2, vbCrLf & "                                                         ")
        ' The bound slots are filled only when DataBinding fires. A literal that is never
        ' data-bound renders its static markup with nothing in the two cells.
        AddHandler literal.DataBinding, AddressOf __DataBind__control189
        Return literal
    End Function

    ''' <summary>
    ''' Fills the two bound slots of the row-opening literal from the current data row.
    ''' </summary>
    Public Sub __DataBind__control189(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' The literal must sit inside a RepeaterItem, because its binding container is cast to
        ' that type. Outside a repeater item the cast fails with InvalidCastException.
        container = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is read late-bound by column name, so each bound row must expose a default
        ' indexer that takes a name, as a DataRowView does. A DBNull serial number renders as an
        ' empty string.
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("slno"), CultureInfo.CurrentCulture))
        ' CStr must be able to turn ITC_DESC into text. Trim then strips surrounding spaces, so "
        ' Syrup A  " renders as "Syrup A" and the wrapped cell starts with text.
        target.SetDataBoundString(1, Convert.ToString(Trim(CStr(container.DataItem("ITC_DESC"))), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds one per-row hidden input. This and the builders that follow share one pattern: a
    ''' fixed ID, the type attribute, and a DataBinding handler that copies one column of the row
    ''' into Value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control190() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        ' The attribute is set through IAttributeAccessor, the same path that attributes from
        ' markup take, so it renders as given.
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Each RepeaterItem is a naming container, so this ID repeats in every row without
        ' clashing. Server code reads a given row's field through that item's FindControl.
        hidden.ID = "hdPharmBtmBDC_CANCEL"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control190
        Return hidden
    End Function

    ''' <summary>
    ''' The binding handlers here all take the same steps: find the RepeaterItem, read one column of
    ''' its DataItem by name, and store it as text in Value. Value renders as the value attribute
    ''' and returns with the form on postback.
    ''' </summary>
    Public Sub __DataBinding__control190(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Convert.ToString turns DBNull into an empty string, so a null column posts back as ""
        ' instead of failing the bind.
        target.Value = Convert.ToString(container.DataItem("BDC_CANCEL"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control191() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITC_DOCTYPE"
        ' On a postback without a new DataBind, the repeater rebuilds its rows from view state,
        ' and each hidden field takes its value from the posted form rather than from this
        ' handler.
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control191
        Return hidden
    End Function

    Public Sub __DataBinding__control191(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' A text column passes through unchanged; CultureInfo.CurrentCulture only changes how
        ' numbers and dates are written.
        target.Value = Convert.ToString(container.DataItem("ITC_DOCTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control192() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmIT_CODE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control192
        Return hidden
    End Function

    Public Sub __DataBinding__control192(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' If IT_CODE is an integer, 1024 renders as "1024" under any culture, because the default
        ' integer format adds no group separators.
        target.Value = Convert.ToString(container.DataItem("IT_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control193() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITC_SLNO"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control193
        Return hidden
    End Function

    Public Sub __DataBinding__control193(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control194() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITC_DOCNO"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control194
        Return hidden
    End Function

    Public Sub __DataBinding__control194(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_DOCNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control195() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITC_BATCHNO"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control195
        Return hidden
    End Function

    Public Sub __DataBinding__control195(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_BATCHNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control196() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmBDN_QTY"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control196
        Return hidden
    End Function

    Public Sub __DataBinding__control196(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' If BDN_QTY is a decimal, 2.5 renders as "2.5" under en-US but as "2,5" under de-DE. Any
        ' code that parses these fields back must use the same culture.
        target.Value = Convert.ToString(container.DataItem("BDN_QTY"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control197() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmBDN_LOOSE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control197
        Return hidden
    End Function

    Public Sub __DataBinding__control197(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("BDN_LOOSE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control198() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITN_MRP"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control198
        Return hidden
    End Function

    Public Sub __DataBinding__control198(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The same culture rule holds for ITN_MRP. If 12.75 is written as "12,75" under one
        ' culture and parsed under en-US, the comma is taken as a group separator and the value is
        ' read as 1275.
        target.Value = Convert.ToString(container.DataItem("ITN_MRP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control199() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITD_EXPDATE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control199
        Return hidden
    End Function

    Public Sub __DataBinding__control199(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' If ITD_EXPDATE holds a Date, it renders in the current culture's general date and time
        ' pattern, time included. Reading it back needs that culture or an exact parse of that
        ' pattern.
        target.Value = Convert.ToString(container.DataItem("ITD_EXPDATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control200() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITD_DOCDT"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control200
        Return hidden
    End Function

    Public Sub __DataBinding__control200(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' ITD_DOCDT follows the same date rule as the expiry field above.
        target.Value = Convert.ToString(container.DataItem("ITD_DOCDT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control201() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITN_PRATE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control201
        Return hidden
    End Function

    Public Sub __DataBinding__control201(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_PRATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control202() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITN_STRIP"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control202
        Return hidden
    End Function

    Public Sub __DataBinding__control202(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_STRIP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control203() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmSU_CODE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control203
        Return hidden
    End Function

    Public Sub __DataBinding__control203(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control204() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmITN_PACK"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control204
        Return hidden
    End Function

    Public Sub __DataBinding__control204(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_PACK"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control205() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmTX_CODE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control205
        Return hidden
    End Function

    Public Sub __DataBinding__control205(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("TX_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control206() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmMCC_STOCKABLE"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control206
        Return hidden
    End Function

    Public Sub __DataBinding__control206(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Whatever type the column holds, the field carries only its text form, with no conversion
        ' to a Boolean or number.
        target.Value = Convert.ToString(container.DataItem("MCC_STOCKABLE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control207() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmMCC_BATCHRQD"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control207
        Return hidden
    End Function

    Public Sub __DataBinding__control207(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("MCC_BATCHRQD"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control208() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdPharmBtmTXN_SALPER"
        ' The handler is attached before the control joins the row, so the value is filled in when
        ' the repeater binds that row.
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control208
        Return hidden
    End Function

End Class
End Namespace
