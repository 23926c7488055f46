' Builds the hidden inputs and the closing markup for one row of a Repeater template, and fills
' each hidden input from that row's data item. Each builder function creates an HtmlInputHidden
' with a fixed ID, links it to this page and registers its own DataBinding handler. When the row
' is bound, that handler casts the sender's BindingContainer to RepeaterItem and copies one named
' column of DataItem into Value as current-culture text. A handler only runs if its builder
' attached it before binding. The last builder emits the HTML that closes table cells and the row
' around twelve data-bound slots.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Globalization
Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Copies the TXN_SALPER column of the row being bound into the sender's Value. The sender's
    ''' BindingContainer must be a RepeaterItem; otherwise the CType throws InvalidCastException
    ''' before anything is written.
    ''' </summary>
    Public Sub __DataBinding__control208(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is typed Object, so the column lookup is late-bound and resolved against the
        ' row object at run time. Convert.ToString returns an empty string for Nothing or DBNull,
        ' so an empty column gives Value = "" rather than an error. Numbers follow the current
        ' culture: for example, 12.5 becomes "12,5" under a culture whose decimal separator is a
        ' comma.
        target.Value = System.Convert.ToString(container.DataItem("TXN_SALPER"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this builder. The builder returns a new
    ''' control on every call, so calls never share an instance.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control209() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ' Registers this page as the control's template owner.
        ctrl.TemplateControl = Me
        ' Writes type="hidden" through IAttributeAccessor, so the attribute goes into the
        ' control's attribute collection and renders as given.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The same ID appears in every row. This is allowed because RepeaterItem is a naming
        ' container. Under the default client ID mode, each row's rendered id gets that row's
        ' prefix, so client script can't find the field by this bare ID alone.
        ctrl.ID = "hdPharmBtmBDN_AMOUNT"
        ' Nothing else in this builder sets Value, so without this handler the input would render
        ' empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control209
        Return ctrl
    End Function

    Public Sub __DataBinding__control209(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads BDN_AMOUNT. Each handler is tied to exactly one builder by that builder's
        ' AddHandler, so a column rename means editing only the string key here.
        target.Value = System.Convert.ToString(container.DataItem("BDN_AMOUNT"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control210() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The IDs in this block all share the hdPharmBtm prefix and must stay distinct from each
        ' other, because IDs are unique per naming container.
        ctrl.ID = "hdPharmBtmBDN_QOH"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control210
        Return ctrl
    End Function

    Public Sub __DataBinding__control210(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Writes the BDN_QOH column with the same null and culture handling as the other handlers.
        target.Value = System.Convert.ToString(container.DataItem("BDN_QOH"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control211() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This ID differs from the previous one only by the L. Both must keep their exact spelling
        ' wherever the row's controls are looked up by ID.
        ctrl.ID = "hdPharmBtmBDN_LQOH"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control211
        Return ctrl
    End Function

    Public Sub __DataBinding__control211(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads BDN_LQOH. A column missing from the data item fails here at bind time, not when
        ' the page is built.
        target.Value = System.Convert.ToString(container.DataItem("BDN_LQOH"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control212() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for ITC_PURTYPE. The construction steps match the other builders; only
        ' the ID and the handler differ.
        ctrl.ID = "hdPharmBtmITC_PURTYPE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control212
        Return ctrl
    End Function

    Public Sub __DataBinding__control212(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Copies ITC_PURTYPE as text. A non-string value is formatted through its IConvertible
        ' implementation with the current culture.
        target.Value = System.Convert.ToString(container.DataItem("ITC_PURTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control213() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for ITC_MRPTYPE.
        ctrl.ID = "hdPharmBtmITC_MRPTYPE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control213
        Return ctrl
    End Function

    Public Sub __DataBinding__control213(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads ITC_MRPTYPE. Like the others, this handler overwrites Value on every bind, so a
        ' rebind replaces whatever the input held before.
        target.Value = System.Convert.ToString(container.DataItem("ITC_MRPTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control214() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for BDN_RETQTY.
        ctrl.ID = "hdPharmBtmBDN_RETQTY"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control214
        Return ctrl
    End Function

    Public Sub __DataBinding__control214(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Writes BDN_RETQTY. A zero value renders as "0", not as an empty string; only Nothing and
        ' DBNull give "".
        target.Value = System.Convert.ToString(container.DataItem("BDN_RETQTY"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control215() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for BDN_RETLOS.
        ctrl.ID = "hdPharmBtmBDN_RETLOS"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control215
        Return ctrl
    End Function

    Public Sub __DataBinding__control215(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads BDN_RETLOS into Value as current-culture text.
        target.Value = System.Convert.ToString(container.DataItem("BDN_RETLOS"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control216() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for ITN_ACTMRP.
        ctrl.ID = "hdPharmBtmITN_ACTMRP"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control216
        Return ctrl
    End Function

    Public Sub __DataBinding__control216(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Copies ITN_ACTMRP. A decimal such as 1234.5 renders without group separators, because
        ' Convert.ToString uses the general format.
        target.Value = System.Convert.ToString(container.DataItem("ITN_ACTMRP"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control217() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for BDN_SLNO.
        ctrl.ID = "hdPharmBtmBDN_SLNO"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control217
        Return ctrl
    End Function

    Public Sub __DataBinding__control217(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads BDN_SLNO. Value always receives a string, so the DataItem's numeric type is lost
        ' at this point.
        target.Value = System.Convert.ToString(container.DataItem("BDN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control218() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for ITN_ORIGINALMRP.
        ctrl.ID = "hdPharmBtmITN_ORIGINALMRP"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control218
        Return ctrl
    End Function

    Public Sub __DataBinding__control218(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Copies ITN_ORIGINALMRP with the same culture-dependent formatting as ITN_ACTMRP above,
        ' so the two values render alike.
        target.Value = System.Convert.ToString(container.DataItem("ITN_ORIGINALMRP"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control219() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for RPN_COPAYMENTPER.
        ctrl.ID = "hdPharmBtmRPN_COPAYMENTPER"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control219
        Return ctrl
    End Function

    Public Sub __DataBinding__control219(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads RPN_COPAYMENTPER into Value as current-culture text.
        target.Value = System.Convert.ToString(container.DataItem("RPN_COPAYMENTPER"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control220() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for RPN_COPAYMENT. Its ID is the RPN_COPAYMENTPER ID without the PER
        ' suffix.
        ctrl.ID = "hdPharmBtmRPN_COPAYMENT"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control220
        Return ctrl
    End Function

    Public Sub __DataBinding__control220(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Copies RPN_COPAYMENT into the sender's Value.
        target.Value = System.Convert.ToString(container.DataItem("RPN_COPAYMENT"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control221() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds the input for RPC_SCHEME, the last hidden input in this block.
        ctrl.ID = "hdPharmBtmRPC_SCHEME"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control221
        Return ctrl
    End Function

    Public Sub __DataBinding__control221(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Reads RPC_SCHEME. DBNull or Nothing again yields an empty Value.
        target.Value = System.Convert.ToString(container.DataItem("RPC_SCHEME"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the literal that follows the hidden inputs and closes out the row's cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control222() As DataBoundLiteralControl
        ' The constructor reserves 13 static strings and 12 data strings. Rendering interleaves
        ' them as static 0, data 0, static 1, and so on through data 11 and static 12, so each
        ' data value sits inside one cell. Both counts must change together with the
        ' SetStaticString calls below.
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(13, 12)
        ctrl.TemplateControl = Me
        ' Index 0 closes a cell opened earlier in the template and opens a 5% right-aligned cell,
        ' which holds the first data value.
        ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""5%"" align=""right"">" & vbCrLf & "                                                     " & vbCrLf & "                                                           ")
        ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""8%"" align=""right"">" & vbCrLf & "                                                        " & vbCrLf & "                                                           ")
        ctrl.SetStaticString(2, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""5%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(3, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""8%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(4, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""8%"" align=""right"">" & vbCrLf & "                                                        ")
        ' The cells opened by indices 0 to 11 are 5, 8, 5, 8, 8, 6, 8, 8, 8, 8, 8 and 6 percent
        ' wide, 86 percent in total.
        ctrl.SetStaticString(5, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""6%"" align=""right"">" & vbCrLf & "                                                     " & vbCrLf & "                                                           ")
        ctrl.SetStaticString(6, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""8%"" align=""right"">" & vbCrLf & "                                                   " & vbCrLf & "                                                           ")
        ctrl.SetStaticString(7, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""8%"" align=""right"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(8, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""8%"" align=""right"">" & vbCrLf & "                                                        ")
        ' Indices 9 and 10 set their 8% width through a style attribute rather than the width
        ' attribute.
        ctrl.SetStaticString(9, vbCrLf & "                                                    </td>" & vbCrLf & "                                                  <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                  " & vbCrLf & "                                                        ")
        ctrl.SetStaticString(10, vbCrLf & "                                                </td>" & vbCrLf & "                                                 <td style=""width: 8%;"" align=""right"">" & vbCrLf & "                                                        ")
        ' Index 11 opens the only centered cell, which holds the twelfth and last data value.
        ctrl.SetStaticString(11, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""6%"" align=""center"">" & vbCrLf & "               " & vbCrLf & "                                                        ")
        ' Index 12 comes after the last data value and closes that cell, the table row and a body
        ' element. No data slot follows it, which matches the count of 12.
        ctrl.SetStaticString(12, vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </body>" & vbCrLf & "                                        ")
        ' The handler registered here fills the 12 data strings at bind time. The static HTML set
        ' above renders whatever that handler writes.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control222
        Return ctrl
    End Function

End Class
End Namespace
