Namespace ASP
    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer

        ''' <summary>
        ''' Runs when the row's data-bound literal is bound. It fills slots 0 to 11 with one data
        ''' row's values, each between the literal's static markup strings. Slots 0, 1, 3, 4, 5, 6,
        ''' 8 and 10 hold amounts and quantities whose decimals follow hidDecimalcount. Slots 2, 7
        ''' and 9 hold percentages. Slot 11 holds an optional icon. The literal has to have been set
        ''' up with at least 12 bound slots, or the higher indexes fail.
        ''' </summary>
        Public Sub __DataBind__control222(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The sender is the literal that raised DataBinding, so one handler serves the literal
            ' in every repeater row without holding a reference to any of them.
            Dim literal As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            ' BindingContainer is the RepeaterItem that owns this row. Its DataItem is the current
            ' record, looked up by column name below. This cast fails if the literal is ever
            ' placed outside a Repeater item template.
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(literal.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The string hidDecimalcount.Value is compared with the number 3, so VB converts it to
            ' a number first; a value that is not numeric raises a conversion error during
            ' binding. Only exactly 3 gives three decimals and any other number gives two. For
            ' example, BDN_QTY 2.5 becomes "2.500" when the field is "3" and "2.50" when it is
            ' "2". String.Format uses the current culture, so the decimal separator follows it.
            ' IIf evaluates both format calls every time.
            literal.SetDataBoundString(0, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BDN_QTY")), String.Format("{0:f2}", container.DataItem("BDN_QTY"))), System.Globalization.CultureInfo.CurrentCulture))
            ' Same rule for the loose-unit count: 1.25 becomes "1.250" under three decimals and
            ' "1.25" otherwise.
            literal.SetDataBoundString(1, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BDN_LOOSE")), String.Format("{0:f2}", container.DataItem("BDN_LOOSE"))), System.Globalization.CultureInfo.CurrentCulture))
            ' Percentages are always fixed at two decimals, whatever hidDecimalcount holds. A
            ' discount percent of 5 shows as "5.00".
            literal.SetDataBoundString(2, System.Convert.ToString(String.Format("{0:f2}", container.DataItem("bmn_disper")), System.Globalization.CultureInfo.CurrentCulture))
            ' The discount amount follows the decimal setting, like the other money columns.
            literal.SetDataBoundString(3, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_DISAMT")), String.Format("{0:f2}", container.DataItem("BMN_DISAMT"))), System.Globalization.CultureInfo.CurrentCulture))
            ' The line amount follows the same two-or-three decimal rule. For example, 100 becomes
            ' "100.000" or "100.00".
            literal.SetDataBoundString(4, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BDN_AMOUNT")), String.Format("{0:f2}", container.DataItem("BDN_AMOUNT"))), System.Globalization.CultureInfo.CurrentCulture))
            ' The return quantity and the loose return count on the next line use the same decimal
            ' switch as the sold quantities, so sold and returned figures line up.
            literal.SetDataBoundString(5, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BDN_RETQTY")), String.Format("{0:f2}", container.DataItem("BDN_RETQTY"))), System.Globalization.CultureInfo.CurrentCulture))
            literal.SetDataBoundString(6, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BDN_RETLOS")), String.Format("{0:f2}", container.DataItem("BDN_RETLOS"))), System.Globalization.CultureInfo.CurrentCulture))
            ' The co-payment percentage is fixed at two decimals. The co-payment amount on the
            ' next line follows the decimal setting.
            literal.SetDataBoundString(7, System.Convert.ToString(String.Format("{0:f2}", container.DataItem("RPN_COPAYMENTPER")), System.Globalization.CultureInfo.CurrentCulture))
            literal.SetDataBoundString(8, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("RPN_copayment")), String.Format("{0:f2}", container.DataItem("RPN_copayment"))), System.Globalization.CultureInfo.CurrentCulture))
            ' The tax percentage is fixed at two decimals. The tax amount in slot 10 follows the
            ' decimal setting.
            literal.SetDataBoundString(9, System.Convert.ToString(String.Format("{0:f2}", container.DataItem("TXN_SALPER")), System.Globalization.CultureInfo.CurrentCulture))
            literal.SetDataBoundString(10, System.Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_SALETAX")), String.Format("{0:f2}", container.DataItem("BMN_SALETAX"))), System.Globalization.CultureInfo.CurrentCulture))
            ' Only a scheme value of exactly "N" leaves slot 11 blank. Any other value, including
            ' another letter or a different case, emits the umbrella image tag titled Insured. The
            ' markup is written out as raw HTML, not encoded.
            literal.SetDataBoundString(11, System.Convert.ToString(IIf(container.DataItem("RPC_SCHEME") = "N", "", "<img src='../Img/Umbrella.png' alt='' title='Insured' class='' style='padding: 0px;cursor: pointer;'>"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the controls for one repeater row. The Repeater calls it once per data item
        ''' through the item template. It appends a leading data-bound literal, then 32 hidden
        ''' inputs (190 to 221), then the data-bound literal built by __BuildControl__control222.
        ''' Children render in the order they are added, so this order fixes the row's HTML layout.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control188(ByVal __ctrl As System.Web.UI.Control)
            Dim literal189 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control189()
            ' Adding through IParserAccessor places each control into the row container's child
            ' collection in sequence, the same way parsed markup would.
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            ' The first literal goes in before any hidden field, so its markup precedes them in
            ' the output.
            parser.AddParsedSubObject(literal189)
            Dim hidden190 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control190()
            parser.AddParsedSubObject(hidden190)
            ' Whitespace literals between hidden fields only reproduce line breaks and indentation
            ' in the rendered HTML. Removing them changes spacing but not behaviour.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden191 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control191()
            parser.AddParsedSubObject(hidden191)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden192 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control192()
            parser.AddParsedSubObject(hidden192)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden193 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control193()
            parser.AddParsedSubObject(hidden193)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden194 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control194()
            parser.AddParsedSubObject(hidden194)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden195 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control195()
            parser.AddParsedSubObject(hidden195)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden196 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control196()
            parser.AddParsedSubObject(hidden196)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden197 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control197()
            parser.AddParsedSubObject(hidden197)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden198 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control198()
            parser.AddParsedSubObject(hidden198)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden199 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control199()
            parser.AddParsedSubObject(hidden199)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden200 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control200()
            parser.AddParsedSubObject(hidden200)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden201 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control201()
            parser.AddParsedSubObject(hidden201)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden202 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control202()
            parser.AddParsedSubObject(hidden202)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden203 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control203()
            parser.AddParsedSubObject(hidden203)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden204 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control204()
            parser.AddParsedSubObject(hidden204)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden205 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control205()
            parser.AddParsedSubObject(hidden205)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden206 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control206()
            parser.AddParsedSubObject(hidden206)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden207 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control207()
            parser.AddParsedSubObject(hidden207)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden208 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control208()
            parser.AddParsedSubObject(hidden208)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden209 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control209()
            parser.AddParsedSubObject(hidden209)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden210 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control210()
            parser.AddParsedSubObject(hidden210)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden211 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control211()
            parser.AddParsedSubObject(hidden211)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden212 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control212()
            parser.AddParsedSubObject(hidden212)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden213 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control213()
            parser.AddParsedSubObject(hidden213)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden214 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control214()
            parser.AddParsedSubObject(hidden214)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden215 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control215()
            parser.AddParsedSubObject(hidden215)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden216 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control216()
            parser.AddParsedSubObject(hidden216)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden217 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control217()
            parser.AddParsedSubObject(hidden217)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden218 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control218()
            parser.AddParsedSubObject(hidden218)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden219 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control219()
            parser.AddParsedSubObject(hidden219)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            Dim hidden220 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control220()
            parser.AddParsedSubObject(hidden220)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
            ' The last hidden field has no trailing whitespace literal. The formatted-columns
            ' literal follows it directly.
            Dim hidden221 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control221()
            parser.AddParsedSubObject(hidden221)
            ' Appended last, so the visible cells come after all the hidden inputs of the row. The
            ' same control IDs repeat in every row, but each RepeaterItem is a naming container,
            ' so the rendered client IDs stay distinct.
            Dim literal222 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control222()
            parser.AddParsedSubObject(literal222)
        End Sub

        ''' <summary>
        ''' The footer template emits one static literal that closes the table after the last row.
        ''' It has no data binding and renders once per Repeater, even when there are no rows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control223(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            ' The closing tag must match the opening table markup emitted earlier, or the page
            ' HTML is left unbalanced.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
        End Sub

        ''' <summary>
        ''' Creates the rptPharmBottom repeater and wires its header, item and footer templates. The
        ''' templates are delegates, so no row controls are built here. They are built when the
        ''' Repeater creates its items, once per data row for the item template.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptPharmBottom() As System.Web.UI.WebControls.Repeater
            Dim pharmRepeater As New System.Web.UI.WebControls.Repeater()
            ' The page field is assigned before the templates are set up, so page code that refers
            ' to rptPharmBottom reaches this same instance.
            rptPharmBottom = pharmRepeater
            ' TemplateControl is set to the page so controls inside the templates resolve relative
            ' paths and resources against this page.
            pharmRepeater.TemplateControl = Me
            pharmRepeater.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control187)
            ' Each data item gets its own copy of the controls from __BuildControl__control188,
            ' including all the hidden fields and the formatted literal.
            pharmRepeater.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control188)
            ' The footer builder runs after all items, which puts the closing table markup at the
            ' very end.
            pharmRepeater.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control223)
            ' The fixed ID is how page code and the rendered client IDs of the row controls
            ' identify this Repeater.
            pharmRepeater.ID = "rptPharmBottom"
            Return pharmRepeater
        End Function

        ''' <summary>
        ''' Adds one block of static markup to a container. The text comes from the page's resource
        ''' data through CreateResourceBasedLiteralControl, not from a string in this method, so it
        ''' contains no bound values.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control224(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            ' The three arguments select the resource block and state whether it is plain ASCII.
            ' They must match the stored resource text exactly, or the wrong markup is emitted.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35149, 2105, True))
        End Sub

        ''' <summary>
        ''' Builds the literal that opens a row in the advance-receipt list: body, tr and a td at
        ''' 10% width, with the AR_no value inside.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control226() As System.Web.UI.DataBoundLiteralControl
            ' Two static strings and one bound slot. Rendering interleaves static 0, bound 0 and
            ' static 1, so the receipt number falls between the opening cell markup and the
            ' trailing whitespace.
            Dim literal As New System.Web.UI.DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            ' Static text is set once here and reused on every bind. Only slot 0 changes per row.
            literal.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 10%;"">" & vbCrLf & "                                                        ")
            literal.SetStaticString(1, vbCrLf & vbCrLf & "                                                          ")
            ' The handler fills the bound slot each time the row is data-bound. Without it, the
            ' receipt number stays empty.
            AddHandler literal.DataBinding, AddressOf __DataBind__control226
            Return literal
        End Function

        ''' <summary>
        ''' Copies the AR_no column of the current row into slot 0, converted with the current
        ''' culture. The value is written as text without HTML encoding.
        ''' </summary>
        Public Sub __DataBind__control226(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(literal.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The column name must match the row's field name. A name that is not present makes
            ' the DataItem lookup fail during binding.
            literal.SetDataBoundString(0, System.Convert.ToString(container.DataItem("AR_no"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds a hidden input that carries the row's AR_no back to the server on postback. Its
        ''' value comes from the DataBinding handler, not from this builder.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control227() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            ' Setting the type attribute explicitly makes the rendered input carry type="hidden".
            CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID repeats in every row, but it stays unique within its RepeaterItem. Server
            ' code finds it per item with FindControl("hdAdvAR_no").
            hidden.ID = "hdAdvAR_no"
            ' Without this handler the hidden field renders with no value, and postback code
            ' reading it gets nothing for the row.
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control227
            Return hidden
        End Function

        ''' <summary>
        ''' Sets the hidden value from the row's AR_no when the item is data-bound. The same value
        ''' is shown by the literal in slot 0, so the display and the posted value come from one
        ''' column.
        ''' </summary>
        Public Sub __DataBinding__control227(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(hidden.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The value is converted with the current culture. Numbers are stored in the form that
            ' culture formats them, which code parsing it later must match.
            hidden.Value = System.Convert.ToString(container.DataItem("AR_no"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Same pattern for ARN_AMOUNT, stored unformatted. Unlike the displayed pharmacy amounts,
        ''' it ignores hidDecimalcount and keeps the raw converted value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control228() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdAdvARN_AMOUNT"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control228
            Return hidden
        End Function

        ''' <summary>
        ''' Copies ARN_AMOUNT into the hidden field for this row, converted with the current
        ''' culture.
        ''' </summary>
        Public Sub __DataBinding__control228(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(hidden.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            hidden.Value = System.Convert.ToString(container.DataItem("ARN_AMOUNT"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input holding the row's ARC_TYPE value, posted with the form alongside the amount
        ''' fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control229() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdAdvARC_TYPE"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control229
            Return hidden
        End Function

        ''' <summary>
        ''' Copies ARC_TYPE unchanged, so server code can branch on the receipt type read back from
        ''' each row.
        ''' </summary>
        Public Sub __DataBinding__control229(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(hidden.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            hidden.Value = System.Convert.ToString(container.DataItem("ARC_TYPE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for the cash part of the receipt. It works together with the cheque and
        ''' card fields that follow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control230() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdArn_cash"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control230
            Return hidden
        End Function

        ''' <summary>
        ''' Copies arn_cash for the current row. Like the other amount fields, it keeps the
        ''' culture-formatted raw value rather than a fixed number of decimals.
        ''' </summary>
        Public Sub __DataBinding__control230(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(hidden.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            hidden.Value = System.Convert.ToString(container.DataItem("arn_cash"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for the cheque part of the receipt, built and bound the same way as the
        ''' cash field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control231() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdArn_cheque"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control231
            Return hidden
        End Function

        ''' <summary>
        ''' Copies arn_cheque for the current row. The lookup fails during binding if the data
        ''' source lacks this column.
        ''' </summary>
        Public Sub __DataBinding__control231(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(hidden.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            hidden.Value = System.Convert.ToString(container.DataItem("arn_cheque"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for the card part of the receipt, completing the cash, cheque and card set
        ''' carried with each row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control232() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdArn_card"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control232
            Return hidden
        End Function

        ''' <summary>
        ''' Copies arn_card into the hidden field. All three payment-part fields are filled in the
        ''' same bind pass as AR_no, so a row's posted values always come from one record.
        ''' </summary>
        Public Sub __DataBinding__control232(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim container As System.Web.UI.WebControls.RepeaterItem = CType(hidden.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            hidden.Value = System.Convert.ToString(container.DataItem("arn_card"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub
    End Class
End Namespace
