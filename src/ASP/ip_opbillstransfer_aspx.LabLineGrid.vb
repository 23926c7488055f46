Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Math
Imports System.Web.Script.Serialization
Imports System.Web.Configuration

Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' The builder runs again for every row the repeater creates, so each bill row gets its own
    ''' hdBmcDoCode instance. The field stays empty until the row's DataBinding event fires, which
    ''' happens only when the repeater is bound to data, not when the template is instantiated.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdBmcDoCode"
        ' The handler is attached before the field is returned and added to the row, so it is in
        ' place by the time the repeater binds the item. The field and the handler go away
        ' together with the row.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control102
        Return __ctrl
    End Function

    ''' <summary>
    ''' Reads bmc_do_code from the row by name through late binding on DataItem. A name the bound
    ''' source does not supply fails only at bind time, never at compile time, so renaming a query
    ''' column means changing the string here too.
    ''' </summary>
    Public Sub __DataBinding__control102(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        ' DataItem is filled only while the repeater binds from a data source. Items rebuilt from
        ' view state on a postback carry no data item, so binding such an item directly would
        ' reach the lookup below with nothing to index.
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' Convert.ToString with the current culture turns a number into text in the request
        ' culture and turns a null or DBNull into an empty string. The HiddenField then renders
        ' that string as its value attribute and posts it back unchanged unless script edits it.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("bmc_do_code"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdBdnRefund"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control103
        Return __ctrl
    End Function

    ''' <summary>
    ''' BDN_REFUND is a different column from BDN_REFUNDOP, which control124 displays and hdRefundOp
    ''' stores. The two fields are filled independently and may hold different values for the same
    ''' row.
    ''' </summary>
    Public Sub __DataBinding__control103(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BDN_REFUND"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control104() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' Like the other row fields, hdPkCode takes its value only from the row's data. Nothing in
        ' this builder sets a default, so an unbound row posts an empty value.
        __ctrl.ID = "hdPkCode"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control104
        Return __ctrl
    End Function

    Public Sub __DataBinding__control104(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' PK_CODE is copied raw with no formatting. A numeric key therefore keeps whatever text
        ' the current culture gives it.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("PK_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdBmcPatient is one of the unrendered per-row values in the first cell of each bill row.
        ' No displayed column shows BMC_PATIENT.
        __ctrl.ID = "hdBmcPatient"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control105
        Return __ctrl
    End Function

    Public Sub __DataBinding__control105(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMC_PATIENT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdBmcCaCr holds BMC_CACR for this grid's rows. The pharmacy template fills its own
        ' hdPharmTopBMC_CACR from the same column name, but from its own repeater's rows.
        __ctrl.ID = "hdBmcCaCr"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control106
        Return __ctrl
    End Function

    Public Sub __DataBinding__control106(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMC_CACR"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' BDC_TAXCODE is stored as a hidden per-row value and is never shown in a cell of this
        ' row.
        __ctrl.ID = "hdBdcTaxCode"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control107
        Return __ctrl
    End Function

    Public Sub __DataBinding__control107(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BDC_TAXCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control108() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdBdnTaxPer"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control108
        Return __ctrl
    End Function

    ''' <summary>
    ''' Stores BDN_TAXPER unrounded, while control124 shows the same column with two decimals. A
    ''' value of 5 gives "5" here and "5.00" on screen.
    ''' </summary>
    Public Sub __DataBinding__control108(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BDN_TAXPER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' The ID reads hdDdnTaxAmount but the handler fills it from BDN_TOTTAX. That is the same
        ' column shown in bound slot 1 of control124, kept here without rounding.
        __ctrl.ID = "hdDdnTaxAmount"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control109
        Return __ctrl
    End Function

    Public Sub __DataBinding__control109(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BDN_TOTTAX"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As DataBoundLiteralControl
        ' Two static strings around one bound string. Static 0 closes the first cell, which holds
        ' all the hidden fields added before this control, and opens a 5% right-aligned cell.
        ' Static 1 is only whitespace, after which hdPdnQty follows inside that same cell.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:5%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control110
        Return __ctrl
    End Function

    ''' <summary>
    ''' Writes PDN_QTY into the quantity cell. hidDecimalcount is a single page-level field rather
    ''' than a per-row value, so every row in one bind uses the same precision, and its value must
    ''' already be set when DataBind runs.
    ''' </summary>
    Public Sub __DataBind__control110(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' With hidDecimalcount "3", a PDN_QTY of 2 shows as "2.000"; with "2" it shows "2.00". The
        ' f specifier adds no group separators, so 1234.5 becomes "1234.50". A DBNull or a string
        ' value cannot take the format, so the cell shows an empty string or the raw text.
        target.SetDataBoundString(0, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("PDN_QTY")), String.Format("{0:f2}", Container.DataItem("PDN_QTY"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdPdnQty sits after the formatted quantity in the same cell and keeps the raw PDN_QTY.
        ' Script that reads it gets the full value rather than the rounded text.
        __ctrl.ID = "hdPdnQty"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control111
        Return __ctrl
    End Function

    Public Sub __DataBinding__control111(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("PDN_QTY"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As DataBoundLiteralControl
        ' Static 0 closes the quantity cell and opens an 8% cell for the rate. The hdPdnRate field
        ' added after this control lands in that rate cell.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:8%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control112
        Return __ctrl
    End Function

    Public Sub __DataBind__control112(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' PDN_RATE follows the same page-wide two-or-three-decimal rule as quantity. For example,
        ' 7.1 shows as "7.100" when hidDecimalcount is 3 and as "7.10" otherwise.
        target.SetDataBoundString(0, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("PDN_RATE")), String.Format("{0:f2}", Container.DataItem("PDN_RATE"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdPdnRate keeps the unformatted PDN_RATE next to the rate shown in the cell.
        __ctrl.ID = "hdPdnRate"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control113
        Return __ctrl
    End Function

    Public Sub __DataBinding__control113(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("PDN_RATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As DataBoundLiteralControl
        ' Opens a narrower 6% cell for the discount percent. Unlike the neighbouring cells, its
        ' style omits the trailing semicolon, which has no effect on the rendered style.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:6%;text-align:right"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control114
        Return __ctrl
    End Function

    ''' <summary>
    ''' The discount percent ignores hidDecimalcount and never reads it, so this cell cannot fail on
    ''' a non-numeric decimal setting.
    ''' </summary>
    Public Sub __DataBind__control114(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' BMN_DISPER is always formatted with two decimals, so 12.3 shows as "12.30" even when the
        ' money columns use three.
        target.SetDataBoundString(0, Convert.ToString(String.Format("{0:f2}", Container.DataItem("BMN_DISPER")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdDisper keeps the raw BMN_DISPER beside the two-decimal display, so 12.3 stays "12.3"
        ' in the posted value.
        __ctrl.ID = "hdDisper"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control115
        Return __ctrl
    End Function

    Public Sub __DataBinding__control115(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMN_DISPER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As DataBoundLiteralControl
        ' Opens the 8% discount-amount cell. The hdDisAmnt field that follows lands inside it.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:8%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control116
        Return __ctrl
    End Function

    ''' <summary>
    ''' BMN_DISAMT uses the page-wide precision: 3.5 shows as "3.500" when hidDecimalcount is 3 and
    ''' as "3.50" for any other number.
    ''' </summary>
    Public Sub __DataBind__control116(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BMN_DISAMT")), String.Format("{0:f2}", Container.DataItem("BMN_DISAMT"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdDisAmnt stores the raw BMN_DISAMT for the row.
        __ctrl.ID = "hdDisAmnt"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control117
        Return __ctrl
    End Function

    Public Sub __DataBinding__control117(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMN_DISAMT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As DataBoundLiteralControl
        ' Opens the 8% net cell. Its static strings are identical to those of control116, so only
        ' the bound value differs between the two columns.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:8%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control118
        Return __ctrl
    End Function

    ''' <summary>
    ''' Reads the column named "net" in lower case, while the other columns are upper case. The name
    ''' must match what the bound source supplies.
    ''' </summary>
    Public Sub __DataBind__control118(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' For example, a net of 150 shows as "150.000" or "150.00" depending on hidDecimalcount. A
        ' DBNull net leaves the cell empty.
        target.SetDataBoundString(0, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("net")), String.Format("{0:f2}", Container.DataItem("net"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdNet keeps the raw net value for the row, next to the rounded display.
        __ctrl.ID = "hdNet"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control119
        Return __ctrl
    End Function

    Public Sub __DataBinding__control119(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("net"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As DataBoundLiteralControl
        ' Opens the 8% cell for RPN_COPAYMENTPER. The hdCoPayPer field that follows lands inside
        ' it.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:8%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control120
        Return __ctrl
    End Function

    ''' <summary>
    ''' The copayment percent, like the tax and discount percents, is fixed at two decimals: 20
    ''' shows as "20.00".
    ''' </summary>
    Public Sub __DataBind__control120(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(String.Format("{0:f2}", Container.DataItem("RPN_COPAYMENTPER")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdCoPayPer stores RPN_COPAYMENTPER unformatted, so 20 posts back as "20".
        __ctrl.ID = "hdCoPayPer"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control121
        Return __ctrl
    End Function

    Public Sub __DataBinding__control121(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("RPN_COPAYMENTPER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As DataBoundLiteralControl
        ' Opens the 8% copay-value cell that control122 fills and hdCopayVal then joins.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width:8%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control122
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the copay cell, rounded to two or three decimals by the page setting. The value comes
    ''' from the current repeater row.
    ''' </summary>
    Public Sub __DataBind__control122(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' The cast holds only while this control sits inside a Repeater item template. Moved
        ' elsewhere, BindingContainer is not a RepeaterItem and the cast throws.
        Container = CType(target.BindingContainer, RepeaterItem)
        ' hidDecimalcount must hold a number, because CDbl throws on an empty or non-numeric value
        ' and the whole row bind fails. Only exactly 3 gives three decimals; 2, 0 or 4 all fall to
        ' two. IIf evaluates both Format calls before choosing, so both run for every row.
        target.SetDataBoundString(0, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("copayval")), String.Format("{0:f2}", Container.DataItem("copayval"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As HiddenField
        ' The HiddenField is created fresh for each row, so its view state is separate for every
        ' row.
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' The same ID repeats in every row. Each RepeaterItem is a naming container, so rendered
        ' names stay unique, and server code must look the field up per item.
        __ctrl.ID = "hdCopayVal"
        ' The value is taken when the row data binds. Before DataBind, or on a postback without
        ' it, the field holds only what view state restored.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control123
        Return __ctrl
    End Function

    Public Sub __DataBinding__control123(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' The hidden copy keeps the unrounded copay, so script reading it sees 12.5 where the cell
        ' shows 12.500 or 12.50. Convert.ToString uses the current culture, so the decimal
        ' separator follows it, as in "12,5" under a comma culture.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("copayval"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control124() As DataBoundLiteralControl
        ' The control renders static 0, bound 0, static 1, bound 1, static 2, bound 2, static 3. A
        ' new column needs both counts raised and the handler's indexes kept in step.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
        __ctrl.TemplateControl = Me
        ' Static 0 carries an extra blank line, which HTML collapses. It closes the copay cell
        ' that holds hdCopayVal and opens the first 7% cell, for the tax percent.
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & vbCrLf & "                                                       <td style=""width: 7%; text-align: right;"">" & vbCrLf & "                                                        ")
        ' Static 1 closes the tax-percent cell and opens the second 7% cell, the one bound slot 1
        ' fills.
        __ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 7%; text-align: right;"">" & vbCrLf & "                                                        ")
        ' Static 2 opens the 8% cell for bound slot 2. Static 3 follows that slot, so hdRefundOp
        ' lands in the same cell.
        __ctrl.SetStaticString(2, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  style=""width:8%;text-align: right;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(3, vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control124
        Return __ctrl
    End Function

    ''' <summary>
    ''' All three slots are set in one handler from the same DataItem, so the tax percent,
    ''' BDN_TOTTAX and BDN_REFUNDOP columns of a row always come from the same record.
    ''' </summary>
    Public Sub __DataBind__control124(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' Tax percent is always two decimals, whatever hidDecimalcount says. For example, 5 shows
        ' as 5.00.
        target.SetDataBoundString(0, Convert.ToString(String.Format("{0:f2}", Container.DataItem("BDN_TAXPER")), CultureInfo.CurrentCulture))
        ' Bound slot 1 lands in the first 7% cell and slot 2 in the second, so swapping these
        ' indexes swaps the tax total and refund columns.
        target.SetDataBoundString(1, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BDN_TOTTAX")), String.Format("{0:f2}", Container.DataItem("BDN_TOTTAX"))), CultureInfo.CurrentCulture))
        ' BDN_REFUNDOP follows the page-wide precision. A value of 0 shows as "0.000" or "0.00"
        ' rather than an empty cell, while DBNull shows nothing.
        target.SetDataBoundString(2, Convert.ToString(IIf(CDbl(hidDecimalcount.Value) = 3, String.Format("{0:f3}", Container.DataItem("BDN_REFUNDOP")), String.Format("{0:f2}", Container.DataItem("BDN_REFUNDOP"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control125() As HiddenField
        Dim __ctrl As HiddenField = New HiddenField()
        __ctrl.TemplateControl = Me
        ' hdRefundOp follows the refund text in the last 8% cell, so it is the final hidden field
        ' of the row.
        __ctrl.ID = "hdRefundOp"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control125
        Return __ctrl
    End Function

    Public Sub __DataBinding__control125(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HiddenField = CType(sender, HiddenField)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' Like the copay field, this keeps the raw refund value rather than the rounded text shown
        ' in the cell.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BDN_REFUNDOP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As DataBoundLiteralControl
        ' This is the row's last column, an 8% centred cell for the insurance marker. Static 1
        ' then closes the cell, the row and the item's wrapper.
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  style=""width:8%;text-align: center;"">" & vbCrLf & "                                                          ")
        ' Each item closes its own row and body wrapper here, matching the tags it opens in its
        ' first literal. The footer closes the table, so these tags must stay paired with that
        ' markup.
        __ctrl.SetStaticString(1, "                                                         " & vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </body>" & vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control126
        Return __ctrl
    End Function

    ''' <summary>
    ''' The marker is HTML written straight into the cell. Changing the icon or its tooltip means
    ''' editing the string in this handler, not a separate template.
    ''' </summary>
    Public Sub __DataBind__control126(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' Only a scheme of exactly "N" leaves the cell empty. Any other value, including blank,
        ' shows the insured umbrella icon.
        target.SetDataBoundString(0, Convert.ToString(IIf(Container.DataItem("RPC_SCHEME") = "N", "", "<img src='../Img/Umbrella.png' alt='' title='Insured' class='' style='padding: 0px;cursor: pointer;'>"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds one bill row of rptLabbottom. Children render in the order they are added, so this
    ''' sequence is the row's column order, with each hidden field inside the cell that precedes it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control90(ByVal __ctrl As Control)
        ' ctrl91 is built at declaration, ahead of all the other children, because it supplies the
        ' opening markup that every later control in the row sits inside.
        Dim ctrl91 As DataBoundLiteralControl = Me.__BuildControl__control91()
        Dim ctrl92, ctrl93, ctrl94, ctrl95, ctrl96, ctrl97, ctrl98, ctrl99, ctrl100, ctrl101, ctrl102, ctrl103, ctrl104, ctrl105, ctrl106, ctrl107, ctrl108, ctrl109 As HiddenField
        Dim ctrl110, ctrl112, ctrl114, ctrl116, ctrl118, ctrl120, ctrl122, ctrl124, ctrl126 As DataBoundLiteralControl
        Dim ctrl111, ctrl113, ctrl115, ctrl117, ctrl119, ctrl121, ctrl123, ctrl125 As HiddenField
        Dim parser As IParserAccessor = __ctrl
        ' The opening literal goes first, so the hidden fields that follow fall inside the row's
        ' first cell.
        parser.AddParsedSubObject(ctrl91)
        ' ctrl92 through ctrl109 are eighteen hidden fields added back to back into the row's
        ' first cell. Only whitespace literals separate them, so they add no visible text to that
        ' cell.
        ctrl92 = Me.__BuildControl__control92()
        parser.AddParsedSubObject(ctrl92)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        ctrl93 = Me.__BuildControl__control93()
        parser.AddParsedSubObject(ctrl93)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl94 = Me.__BuildControl__control94()
        parser.AddParsedSubObject(ctrl94)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl95 = Me.__BuildControl__control95()
        parser.AddParsedSubObject(ctrl95)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl96 = Me.__BuildControl__control96()
        parser.AddParsedSubObject(ctrl96)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl97 = Me.__BuildControl__control97()
        parser.AddParsedSubObject(ctrl97)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl98 = Me.__BuildControl__control98()
        parser.AddParsedSubObject(ctrl98)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl99 = Me.__BuildControl__control99()
        parser.AddParsedSubObject(ctrl99)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl100 = Me.__BuildControl__control100()
        parser.AddParsedSubObject(ctrl100)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl101 = Me.__BuildControl__control101()
        parser.AddParsedSubObject(ctrl101)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl102 = Me.__BuildControl__control102()
        parser.AddParsedSubObject(ctrl102)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl103 = Me.__BuildControl__control103()
        parser.AddParsedSubObject(ctrl103)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl104 = Me.__BuildControl__control104()
        parser.AddParsedSubObject(ctrl104)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl105 = Me.__BuildControl__control105()
        parser.AddParsedSubObject(ctrl105)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        ctrl106 = Me.__BuildControl__control106()
        parser.AddParsedSubObject(ctrl106)
        ' This separator is longer than the others but is still only line breaks and spaces, so it
        ' does not change the layout.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                           " & vbCrLf & "                                                        "))
        ctrl107 = Me.__BuildControl__control107()
        parser.AddParsedSubObject(ctrl107)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        ctrl108 = Me.__BuildControl__control108()
        parser.AddParsedSubObject(ctrl108)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        ctrl109 = Me.__BuildControl__control109()
        parser.AddParsedSubObject(ctrl109)
        ' From here, literals and hidden fields alternate. Each literal closes one cell and opens
        ' the next, and the hidden field after it sits in that new cell.
        ctrl110 = Me.__BuildControl__control110()
        ' From control110 on, the order is fixed in pairs: display literal, then its hidden field.
        ' Inserting a column means adding a matching pair here and adjusting the neighbouring
        ' literal's opening tag.
        parser.AddParsedSubObject(ctrl110)
        ctrl111 = Me.__BuildControl__control111()
        parser.AddParsedSubObject(ctrl111)
        ctrl112 = Me.__BuildControl__control112()
        parser.AddParsedSubObject(ctrl112)
        ctrl113 = Me.__BuildControl__control113()
        parser.AddParsedSubObject(ctrl113)
        ctrl114 = Me.__BuildControl__control114()
        parser.AddParsedSubObject(ctrl114)
        ctrl115 = Me.__BuildControl__control115()
        parser.AddParsedSubObject(ctrl115)
        ctrl116 = Me.__BuildControl__control116()
        parser.AddParsedSubObject(ctrl116)
        ctrl117 = Me.__BuildControl__control117()
        parser.AddParsedSubObject(ctrl117)
        ctrl118 = Me.__BuildControl__control118()
        parser.AddParsedSubObject(ctrl118)
        ctrl119 = Me.__BuildControl__control119()
        parser.AddParsedSubObject(ctrl119)
        ctrl120 = Me.__BuildControl__control120()
        parser.AddParsedSubObject(ctrl120)
        ctrl121 = Me.__BuildControl__control121()
        parser.AddParsedSubObject(ctrl121)
        ctrl122 = Me.__BuildControl__control122()
        parser.AddParsedSubObject(ctrl122)
        ctrl123 = Me.__BuildControl__control123()
        parser.AddParsedSubObject(ctrl123)
        ' control124 supplies three cells at once, so only one hidden field, hdRefundOp, follows
        ' it, rather than one field per cell.
        ctrl124 = Me.__BuildControl__control124()
        parser.AddParsedSubObject(ctrl124)
        ctrl125 = Me.__BuildControl__control125()
        parser.AddParsedSubObject(ctrl125)
        ' control126 is added last and has no hidden field after it, because its second static
        ' string ends the row.
        ctrl126 = Me.__BuildControl__control126()
        parser.AddParsedSubObject(ctrl126)
    End Sub

    ''' <summary>
    ''' Footer builder for rptLabbottom. It holds one static literal with no bound content, so it
    ''' renders the same text on every bind, including when there are no data rows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control127(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
    End Sub

    ''' <summary>
    ''' Creates the bill-line repeater and stores it in rptLabbottom, so page code binding that
    ''' field drives this instance.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlrptLabbottom() As Repeater
        Dim __ctrl As Repeater = New Repeater()
        ' The page field is assigned before any template or ID is set, so code-behind that binds
        ' rptLabbottom reaches this instance and not a copy.
        Me.rptLabbottom = __ctrl
        __ctrl.TemplateControl = Me
        ' The header, item and footer builders run when the repeater instantiates its templates,
        ' and the item builder runs once per data row.
        __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control89))
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control90))
        __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control127))
        ' The ID is set after the templates are attached. Row controls take their rendered names
        ' under this ID and their item, which is how hdCopayVal and the other fields stay distinct
        ' from row to row.
        __ctrl.ID = "rptLabbottom"
        Return __ctrl
    End Function

    ''' <summary>
    ''' A template made of a single static block from the resource. It has no bound values and no
    ''' child controls, so every instance renders identical markup.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control128(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' This literal comes from the page's resource block. The two numbers are an offset and a
        ' length into that block and must match it.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28122, 3301, True))
    End Sub

    ''' <summary>
    ''' First literal of a bill-number row template. The hdPharmTop hidden fields built below are
    ''' bound per row in the same way as the lab fields above.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        ' The item opens a body and row wrapper of its own before the first cell, so every bound
        ' row is wrapped separately.
        __ctrl.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 5%; text-align: left;"">" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & vbCrLf & "                                                        ")
        ' The bound slot sits between the opening cell markup and a whitespace tail. Whatever
        ' controls the template adds next follow inside that same 5% cell.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control130
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the first cell with BM_NO. Nothing is rounded here; the value is only converted to
    ''' text in the current culture.
    ''' </summary>
    Public Sub __DataBind__control130(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' The bill number is written as plain text into the first 5% cell.
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("BM_NO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As HtmlInputHidden
        ' These fields are HtmlInputHidden rather than HiddenField, so server code reads them
        ' through Value on an HTML control, and they render as plain hidden inputs.
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        ' The type attribute is set before the ID and before binding, so each rendered input
        ' carries type="hidden" in its attribute list.
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The hdPharmTop fields carry per-row keys for script or postback code. They are never
        ' shown, and each reads its column unformatted.
        __ctrl.ID = "hdPharmTopBMC_CACR"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control131
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hdPharmTopBMC_CACR from the current pharmacy row. The lookup by name fails at bind
    ''' time if that row's source lacks BMC_CACR.
    ''' </summary>
    Public Sub __DataBinding__control131(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' A DBNull column becomes an empty string here, so script cannot tell a null from an empty
        ' value.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMC_CACR"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control132() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdPharmTopBMC_IPOP holds BMC_IPOP for the row. Like the other hdPharmTop fields, it has
        ' no matching display cell in the code here.
        __ctrl.ID = "hdPharmTopBMC_IPOP"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control132
        Return __ctrl
    End Function

    Public Sub __DataBinding__control132(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' The value is stored as culture-converted text, so a numeric BMC_IPOP arrives in the
        ' request culture's format.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMC_IPOP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control133() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdPharmTopPT_NO repeats in every pharmacy row. Each row's naming container keeps the
        ' rendered names apart, so script must pick the input for the row it is working on.
        __ctrl.ID = "hdPharmTopPT_NO"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control133
        Return __ctrl
    End Function

    Public Sub __DataBinding__control133(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' PT_NO is copied verbatim. A DBNull becomes an empty value, the same as for the other
        ' fields.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("PT_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control134() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdPharmTopSA_CODE takes SA_CODE from the same row as the other hdPharmTop fields, so all
        ' of them describe one bill line.
        __ctrl.ID = "hdPharmTopSA_CODE"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control134
        Return __ctrl
    End Function

    Public Sub __DataBinding__control134(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' As with the other fields, the value is set only during a bind. A postback that does not
        ' rebind keeps what view state restored.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("SA_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control135() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdPharmTopHOC_PTNAME holds HOC_PTNAME in a hidden input rather than in a visible cell.
        __ctrl.ID = "hdPharmTopHOC_PTNAME"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control135
        Return __ctrl
    End Function

    Public Sub __DataBinding__control135(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' The text goes into the input's value attribute as is. Any later use of it in markup
        ' relies on the code that reads it back.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("HOC_PTNAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control136() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdPharmTopDO_CODE carries DO_CODE for the row, alongside the other per-row keys.
        __ctrl.ID = "hdPharmTopDO_CODE"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control136
        Return __ctrl
    End Function

    Public Sub __DataBinding__control136(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' DO_CODE is a different column name from bmc_do_code, which hdBmcDoCode reads in the lab
        ' template. The two are filled from their own rows.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("DO_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control137() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdPharmTopCU_CODE holds CU_CODE for the row.
        __ctrl.ID = "hdPharmTopCU_CODE"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control137
        Return __ctrl
    End Function

    Public Sub __DataBinding__control137(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' CU_CODE is copied unformatted, with DBNull turned into an empty string.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("CU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control138() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The discount percent is stored raw, without the two-decimal rounding the tax percent
        ' gets on screen.
        __ctrl.ID = "hdPharmTopBMN_DISPER"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control138
        Return __ctrl
    End Function

    ''' <summary>
    ''' Last hdPharmTop field bound here. It reads BMN_DISPER, the same column the lab template
    ''' shows with two decimals in control114 and stores raw in hdDisper.
    ''' </summary>
    Public Sub __DataBinding__control138(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        ' For example, a BMN_DISPER of 10 is stored as "10", not "10.00", so script comparing it
        ' with the displayed cell must allow for the different text.
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("BMN_DISPER"), CultureInfo.CurrentCulture)
    End Sub

End Class
End Namespace
