Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer
    
    '''<summary>
    '''Control __control82.
    '''</summary>
    Public Sub __DataBinding__control82(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs when the Repeater item is data-bound and copies the row's BMN_TOTTAX column into
        ' the hidden input's value. The cast of BindingContainer to RepeaterItem means this
        ' handler only works for a control placed directly in a Repeater item template; any other
        ' container makes CType throw. A DBNull column becomes an empty string through
        ' Convert.ToString.
        Dim container As System.Web.UI.WebControls.RepeaterItem
		Dim target as System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("BMN_TOTTAX"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''Control __control83.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control83() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the hidden input that carries BMC_TAXONNET for one Repeater row. The DataBinding
        ' handler is attached here, so the value stays empty until DataBind reaches this item and
        ' __DataBinding__control83 runs.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = New System.Web.UI.HtmlControls.HtmlInputHidden
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control83
        ' The same ID is created in every Repeater item. RepeaterItem is a naming container, so
        ' each row still gets its own rendered client ID.
        target.ID = "hdLabTopBMC_TAXONNET"
        target.TemplateControl = Me
        ' Writes the type attribute through IAttributeAccessor so it sits in the control's
        ' attribute collection and is rendered on the tag.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        Return target
    End Function
    
    '''<summary>
    '''Control hdLabTopBMC_TAXONNET.
    '''</summary>
    Public Sub __DataBinding__control83(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Follows the same pattern as __DataBinding__control82 but reads BMC_TAXONNET, so the
        ' row's tax-on-net figure reaches the page unformatted, as Convert.ToString produces it
        ' under the current culture.
        Dim container As System.Web.UI.WebControls.RepeaterItem
		Dim target as System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("BMC_TAXONNET"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Private Function __BuildControl__control84() As System.Web.UI.DataBoundLiteralControl
    ' The constructor arguments give two static strings and one data-bound slot, rendered in the
    ' order static 0, bound 0, static 1. Static 0 closes the previous cell and opens an 8% wide
    ' cell. The bound slot puts the BMD_DATE text inside it, and static 1 is only the line break
    ' and indentation before the next control.
    Dim ctrl as System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(2,1)
    ' The handler fills the bound slot at DataBind time. Without it the cell would render with
    ' nothing between the two static strings.
    AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control84
    ctrl.TemplateControl = Me
    ctrl.SetStaticString(0, "                                           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                         ")
    Return ctrl
End Function

''' <summary>
''' Converts BMD_DATE with Convert.ToString under the current culture, so a date value appears in
''' the server culture's default date and time format and not in a fixed pattern.
''' </summary>
Public Sub __DataBind__control84(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim ctrl as System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
    Dim container as System.Web.UI.WebControls.RepeaterItem = CType(ctrl.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
    ctrl.SetDataBoundString(0, Convert.ToString(container.DataItem("BMD_DATE"), System.Globalization.CultureInfo.CurrentCulture))
End Sub

    '''<summary>
    '''Control __control85.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control85() As System.Web.UI.WebControls.HiddenField
        ' HiddenField renders its own hidden input, so unlike the HtmlInputHidden controls above
        ' it needs no type attribute.
        Dim target As System.Web.UI.WebControls.HiddenField
        target = New System.Web.UI.WebControls.HiddenField
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control85
        target.ID = "hdBmdDate"
        target.TemplateControl = Me
        Return target
    End Function
    
    '''<summary>
    '''Control hdBmdDate.
    '''</summary>
    Public Sub __DataBinding__control85(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Stores the same BMD_DATE text that control84 shows. Both use the identical
        ' current-culture conversion, so the visible cell text and the posted hidden value match.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.HiddenField
        target = CType(sender,System.Web.UI.WebControls.HiddenField)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("BMD_DATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Private Function __BuildControl__control86() As System.Web.UI.DataBoundLiteralControl
    ' Ten static strings surround nine bound slots, interleaved as static 0, bound 0, through
    ' bound 8, static 9. Bound slots 0 to 5 fall in 8% right-aligned cells. Slot 6 falls in an 8%
    ' cell with right padding, slot 7 in a 6% cell and slot 8 in a 10% left-aligned cell. Static 9
    ' opens a 3% centered cell with class TAC and leaves it open for whatever control follows.
    Dim ctrl as System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(10,9)
    AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control86
    ctrl.TemplateControl = Me
    ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(2, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(3, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(4, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                      <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(5, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(6, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 8%;padding-right: 5px;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(7, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 6%;"" align=""right"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(8, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 10%;text-align: left;padding-left: 5px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    ctrl.SetStaticString(9, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <td style=""width: 3%;"" align=""center"" class=""TAC"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
    Return ctrl
End Function

''' <summary>
''' Fills the nine slots of control84's sibling in order, so slot index n lands after static string
''' n. Each amount is formatted with three decimals when hidDecimalcount holds 3 and with two
''' otherwise. For example, a BMN_GROAMT of 125.5 renders as "125.500" or as "125.50".
''' </summary>
Public Sub __DataBind__control86(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctrl as System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container as System.Web.UI.WebControls.RepeaterItem = CType(ctrl.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' hidDecimalcount.Value is a string compared with the number 3, so the late-bound
        ' comparison converts it to a number. "3" matches, and a non-numeric value makes the
        ' comparison throw. IIf evaluates both format calls every time and only returns one of
        ' them.
        ctrl.SetDataBoundString(0, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_GROAMT")), String.Format("{0:f2}", container.DataItem("BMN_GROAMT"))), System.Globalization.CultureInfo.CurrentCulture))
        ctrl.SetDataBoundString(1, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_DISAMT")), String.Format("{0:f2}", container.DataItem("BMN_DISAMT"))), System.Globalization.CultureInfo.CurrentCulture))
        ctrl.SetDataBoundString(2, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_NETAMT")), String.Format("{0:f2}", container.DataItem("BMN_NETAMT"))), System.Globalization.CultureInfo.CurrentCulture))
        ctrl.SetDataBoundString(3, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("copayval")), String.Format("{0:f2}", container.DataItem("copayval"))), System.Globalization.CultureInfo.CurrentCulture))
        ' String.Format without a provider uses the current culture, so the decimal separator
        ' follows the server culture. A DBNull column formats as an empty string, which leaves an
        ' empty cell.
        ctrl.SetDataBoundString(4, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_TOTTAX")), String.Format("{0:f2}", container.DataItem("BMN_TOTTAX"))), System.Globalization.CultureInfo.CurrentCulture))
        ctrl.SetDataBoundString(5, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("RPN_PTPAYABLE")), String.Format("{0:f2}", container.DataItem("RPN_PTPAYABLE"))), System.Globalization.CultureInfo.CurrentCulture))
        ctrl.SetDataBoundString(6, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_CREDIT")), String.Format("{0:f2}", container.DataItem("BMN_CREDIT"))), System.Globalization.CultureInfo.CurrentCulture))
        ' Slot 7 shows the late-bound sum of BMN_REFUNDOP, RFN_TOTTAXCR and RFN_TOTTAXCH and not a
        ' single column. For example, 10 + 1.5 + 0.25 gives 11.75, which renders as "11.75" or
        ' "11.750".
        ctrl.SetDataBoundString(7, Convert.ToString(IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", container.DataItem("BMN_REFUNDOP") + container.DataItem("RFN_TOTTAXCR") + container.DataItem("RFN_TOTTAXCH")), String.Format("{0:f2}", container.DataItem("BMN_REFUNDOP") + container.DataItem("RFN_TOTTAXCR") + container.DataItem("RFN_TOTTAXCH"))), System.Globalization.CultureInfo.CurrentCulture))
        ' BCC_DESC is trimmed of leading and trailing spaces and is not number-formatted. It lands
        ' in the 10% left-aligned cell opened by static string 8.
        ctrl.SetDataBoundString(8, Convert.ToString(Trim(container.DataItem("BCC_DESC")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''Control __control87.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control87() As System.Web.UI.WebControls.CheckBox

        ' Builds the row's mark checkbox with no DataBinding handler, so its checked state is
        ' never set from the data row here and stays whatever postback or other code leaves.
        ' ApplyStyleSheetSkin runs first, so the ToolTip and CssClass set afterwards override any
        ' values the page theme's stylesheet skin supplied.
        Dim target As System.Web.UI.WebControls.CheckBox
        target = New System.Web.UI.WebControls.CheckBox
        target.ApplyStyleSheetSkin(Me.Page)
        target.ToolTip = "Click to mark"
        target.CssClass = "chkbil"
        ' This ID is repeated in every Repeater item, so code looking up the checkbox must search
        ' each RepeaterItem and not the page.
        target.ID = "cbRptLabTopMark"
        target.TemplateControl = Me
        Return target
    End Function

End Class
End Namespace
