Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Globalization

Namespace ASP

    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer

        ''' <summary>
        ''' Fills the five data-bound slots of the literal that sits between the hidden inputs and
        ''' the checkbox in each advance row. The sender is that literal, and its binding container
        ''' is the RepeaterItem for the current row, so the casts below throw InvalidCastException
        ''' if the literal is bound outside a Repeater item. Slot k renders right after static
        ''' string k of the literal, so slot indexes 0 to 4 must stay in step with that literal's
        ''' static layout.
        ''' </summary>
        Public Sub __DataBind__control253(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Convert.ToString with the current culture turns the date into text using that
            ' culture's date pattern; a DBNull date renders as an empty string rather than
            ' throwing.
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ARD_DATE"), CultureInfo.CurrentCulture))
            ' hidDecimalcount is parsed with CDbl on every call, so a blank or non-numeric value
            ' throws here and stops binding. Only the value 3 selects three decimals, and any
            ' other number falls back to two: ARN_AMOUNT 1234.5 gives "1234.500" for "3" and
            ' "1234.50" for "2" or "4". IIf evaluates both Format calls before choosing.
            ' String.Format uses the current culture, so the decimal separator follows the
            ' request's culture.
            target.SetDataBoundString(1, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("ARN_AMOUNT")), String.Format("{0:f2}", Container.DataItem("ARN_AMOUNT"))), CultureInfo.CurrentCulture))
            ' Uses the same decimal rule as the amount slot. The hidden value is read again for
            ' each slot, but within one call every amount in the row gets the same precision.
            target.SetDataBoundString(2, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("ARD_SETTLED")), String.Format("{0:f2}", Container.DataItem("ARD_SETTLED"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(3, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("ARN_REFUND")), String.Format("{0:f2}", Container.DataItem("ARN_REFUND"))), CultureInfo.CurrentCulture))
            ' A DBNull balance formats as an empty cell, because DBNull ignores the f2 or f3
            ' format and its text is empty.
            target.SetDataBoundString(4, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("balance")), String.Format("{0:f2}", Container.DataItem("balance"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Creates the per-row checkbox. RepeaterItem is a naming container, so every row's
        ''' instance keeps the ID cbAdvanceOpTransfer but renders a distinct client name, and each
        ''' can be found per item with FindControl. The skin is applied before the ID and tooltip
        ''' are set, so those explicit values override anything the skin assigns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control254() As CheckBox
            Dim __ctrl As New CheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "cbAdvanceOpTransfer"
            __ctrl.ToolTip = "Click to mark"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds one advance row and runs once per item when the Repeater instantiates its
        ''' ItemTemplate. Child order here is render order: the opening literal, 26 hidden inputs
        ''' separated by whitespace literals, the data-bound literal with the date and amounts, the
        ''' checkbox, and then the closing markup. Inserting a control anywhere in this sequence
        ''' moves it to that position in the row's HTML.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control225(ByVal __ctrl As Control)
            Dim literal226 As DataBoundLiteralControl = Me.__BuildControl__control226()
            ' AddParsedSubObject through IParserAccessor appends each child to the item's Controls
            ' collection in call order, which is the same path the page parser uses for markup
            ' children.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal226)
            Dim hidden227 As HtmlInputHidden = Me.__BuildControl__control227()
            parser.AddParsedSubObject(hidden227)
            ' These whitespace-only literals keep the source indentation in the HTML. Removing
            ' them changes layout whitespace only, not the inputs or their values.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden228 As HtmlInputHidden = Me.__BuildControl__control228()
            parser.AddParsedSubObject(hidden228)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden229 As HtmlInputHidden = Me.__BuildControl__control229()
            parser.AddParsedSubObject(hidden229)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden230 As HtmlInputHidden = Me.__BuildControl__control230()
            parser.AddParsedSubObject(hidden230)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden231 As HtmlInputHidden = Me.__BuildControl__control231()
            parser.AddParsedSubObject(hidden231)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden232 As HtmlInputHidden = Me.__BuildControl__control232()
            parser.AddParsedSubObject(hidden232)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden233 As HtmlInputHidden = Me.__BuildControl__control233()
            parser.AddParsedSubObject(hidden233)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden234 As HtmlInputHidden = Me.__BuildControl__control234()
            parser.AddParsedSubObject(hidden234)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden235 As HtmlInputHidden = Me.__BuildControl__control235()
            parser.AddParsedSubObject(hidden235)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden236 As HtmlInputHidden = Me.__BuildControl__control236()
            parser.AddParsedSubObject(hidden236)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden237 As HtmlInputHidden = Me.__BuildControl__control237()
            parser.AddParsedSubObject(hidden237)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden238 As HtmlInputHidden = Me.__BuildControl__control238()
            parser.AddParsedSubObject(hidden238)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden239 As HtmlInputHidden = Me.__BuildControl__control239()
            parser.AddParsedSubObject(hidden239)
            ' This separator adds an extra line break between hidden239 and hidden240. It affects
            ' only the HTML text.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         " & vbCrLf & "                                                          "))
            Dim hidden240 As HtmlInputHidden = Me.__BuildControl__control240()
            parser.AddParsedSubObject(hidden240)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden241 As HtmlInputHidden = Me.__BuildControl__control241()
            parser.AddParsedSubObject(hidden241)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden242 As HtmlInputHidden = Me.__BuildControl__control242()
            parser.AddParsedSubObject(hidden242)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden243 As HtmlInputHidden = Me.__BuildControl__control243()
            parser.AddParsedSubObject(hidden243)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden244 As HtmlInputHidden = Me.__BuildControl__control244()
            parser.AddParsedSubObject(hidden244)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden245 As HtmlInputHidden = Me.__BuildControl__control245()
            parser.AddParsedSubObject(hidden245)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden246 As HtmlInputHidden = Me.__BuildControl__control246()
            parser.AddParsedSubObject(hidden246)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden247 As HtmlInputHidden = Me.__BuildControl__control247()
            parser.AddParsedSubObject(hidden247)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden248 As HtmlInputHidden = Me.__BuildControl__control248()
            parser.AddParsedSubObject(hidden248)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden249 As HtmlInputHidden = Me.__BuildControl__control249()
            parser.AddParsedSubObject(hidden249)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden250 As HtmlInputHidden = Me.__BuildControl__control250()
            parser.AddParsedSubObject(hidden250)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden251 As HtmlInputHidden = Me.__BuildControl__control251()
            parser.AddParsedSubObject(hidden251)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
            Dim hidden252 As HtmlInputHidden = Me.__BuildControl__control252()
            parser.AddParsedSubObject(hidden252)
            ' The data-bound literal follows the last hidden input with no separator, so its first
            ' static string starts immediately after that input's markup.
            Dim literal253 As DataBoundLiteralControl = Me.__BuildControl__control253()
            parser.AddParsedSubObject(literal253)
            ' The checkbox comes after the data-bound literal, so it renders inside whatever
            ' element that literal's final static string leaves open.
            Dim check254 As CheckBox = Me.__BuildControl__control254()
            parser.AddParsedSubObject(check254)
            ' Closes the cell and row opened by the row's earlier literals. Any change to those
            ' opening tags needs a matching change here.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </body>" & vbCrLf & "                                        "))
        End Sub

        ''' <summary>
        ''' Footer template, added once after the last item. It emits only the closing table tag and
        ''' surrounding whitespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control255(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
        End Sub

        ''' <summary>
        ''' Creates the advance repeater. The page field is set before the templates are assigned,
        ''' so code holding rptAdv works with this same instance. Each template is a delegate
        ''' wrapped in CompiledTemplateBuilder and runs only when the Repeater builds its controls
        ''' during data binding: the header once, the item builder once per data row, and the footer
        ''' once.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptAdv() As Repeater
            Dim __ctrl As New Repeater()
            Me.rptAdv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control224))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control225))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control255))
            __ctrl.ID = "rptAdv"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Header template for rptConsultation. Its whole markup is one literal read from the
        ''' page's string resource by offset and length instead of an inline string, and the True
        ''' flag marks that text as ASCII-only.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control256(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37254, 3214, True))
        End Sub

        ''' <summary>
        ''' Opens a consultation row. With two static strings and one bound slot, it renders static
        ''' 0 (body, row and a 5% cell), then the Rp_No value, then static 1. That first cell is
        ''' left open, so the hidden inputs added after this literal land inside it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control258() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 5%;"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control258
            Return __ctrl
        End Function

        ''' <summary>
        ''' Writes Rp_No into the literal's only slot as text under the current culture; a DBNull
        ''' value gives an empty cell.
        ''' </summary>
        Public Sub __DataBind__control258(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Rp_No"), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Hidden input for the row's Rpc_Slno. The type is written as a raw attribute through
        ''' IAttributeAccessor. The value is filled on DataBinding, and because it is a form field
        ''' it comes back with the posted form.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control259() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidTopRpc_Slno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control259
            Return __ctrl
        End Function

        ''' <summary>
        ''' Converts Rpc_Slno with the current culture into the hidden field. Unlike the visible
        ''' amounts, no fixed-decimal format is applied, and DBNull becomes an empty value.
        ''' </summary>
        Public Sub __DataBinding__control259(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("Rpc_Slno"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for RPC_TAXONNET, built the same way as the serial-number field and filled
        ''' by the handler below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control260() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidTopRpc_TaxOnNet"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control260
            Return __ctrl
        End Function

        ''' <summary>
        ''' The raw value is converted with the current culture, so a decimal keeps all its digits
        ''' and uses that culture's separator. For example, 12.5 gives "12.5" under a culture that
        ''' uses a point, not "12.50".
        ''' </summary>
        Public Sub __DataBinding__control260(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("RPC_TAXONNET"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for RPN_TOTTAX. The same column is also shown formatted in slot 6 of the
        ''' row literal, so the hidden copy and the visible cell can differ in digits.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control261() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidTopRpn_Tottax"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control261
            Return __ctrl
        End Function

        ''' <summary>
        ''' Fills the tax-total hidden field from RPN_TOTTAX without formatting; DBNull becomes an
        ''' empty value.
        ''' </summary>
        Public Sub __DataBinding__control261(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("RPN_TOTTAX"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the literal holding the rest of a consultation row. Its 11 static strings and 10
        ''' bound slots alternate as static 0, slot 0, static 1, and so on through slot 9 and static
        ''' 10. Static 0 closes the first cell, which holds Rp_No and the hidden inputs, and static
        ''' 10 opens the checkbox cell and leaves it open.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control262() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(11, 10)
            __ctrl.TemplateControl = Me
            ' Slot 0, the date, lands in this 8% cell. Slots 1 to 7 follow in right-aligned cells.
            __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 8%;"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(3, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(4, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(5, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(6, vbCrLf & "                                                    </td>    " & vbCrLf & "                                                     <td style=""width: 9%;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(7, vbCrLf & "                                                    </td>                                                   " & vbCrLf & "                                                    <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
            ' The 12% cell receives slot 8. Static 9 then opens the left-aligned cell for the text
            ' in slot 9.
            __ctrl.SetStaticString(8, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 12%;padding-right:5px;"" align=""right"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(9, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 10%;text-align:left;padding-left: 5px;"">" & vbCrLf & "                                                        ")
            __ctrl.SetStaticString(10, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 3%;text-align:center;"" title=""Click to mark""  align=""center"" class=""TAC"">" & vbCrLf & "                                                        ")
            ' The handler fills slots 0 to 9, and each index must match the cell opened by the
            ' static string with the same index.
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control262
            Return __ctrl
        End Function
    End Class
End Namespace
