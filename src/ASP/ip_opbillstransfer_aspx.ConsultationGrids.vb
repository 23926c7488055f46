Option Explicit On


Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Fills the ten bound slots of the row literal. Slot 0 is the date, slots 1 to 8 are amounts
    ''' that follow the hidDecimalcount rule, and slot 9 is Cnc_Desc as plain text. Each slot
    ''' renders after the static string with the same index, so reordering these calls shifts values
    ''' into the wrong columns.
    ''' </summary>
    Public Sub __DataBind__control262(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Rpd_Date"), System.Globalization.CultureInfo.CurrentCulture))
        ' hidDecimalcount is parsed again for each slot, and a blank or non-numeric value throws
        ' InvalidCastException and stops binding. With the value 3, an Rpn_Groamt of 250 shows
        ' "250.000"; any other number shows "250.00".
        target.SetDataBoundString(1, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Groamt")), String.Format("{0:f2}", Container.DataItem("Rpn_Groamt"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Disamt")), String.Format("{0:f2}", Container.DataItem("Rpn_Disamt"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Refundop")), String.Format("{0:f2}", Container.DataItem("Rpn_Refundop"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Netamt")), String.Format("{0:f2}", Container.DataItem("Rpn_Netamt"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(5, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Totcopayment")), String.Format("{0:f2}", Container.DataItem("Rpn_Totcopayment"))), System.Globalization.CultureInfo.CurrentCulture))
        ' RPN_TOTTAX is formatted here for display, while the hidTopRpn_Tottax input in the same
        ' row holds the unformatted value.
        target.SetDataBoundString(6, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("RPN_TOTTAX")), String.Format("{0:f2}", Container.DataItem("RPN_TOTTAX"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(7, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Ptpayable")), String.Format("{0:f2}", Container.DataItem("Rpn_Ptpayable"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(8, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Credit")), String.Format("{0:f2}", Container.DataItem("Rpn_Credit"))), System.Globalization.CultureInfo.CurrentCulture))
        ' The description is inserted without any number format; DBNull yields an empty cell.
        target.SetDataBoundString(9, System.Convert.ToString(Container.DataItem("Cnc_Desc"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Checkbox for each consultation row, placed in the cell left open by the row literal's last
    ''' static string. The skin is applied first, so the explicit ID and CssClass chkbil set
    ''' afterwards take precedence.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control263() As System.Web.UI.WebControls.CheckBox
        Dim ctrl As System.Web.UI.WebControls.CheckBox = New System.Web.UI.WebControls.CheckBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cbRptConsultationTop"
        ctrl.CssClass = "chkbil"
        Return ctrl
    End Function

    ''' <summary>
    ''' Item template for rptConsultation, run once per data row. Render order is the opening
    ''' literal with Rp_No, three hidden inputs, the ten-cell literal, the checkbox, and the closing
    ''' markup. The hidden inputs therefore sit in the first cell beside Rp_No, because the ten-cell
    ''' literal's first static string is what closes that cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control257(ByVal __ctrl As System.Web.UI.Control)
        ' The locals can be built in any order; only the sequence of AddParsedSubObject calls
        ' below sets the row's layout.
        Dim literal1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control258()
        Dim hidden1, hidden2, hidden3 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim literal2 As System.Web.UI.DataBoundLiteralControl
        Dim checkBox As System.Web.UI.WebControls.CheckBox
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(literal1)
        hidden1 = Me.__BuildControl__control259()
        parser.AddParsedSubObject(hidden1)
        ' The whitespace separators between the hidden inputs affect only the HTML text.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                         "))
        hidden2 = Me.__BuildControl__control260()
        parser.AddParsedSubObject(hidden2)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))
        hidden3 = Me.__BuildControl__control261()
        parser.AddParsedSubObject(hidden3)
        ' No separator comes before this literal, so its first static string closes the first cell
        ' right after the last hidden input.
        literal2 = Me.__BuildControl__control262()
        parser.AddParsedSubObject(literal2)
        checkBox = Me.__BuildControl__control263()
        parser.AddParsedSubObject(checkBox)
        ' Closes the checkbox cell opened by static string 10 of the row literal, and then closes
        ' the row.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </body>" & vbCrLf & "                                        "))
    End Sub

    ''' <summary>
    ''' Footer for rptConsultation. It adds only the closing table tag and whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control264(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
    End Sub

    ''' <summary>
    ''' Creates the upper consultation repeater and stores it in rptConsultation before assigning
    ''' templates. The header comes from the page's string resource, the item builder makes each
    ''' row, and the footer closes the table. All three run only when the Repeater creates its
    ''' controls on data binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrptConsultation() As System.Web.UI.WebControls.Repeater
        Dim ctrl As System.Web.UI.WebControls.Repeater = New System.Web.UI.WebControls.Repeater()
        Me.rptConsultation = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control256))
        ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control257))
        ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control264))
        ctrl.ID = "rptConsultation"
        Return ctrl
    End Function

    ''' <summary>
    ''' Header for rptBotConsulation, which is also a single literal read from the page's string
    ''' resource by offset and length.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control265(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40468, 3030, True))
    End Sub

    ''' <summary>
    ''' Builds a whole row of the lower consultation grid as one literal with 12 static strings and
    ''' 11 bound slots. Unlike the upper grid's row literal, its static 11 closes the last cell and
    ''' the row itself, so the item template needs no other controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control267() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(12, 11)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 2%;"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""15%"" style=""white-space: normal;"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(2, "                                                         " & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""5%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(3, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""10%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(4, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  width=""10%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(5, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  width=""10%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(6, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  width=""10%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(7, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  width=""10%"" align=""right"">" & vbCrLf & "                                                        ")
        ' Static 8 and 9 open cells with no width set, so those two columns take whatever width
        ' the table has left.
        ctrl.SetStaticString(8, vbCrLf & "                                                    </td>" & vbCrLf & "                                                       <td align=""right"">" & vbCrLf & "                                                    ")
        ctrl.SetStaticString(9, vbCrLf & "                                                </td>" & vbCrLf & "                                                <td align=""right"">" & vbCrLf & "                                                    ")
        ' Static 10 opens the centered cell for slot 10, which holds either the insurance icon or
        ' nothing.
        ctrl.SetStaticString(10, vbCrLf & "                                                </td>" & vbCrLf & "                                                    <td  width=""10%"" align=""center"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(11, vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </body>" & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control267
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the eleven slots of the lower row literal, with slot k rendering after static string
    ''' k.
    ''' </summary>
    Public Sub __DataBind__control267(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture))
        ' CStr needs a non-null value, so a DBNull Pdc_Desc raises InvalidCastException here,
        ' while the slots that go through Convert.ToString or String.Format render empty. Trim
        ' removes leading and trailing spaces from the description.
        target.SetDataBoundString(1, System.Convert.ToString(Trim(CStr(Container.DataItem("Pdc_Desc"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, System.Convert.ToString(Container.DataItem("Rpn_Qty"), System.Globalization.CultureInfo.CurrentCulture))
        ' Rpn_Disper always gets two decimals whatever hidDecimalcount holds; for example, 5
        ' becomes "5.00".
        target.SetDataBoundString(3, System.Convert.ToString(String.Format("{0:f2}", Container.DataItem("Rpn_Disper")), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Disamt")), String.Format("{0:f2}", Container.DataItem("Rpn_Disamt"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(5, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Netamt")), String.Format("{0:f2}", Container.DataItem("Rpn_Netamt"))), System.Globalization.CultureInfo.CurrentCulture))
        ' Rpn_Copaymentper also ignores hidDecimalcount and always uses two decimals.
        target.SetDataBoundString(6, System.Convert.ToString(String.Format("{0:f2}", Container.DataItem("Rpn_Copaymentper")), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(7, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("Rpn_Copayment")), String.Format("{0:f2}", Container.DataItem("Rpn_Copayment"))), System.Globalization.CultureInfo.CurrentCulture))
        ' Unlike the two columns above, RPN_TAXPER follows the hidDecimalcount rule, so with the
        ' value 3 a 5 shows as "5.000".
        target.SetDataBoundString(8, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("RPN_TAXPER")), String.Format("{0:f2}", Container.DataItem("RPN_TAXPER"))), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(9, System.Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("RPN_TOTTAX")), String.Format("{0:f2}", Container.DataItem("RPN_TOTTAX"))), System.Globalization.CultureInfo.CurrentCulture))
        ' Any RPC_SCHEME value other than "N" produces the umbrella image titled Insured, and "N"
        ' leaves the cell empty. The comparison is late-bound on the DataItem value. The image
        ' path is relative to the page's folder.
        target.SetDataBoundString(10, System.Convert.ToString(IIf(Container.DataItem("RPC_SCHEME") = "N", "", "<img src='../Img/Umbrella.png' alt='' title='Insured' class='' style='padding: 0px;cursor: pointer;'>"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Item template for rptBotConsulation. The single literal carries the entire row, including
    ''' its closing tags.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control266(ByVal __ctrl As System.Web.UI.Control)
        Dim literal As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control267()
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Footer for rptBotConsulation, which adds only the closing table tag.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control268(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
    End Sub

    ''' <summary>
    ''' Creates the lower consultation repeater and stores it in rptBotConsulation first. It then
    ''' wires the header, item and footer builders, which run only when the Repeater builds its
    ''' controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrptBotConsulation() As System.Web.UI.WebControls.Repeater
        Dim ctrl As System.Web.UI.WebControls.Repeater = New System.Web.UI.WebControls.Repeater()
        Me.rptBotConsulation = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control265))
        ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control266))
        ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control268))
        ctrl.ID = "rptBotConsulation"
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the select-all checkbox as an HTML input control stored in chkAllReq. Name and ID
    ''' are both chkAllReq, and the class chkAll, the empty style and the title are written as raw
    ''' attributes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkAllReq() As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputCheckBox = New System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkAllReq = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "chkAll")
        ctrl.Name = "chkAllReq"
        ctrl.ID = "chkAllReq"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Transfer All Pending Request")
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the save button stored in btnTransfer. AccessKey S is rendered as the accesskey
    ''' attribute, which matches the Alt+S hint in the caption. The class and inline style go in as
    ''' raw attributes after the skin is applied.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnTransfer() As System.Web.UI.WebControls.Button
        Dim ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        Me.btnTransfer = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnTransfer"
        ctrl.ToolTip = "Click to transfer"
        ctrl.Text = "Save [Alt+S]"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.AccessKey = "S"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "height: 30px; width:100px; margin-top: 0px;margin-right: 2px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates btnLabDetail with an inline display:none style. The button is still rendered into
    ''' the form and only hidden from view, so it keeps its name and stays a submit input.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnLabDetail() As System.Web.UI.WebControls.Button
        Dim ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        Me.btnLabDetail = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnLabDetail"
        ctrl.Text = "Button"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Built the same way as btnLabDetail: a submit button rendered into the form but hidden by an
    ''' inline display:none style.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnPharmDetail() As System.Web.UI.WebControls.Button
        Dim ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        Me.btnPharmDetail = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnPharmDetail"
        ctrl.Text = "Button"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function
End Class
End Namespace
