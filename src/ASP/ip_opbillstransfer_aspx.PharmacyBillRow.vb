Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Copies the BMC_PTCODE column of the current row into a hidden input, so each repeater row
    ''' carries that value in the posted form. It runs only when DataBind reaches the input's item.
    ''' On a postback that does not rebind, the input's value comes from the posted form data
    ''' instead.
    ''' </summary>
    Public Sub __DataBinding__control180(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Both CType calls are direct conversions. If the sender is not an HtmlInputHidden, or its
        ' binding container is not a RepeaterItem, an InvalidCastException is thrown during data
        ' binding rather than the field being left empty.
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        ' BindingContainer is the RepeaterItem created for one data row. Its DataItem is that row,
        ' indexed late-bound by column name, so a column name the row lacks is not caught at
        ' compile time but only when binding runs.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Convert.ToString turns Nothing or DBNull into an empty string, so a null column gives an
        ' empty hidden value rather than an error. The culture argument matters only for numeric
        ' or date values; a string passes through unchanged.
        target.Value = Convert.ToString(Container.DataItem("BMC_PTCODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for the PTC_SEX column. Every repeater item gets the same ID, but
    ''' RepeaterItem is a naming container, so the rendered id and name are prefixed per item and
    ''' rows do not collide. Server code can reach one row's copy only through its item, for example
    ''' with FindControl, since no page field refers to it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control181() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ' TemplateControl ties the input to this page, so its data binding and any
        ' template-relative paths resolve against the page instance.
        ctrl.TemplateControl = Me
        ' Writing the type attribute through IAttributeAccessor puts type="hidden" into the
        ' attribute collection directly, mirroring the attribute written in the markup.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopPTC_SEX"

        ' The value is not filled here. The handler runs later, when DataBind reaches this item
        ' after its DataItem is set, so building the control and binding it are separate steps.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control181

        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the PTC_SEX hidden input from the row, with the same casts and null handling as the
    ''' BMC_PTCODE handler, so a null column gives an empty value.
    ''' </summary>
    Public Sub __DataBinding__control181(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("PTC_SEX"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input with ID hdPharmTopBMC_NATIONALITY. Apart from the ID and the handler
    ''' it wires, it is set up exactly like the PTC_SEX input.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control182() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMC_NATIONALITY"

        ' Each builder wires its own column-specific handler. A builder must name the handler for
        ' its own column, or the input would be bound from the wrong column or never filled.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control182

        Return ctrl
    End Function

    ''' <summary>
    ''' Writes BMC_NATIONALITY of the current row into its hidden input, giving an empty string when
    ''' the column is null.
    ''' </summary>
    Public Sub __DataBinding__control182(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("BMC_NATIONALITY"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input with ID hdPharmTopBMC_MOBILENO, which is the last hidden input added
    ''' to the row before the visible cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control183() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMC_MOBILENO"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control183

        Return ctrl
    End Function

    ''' <summary>
    ''' Writes BMC_MOBILENO into its hidden input. No format string is applied, so a numeric column
    ''' would be rendered with the current culture's default formatting.
    ''' </summary>
    Public Sub __DataBinding__control183(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("BMC_MOBILENO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the one control that renders the visible cells of the row. DataBoundLiteralControl
    ''' renders its parts interleaved: static 0, bound 0, static 1, bound 1, and so on through bound
    ''' 9, ending with static 10. Each static string closes one cell and opens the next, and each
    ''' bound string becomes the text of the cell just opened.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control184() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ' The arguments are the static count (11) and the bound count (10). The SetStaticString
        ' indices 0 to 10 and the SetDataBoundString indices 0 to 9 must stay within these sizes.
        ' Adding a column means raising both counts and shifting every index after it.
        ctrl = New System.Web.UI.DataBoundLiteralControl(11, 10)

        ctrl.TemplateControl = Me
        ' Static 0 closes the cell holding the hidden inputs that precede this control. It then
        ' opens the left-aligned 8% cell that bound string 0, the BMD_DATE value, fills.
        ctrl.SetStaticString(0, "     " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""" & _
                       "width: 8%; text-align: left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ' Static 1 opens the right-aligned cell for bound 1 (BMN_GRAMT). Statics 2 to 8 repeat
        ' this pattern for the other amount columns, in the same order as the SetDataBoundString
        ' calls.
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ctrl.SetStaticString(2, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ' Static 3, before BMN_NETAMT, carries an extra blank line; whitespace between cells does
        ' not change the table layout.
        ctrl.SetStaticString(3, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ctrl.SetStaticString(4, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ctrl.SetStaticString(5, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ctrl.SetStaticString(6, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ' Static 7 adds 5px of right padding to the cell that shows BMN_CREDIT.
        ctrl.SetStaticString(7, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;padding-right:5px;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ctrl.SetStaticString(8, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ' Static 9 opens the 10% left-aligned cell, with left padding, for PHC_NAME, the only text
        ' column after the date.
        ctrl.SetStaticString(9, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 10%;text-align:left;padding-left: 5px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        ' Static 10 closes the PHC_NAME cell and opens the centered 3% cell with the "Click to
        ' mark" tooltip. It is left open because the checkbox added next renders inside it, and
        ' the closing literal in control129 ends it.
        ctrl.SetStaticString(10, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 3%;"" title=""Click to mark"" align=""center"" class=""TAC"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")

        ' Only the bound strings depend on the row. The statics are fixed when the control is
        ' built and repeat identically in every item.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control184

        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the ten bound strings for the current row. Each amount takes its precision from the
    ''' page-level hidDecimalcount input: exactly 3 gives three decimals, and any other number gives
    ''' two. For example, BMN_GRAMT 12.5 shows as "12.500" when hidDecimalcount holds "3", and as
    ''' "12.50" when it holds "2" or "4". Because that input belongs to the page, every row in one
    ''' binding uses the same precision.
    ''' </summary>
    Public Sub __DataBind__control184(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The date goes through Convert.ToString with the current culture and no format string.
        ' Its shape, including any time part, therefore follows the server culture rather than a
        ' fixed pattern.
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("BMD_DATE"), System.Globalization.CultureInfo.CurrentCulture))
        ' CDbl(hidDecimalcount.Value) is parsed again for every amount, and an empty or
        ' non-numeric value throws InvalidCastException, so the input must hold a number before
        ' the repeater is bound. IIf evaluates both String.Format calls each time and returns the
        ' chosen result as Object, which Convert.ToString turns back into a string. Both formats
        ' use the current culture's decimal separator.
        target.SetDataBoundString(1, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BMN_GRAMT")), String.Format("{0:f2}", Container.DataItem("BMN_GRAMT"))), System.Globalization.CultureInfo.CurrentCulture))
        ' BMN_DISAMT follows the same pattern. A DBNull amount formats to an empty string, so the
        ' cell shows blank rather than 0.00.
        target.SetDataBoundString(2, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BMN_DISAMT")), String.Format("{0:f2}", Container.DataItem("BMN_DISAMT"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BMN_NETAMT")), String.Format("{0:f2}", Container.DataItem("BMN_NETAMT"))), System.Globalization.CultureInfo.CurrentCulture))
        ' RPN_TOTCOPAYMENT, vat and RPN_FINALPTPAYABLE fill bound strings 4 to 6 the same way.
        ' Their order must match the static strings that open their cells.
        target.SetDataBoundString(4, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("RPN_TOTCOPAYMENT")), String.Format("{0:f2}", Container.DataItem("RPN_TOTCOPAYMENT"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(5, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("vat")), String.Format("{0:f2}", Container.DataItem("vat"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(6, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("RPN_FINALPTPAYABLE")), String.Format("{0:f2}", Container.DataItem("RPN_FINALPTPAYABLE"))), System.Globalization.CultureInfo.CurrentCulture))
        ' BMN_CREDIT goes into bound 7, the cell opened by static 7 with its extra right padding.
        target.SetDataBoundString(7, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BMN_CREDIT")), String.Format("{0:f2}", Container.DataItem("BMN_CREDIT"))), System.Globalization.CultureInfo.CurrentCulture))
        ' Bound string 8 is not a single column. BMN_MRETAMTOP, MRN_SALETAXCH and MRN_SALETAXCR
        ' are added late-bound before formatting, so the result type follows the column types.
        ' With numeric values 10, 1.25 and 0.5, the sum is 11.75, shown as "11.750" with three
        ' decimals or "11.75" with two.
        target.SetDataBoundString(8, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BMN_MRETAMTOP") + Container.DataItem("MRN_SALETAXCH") + Container.DataItem("MRN_SALETAXCR")), String.Format("{0:f2}", Container.DataItem("BMN_MRETAMTOP") + Container.DataItem("MRN_SALETAXCH") + Container.DataItem("MRN_SALETAXCR"))), System.Globalization.CultureInfo.CurrentCulture))
        ' PHC_NAME gets no number formatting and is placed into the cell as it comes from the row.
        target.SetDataBoundString(9, Convert.ToString(Container.DataItem("PHC_NAME"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the row's checkbox, the only visible input in the row. It has no DataBinding handler,
    ''' so the row never sets it and it starts unchecked. After that, its Checked state comes from
    ''' what is posted back.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control185() As System.Web.UI.WebControls.CheckBox
        Dim ctrl As System.Web.UI.WebControls.CheckBox
        ctrl = New System.Web.UI.WebControls.CheckBox
        ctrl.TemplateControl = Me

        ' ApplyStyleSheetSkin applies the page's stylesheet theme skin before the properties below
        ' are set, so the ID and CssClass assigned afterwards take precedence over any skin
        ' values.
        ctrl.ApplyStyleSheetSkin(Me)

        ' The ID is the same in every item. Each row's checkbox is told apart by its RepeaterItem,
        ' and a loop over the items can pair it with that item's hidden inputs.
        ctrl.ID = "cbRptPharmacyTop"
        ctrl.CssClass = "chkbil"
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills one container, passed as __ctrl, with the controls for a single row. The order of the
    ''' AddParsedSubObject calls sets both the order of the row's children and the order of the
    ''' rendered HTML: the literal from control130, the hidden inputs each followed by a whitespace
    ''' literal, the visible cells from control184, the checkbox, and a closing literal. Moving a
    ''' call moves the element in the page and shifts the child indices.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control129(ByVal __ctrl As System.Web.UI.Control)

        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ' The DataBoundLiteralControl from control130 is added first, so its output renders before
        ' every hidden input in the row.
        ctrl = __BuildControl__control130()

        Dim __parser As System.Web.UI.IParserAccessor

        ' Assigning the container to an IParserAccessor variable works because every Control
        ' implements that interface. AddParsedSubObject on a plain Control adds the object to its
        ' Controls collection.
        __parser = __ctrl

        __parser.AddParsedSubObject(ctrl)

        ' These hidden inputs are held in locals, not page fields, so every item gets its own set
        ' and the page can reach them only through the item.
        Dim hdPharmTopSubString As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control131()
        __parser.AddParsedSubObject(hdPharmTopSubString)
        ' The whitespace literals reproduce the markup's line breaks. They add nothing visible,
        ' but each one is a child control and counts in the container's Controls indices.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopGramt As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control132()
        __parser.AddParsedSubObject(hdPharmTopGramt)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopVatAmount As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control133()
        __parser.AddParsedSubObject(hdPharmTopVatAmount)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopPTC_ORIGIN As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control134()
        __parser.AddParsedSubObject(hdPharmTopPTC_ORIGIN)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopYr As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control135()
        __parser.AddParsedSubObject(hdPharmTopYr)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopModID As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control136()
        __parser.AddParsedSubObject(hdPharmTopModID)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopSaleTax As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control137()
        __parser.AddParsedSubObject(hdPharmTopSaleTax)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopCPNType As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control138()
        __parser.AddParsedSubObject(hdPharmTopCPNType)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopDisamt As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control139()
        __parser.AddParsedSubObject(hdPharmTopDisamt)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopNetAmt As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control140()
        __parser.AddParsedSubObject(hdPharmTopNetAmt)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopPatientSharing As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control141()
        __parser.AddParsedSubObject(hdPharmTopPatientSharing)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopCopayPercent As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control142()
        __parser.AddParsedSubObject(hdPharmTopCopayPercent)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopHasCoPayCeiling As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control143()
        __parser.AddParsedSubObject(hdPharmTopHasCoPayCeiling)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopNoOfItems As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control144()
        __parser.AddParsedSubObject(hdPharmTopNoOfItems)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopReDispen As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control145()
        __parser.AddParsedSubObject(hdPharmTopReDispen)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopPkgStatus As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control146()
        __parser.AddParsedSubObject(hdPharmTopPkgStatus)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopCopayCeiling As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control147()
        __parser.AddParsedSubObject(hdPharmTopCopayCeiling)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopExcessAmount As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control148()
        __parser.AddParsedSubObject(hdPharmTopExcessAmount)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopClaimPercent As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control149()
        __parser.AddParsedSubObject(hdPharmTopClaimPercent)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopBackGroundColor As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control150()
        __parser.AddParsedSubObject(hdPharmTopBackGroundColor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopBackGroundCoPay As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control151()
        __parser.AddParsedSubObject(hdPharmTopBackGroundCoPay)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopPharmacyCus As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control152()
        __parser.AddParsedSubObject(hdPharmTopPharmacyCus)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopClaimAmount As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control153()
        __parser.AddParsedSubObject(hdPharmTopClaimAmount)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopVatPercent As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control154()
        __parser.AddParsedSubObject(hdPharmTopVatPercent)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopBalAmt As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control155()
        __parser.AddParsedSubObject(hdPharmTopBalAmt)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopPqPosted As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control156()
        __parser.AddParsedSubObject(hdPharmTopPqPosted)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopPqPrice As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control157()
        __parser.AddParsedSubObject(hdPharmTopPqPrice)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopStockNo As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control158()
        __parser.AddParsedSubObject(hdPharmTopStockNo)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopItemCode As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control159()
        __parser.AddParsedSubObject(hdPharmTopItemCode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                         "))

        Dim hdPharmTopCashDiscform As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control160()
        __parser.AddParsedSubObject(hdPharmTopCashDiscform)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopCashDiscTO As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control161()
        __parser.AddParsedSubObject(hdPharmTopCashDiscTO)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopSpeciality As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control162()
        __parser.AddParsedSubObject(hdPharmTopSpeciality)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopGenericName As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control163()
        __parser.AddParsedSubObject(hdPharmTopGenericName)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                         "))

        Dim hdPharmTopMRNNO As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control164()
        __parser.AddParsedSubObject(hdPharmTopMRNNO)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopCPNNumber As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control165()
        __parser.AddParsedSubObject(hdPharmTopCPNNumber)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopCPNOwnapp As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control166()
        __parser.AddParsedSubObject(hdPharmTopCPNOwnapp)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopChkManPrescr As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control167()
        __parser.AddParsedSubObject(hdPharmTopChkManPrescr)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                         "))

        Dim hdPharmTopPromo As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control168()
        __parser.AddParsedSubObject(hdPharmTopPromo)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                          "))

        Dim hdPharmTopItmMedCaseNo As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control169()
        __parser.AddParsedSubObject(hdPharmTopItmMedCaseNo)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))

        Dim hdPharmTopItmSalesAmount As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control170()
        __parser.AddParsedSubObject(hdPharmTopItmSalesAmount)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopDoctorPrescrDetail As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control171()
        __parser.AddParsedSubObject(hdPharmTopDoctorPrescrDetail)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim hdPharmTopItemTypeCode As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control172()
        __parser.AddParsedSubObject(hdPharmTopItemTypeCode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                          "))

        Dim hdPharmTopSpecimenNo As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control173()
        __parser.AddParsedSubObject(hdPharmTopSpecimenNo)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))

        Dim hdPharmTopSpeType As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control174()
        __parser.AddParsedSubObject(hdPharmTopSpeType)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))

        Dim hdPharmTopSpeMode As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control175()
        __parser.AddParsedSubObject(hdPharmTopSpeMode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                          "))

        Dim hdPharmTopIpOpCode As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control176()
        __parser.AddParsedSubObject(hdPharmTopIpOpCode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))

        Dim hdPharmTopRANumber As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control177()
        __parser.AddParsedSubObject(hdPharmTopRANumber)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))

        Dim hdPharmTopCustItemCode As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control178()
        __parser.AddParsedSubObject(hdPharmTopCustItemCode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                             "))

        Dim hdPharmTopOrderedQty As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control179()
        __parser.AddParsedSubObject(hdPharmTopOrderedQty)
        ' This literal adds an extra line break, separating the named hidden inputs from the four
        ' added next, which are held only in the generic locals ctrl1 to ctrl4.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = __BuildControl__control180()
        __parser.AddParsedSubObject(ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        ' ctrl2 is the PTC_SEX input built above, and ctrl3 and ctrl4 are the nationality and
        ' mobile-number inputs. Their values appear only after the item is data-bound.
        ctrl2 = __BuildControl__control181()
        __parser.AddParsedSubObject(ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl3 = __BuildControl__control182()
        __parser.AddParsedSubObject(ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("                                                       " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim ctrl4 As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl4 = __BuildControl__control183()
        __parser.AddParsedSubObject(ctrl4)

        ' No whitespace literal separates the mobile-number input from the cells, because static
        ' string 0 of control184 begins with the whitespace and the </td> that closes the
        ' hidden-input cell.
        Dim ctrl5 As System.Web.UI.DataBoundLiteralControl
        ctrl5 = __BuildControl__control184()
        __parser.AddParsedSubObject(ctrl5)

        Dim ctrl6 As System.Web.UI.WebControls.CheckBox
        ' The checkbox follows control184 directly, so it renders inside the "Click to mark" cell
        ' that static string 10 left open.
        ctrl6 = __BuildControl__control185()
        __parser.AddParsedSubObject(ctrl6)
        ' The final literal closes that cell and the row, then writes a closing body tag as given
        ' in the markup; every item repeats this text.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

    End Sub

    ''' <summary>
    ''' Fills a container with a single literal ending in &lt;/table&gt;. It adds no controls and
    ''' nothing in it is data-bound, so it renders the same text each time it is instantiated.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control186(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

    End Sub
End Class
End Namespace
