' Builds the hidden input fields that sit inside each item of a Repeater on this page, each
' carrying one column of that item's data row, plus a literal that lays out table cells around
' five bound values. Each __BuildControl__ function creates one HtmlInputHidden, gives it a fixed
' ID and wires its DataBinding event to the paired __DataBinding__ handler. When the Repeater
' binds an item, the handler climbs from the field to the RepeaterItem through BindingContainer,
' reads the named column from DataItem and stores it as the field's string value. The fields
' therefore only work inside a Repeater item template, and they hold data only after DataBinding
' has been raised for their item.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer

        ''' <summary>
        ''' Creates the field that carries the opc_cardno column. The debugger attribute makes the
        ''' debugger step over this builder and the others like it instead of stopping inside them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control233() As HtmlInputHidden
            ' A new instance on every call, so each Repeater item that runs this builder gets its
            ' own field rather than sharing one.
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ' Setting the type through the attribute collection makes the rendered tag carry
            ' type="hidden" explicitly.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID only has to be unique within one RepeaterItem, because RepeaterItem is a
            ' naming container. The client-side id and the posted name get the item's prefix, so
            ' client script cannot find the field by this bare ID.
            ctrl.ID = "hdopc_cardno"
            ' Without this handler the field would render with an empty value. It is filled only
            ' when DataBinding is raised for the containing item.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control233
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies opc_cardno from the bound row into the field when the Repeater binds this item.
        ''' </summary>
        Public Sub __DataBinding__control233(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            ' sender is the field whose DataBinding event was wired in __BuildControl__control233.
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' BindingContainer is the nearest naming container. If the field is placed anywhere
            ' other than a Repeater item, this cast throws InvalidCastException.
            container = CType(target.BindingContainer, RepeaterItem)
            ' DataItem is indexed late-bound by column name, so a data source that lacks
            ' opc_cardno fails at bind time, not at compile time. Convert.ToString turns Nothing
            ' and DBNull into an empty string, so a null column renders as value="" instead of
            ' failing.
            target.Value = System.Convert.ToString(container.DataItem("opc_cardno"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Same pattern as the builder above, for the field hdopc_cardname.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control234() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdopc_cardname"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control234
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills hdopc_cardname from the opc_cardname column of the item being bound.
        ''' </summary>
        Public Sub __DataBinding__control234(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("opc_cardname"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdopc_cardappcode, which is bound to opc_cardappcode by the handler below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control235() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdopc_cardappcode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control235
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies opc_cardappcode into the field. A null value becomes an empty string.
        ''' </summary>
        Public Sub __DataBinding__control235(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("opc_cardappcode"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdopd_expdate. Whatever reads this field on postback gets back the text that the
        ''' handler below produced.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control236() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdopd_expdate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control236
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies opd_expdate as text.
        ''' </summary>
        Public Sub __DataBinding__control236(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Formatting uses the server's current culture. If the column holds a DateTime, the
            ' text is day-first or month-first depending on that culture, so any code that parses
            ' the posted value must use the same culture.
            target.Value = System.Convert.ToString(container.DataItem("opd_expdate"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdarc_ref. Its ID is lower case, while the column it binds to is written ARC_ref.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control237() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdarc_ref"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control237
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARC_ref into hdarc_ref. The column name is passed exactly as written here, so
        ''' renaming the source column means changing this string.
        ''' </summary>
        Public Sub __DataBinding__control237(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARC_ref"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdSw_Code for the SW_CODE column. The ID and the column name differ in case.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control238() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdSw_Code"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control238
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies SW_CODE into hdSw_Code when the item binds.
        ''' </summary>
        Public Sub __DataBinding__control238(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("SW_CODE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdBKC_Code, paired with the BKC_CODE column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control239() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdBKC_Code"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control239
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies BKC_CODE into the field. A row without that column throws during DataBind, not
        ''' during rendering.
        ''' </summary>
        Public Sub __DataBinding__control239(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("BKC_CODE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' The hdAdv-prefixed fields from here on follow the same build-and-bind pattern, each tied
        ''' to one column named in its handler.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control240() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARC_CHEQUNO"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control240
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARC_CHEQUNO into hdAdvARC_CHEQUNO.
        ''' </summary>
        Public Sub __DataBinding__control240(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARC_CHEQUNO"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARC_CHEQDATE for the ARC_CHEQDATE column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control241() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARC_CHEQDATE"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control241
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARC_CHEQDATE as text.
        ''' </summary>
        Public Sub __DataBinding__control241(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' As with opd_expdate, a date value is written in the current culture's format, so
            ' server-side parsing of the posted text must use the same culture to read the day and
            ' month back correctly.
            target.Value = System.Convert.ToString(container.DataItem("ARC_CHEQDATE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARC_BANK for the ARC_BANK column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control242() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARC_BANK"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control242
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARC_BANK into the field.
        ''' </summary>
        Public Sub __DataBinding__control242(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARC_BANK"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARC_DESCRIPTION. Free text in that column ends up in the rendered value
        ''' attribute.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control243() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARC_DESCRIPTION"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control243
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARC_DESCRIPTION into the field. An empty or null description yields an empty
        ''' value.
        ''' </summary>
        Public Sub __DataBinding__control243(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARC_DESCRIPTION"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARc_finyear. The ID keeps the same mixed case as its column, ARc_finyear.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control244() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARc_finyear"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control244
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARc_finyear into the field.
        ''' </summary>
        Public Sub __DataBinding__control244(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARc_finyear"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvIP_NO for the IP_NO column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control245() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvIP_NO"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control245
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies IP_NO into the field when the item binds.
        ''' </summary>
        Public Sub __DataBinding__control245(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("IP_NO"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARD_DATE for the ARD_DATE column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control246() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARD_DATE"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control246
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARD_DATE as culture-formatted text. Any DateTime in this column follows the same
        ''' parsing rule as the other date fields.
        ''' </summary>
        Public Sub __DataBinding__control246(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARD_DATE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARN_REFUND for the ARN_REFUND column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control247() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARN_REFUND"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control247
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARN_REFUND into the field.
        ''' </summary>
        Public Sub __DataBinding__control247(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' For a numeric column, the current culture decides the decimal separator. For
            ' example, 12.5 can render as 12,5, so a reader must parse with the same culture.
            target.Value = System.Convert.ToString(container.DataItem("ARN_REFUND"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvAR_SLNO for the AR_SLNO column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control248() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvAR_SLNO"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control248
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies AR_SLNO into the field.
        ''' </summary>
        Public Sub __DataBinding__control248(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("AR_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvARC_ENT for the ARC_ENT column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control249() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvARC_ENT"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control249
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies ARC_ENT into the field.
        ''' </summary>
        Public Sub __DataBinding__control249(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ARC_ENT"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvCn_code. Its column, cn_code, is lower case, unlike most of the columns
        ''' above.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control250() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvCn_code"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control250
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies cn_code into the field.
        ''' </summary>
        Public Sub __DataBinding__control250(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("cn_code"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvArc_transfer for the arc_transfer column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control251() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvArc_transfer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control251
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies arc_transfer into the field as text, so a Boolean or numeric flag arrives on
        ''' postback as its string form.
        ''' </summary>
        Public Sub __DataBinding__control251(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("arc_transfer"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdAdvBalance for the balance column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control252() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdAdvBalance"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control252
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies balance into the field.
        ''' </summary>
        Public Sub __DataBinding__control252(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The number is formatted in the current culture, so a value like 1234.5 keeps a
            ' culture-dependent decimal separator. Any arithmetic on the posted value must parse
            ' it back with that culture.
            target.Value = System.Convert.ToString(container.DataItem("balance"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the literal that writes the row's table cells around five bound values in a
        ''' single control, instead of using separate literal and label controls.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control253() As DataBoundLiteralControl
            ' Six static strings and five bound strings. Rendering alternates static 0, bound 0,
            ' static 1, and so on through bound 4 and static 5, so there is always one more static
            ' piece than bound value.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(6, 5)
            ctrl.TemplateControl = Me
            ' Fragment 0 closes the cell that was open before this literal and opens a 15% wide
            ' cell for bound value 0.
            ctrl.SetStaticString(0, "                                                       " & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 15%;"">" & vbCrLf & "                                                        ")
            ' Fragments 1 through 4 each close the previous cell and open a right-aligned 15%
            ' cell, so bound values 1 to 4 fill four right-aligned columns.
            ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                   " & vbCrLf & "                                                    <td style=""width: 15%;"" align=""right"">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 15%;"" align=""right"">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(3, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 15%;"" align=""right"">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(4, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 15%;"" align=""right"">" & vbCrLf & "                                                        ")
            ' Fragment 5 closes the cell of bound value 4 and opens a centred 10% cell that this
            ' literal leaves open. Its content and closing tag come from the markup rendered after
            ' the literal.
            ctrl.SetStaticString(5, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 10%;"" align=""center"">" & vbCrLf & "                                                        ")
            ' The five bound slots hold no text until __DataBind__control253 runs for this item
            ' during data binding.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control253
            Return ctrl
        End Function
    End Class
End Namespace
