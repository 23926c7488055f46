' Builds hidden input fields for the rows of a repeater and fills each one from a column of that
' row's data item. Each __BuildControl__controlNN function creates one HtmlInputHidden with a
' fixed ID and attaches the __DataBinding__controlNN handler with the same number. When data
' binding reaches the field, that handler reads one named column from the enclosing RepeaterItem's
' DataItem and writes it into the field's Value as culture-formatted text. In each pair the ID and
' the column name share a suffix, so hdLabTopBMD_EDDATE carries BMD_EDDATE. The fields get data
' values only when the repeater is bound; a postback that skips binding keeps whatever value the
' form posted back.
Imports System.Web.UI
Imports System.Web.UI.WebControls


Namespace ASP
Partial Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Fills the hidden field with the row's SC_APPLICABLE column. sender is the field itself, so
    ''' it is cast back to HtmlInputHidden. Its BindingContainer is the RepeaterItem the field was
    ''' created in, which is why each row reads its own DataItem rather than a shared one.
    ''' </summary>
    Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If the field is placed outside a RepeaterItem, CType throws InvalidCastException, and a
        ' Nothing container fails on the next line. The field must therefore stay inside the
        ' repeater's item template.
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' DataItem is typed Object, so the string indexer is resolved late bound and the row
        ' object must expose a string-keyed default property. Convert.ToString returns an empty
        ' string for Nothing or DBNull, so a null column becomes an empty value instead of an
        ' error. Any other value is formatted with the request thread's current culture.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("SC_APPLICABLE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates a new hidden field for BMD_EDDATE on each call, so every repeater row gets its own
    ''' control and its own handler subscription. DebuggerNonUserCode makes the debugger step over
    ''' this builder, while the binding handler carries no such attribute and can be stepped into.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ' A new instance per call matters: if one control were shared between rows, every row
        ' would bind into the same Value.
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ' Makes this page the field's template owner, so members that resolve against the owning
        ' template, such as relative URL resolution, use this page.
        __ctrl.TemplateControl = Me
        ' Sets type=hidden through IAttributeAccessor, the same route that attributes written in
        ' markup take, so it is rendered along with the control's other attributes.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' RepeaterItem is a naming container, so this fixed ID repeats in every row without
        ' clashing. The rendered client ID gains a per-row prefix, so client script must locate
        ' the field by that combined ID or by searching within the row.
        __ctrl.ID = "hdLabTopBMD_EDDATE"
        ' The handler runs only when DataBind reaches this field. Without this subscription the
        ' field would render with no value taken from the data.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control41)

        __BuildControl__control41 = __ctrl
    End Function

    ''' <summary>
    ''' Writes BMD_EDDATE into the field. A DateTime column is formatted with the culture's general
    ''' pattern. Under en-US the month comes first and the time uses a 12-hour clock; under en-GB
    ''' the day comes first and the time uses a 24-hour clock. Any code that parses this value later
    ''' must use the same culture.
    ''' </summary>
    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The column name is looked up only at bind time, so a misspelled or absent BMD_EDDATE
        ' fails when the row binds, not when the page compiles.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMD_EDDATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Built the same way as the other builders; only the ID hdLabTopBMN_CREDIT and the paired
    ''' handler differ. The ID and the column name are kept in step by hand, so renaming one without
    ''' the other silently breaks the pairing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMN_CREDIT"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control42)

        __BuildControl__control42 = __ctrl
    End Function

    ''' <summary>
    ''' Copies BMN_CREDIT into its field when the row binds.
    ''' </summary>
    Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' If BMN_CREDIT holds the Decimal 1500.75, it is written as "1500.75" under en-US and
        ' "1500,75" under de-DE. A reader that parses with the invariant culture would misread the
        ' second form.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMN_CREDIT"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The type attribute, ID and handler are all set before the control is returned, so the
    ''' handler is already attached before any DataBind on the row can fire.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMC_TRANSFER"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control43)

        __BuildControl__control43 = __ctrl
    End Function

    ''' <summary>
    ''' Copies BMC_TRANSFER into its field when the row binds.
    ''' </summary>
    Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' If BMC_TRANSFER holds a Boolean, it renders as "True" or "False" whatever the culture,
        ' because Boolean formatting ignores the provider.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMC_TRANSFER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BD_NO; it has the same shape as the others, and only the ID and
    ''' the handler reference vary.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBD_NO"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control44)

        __BuildControl__control44 = __ctrl
    End Function

    Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' An integer in BD_NO is formatted with the "G" format, which uses no group separators, so
        ' 12345 stays "12345" in every culture. Only the negative sign comes from the culture.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BD_NO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for RC_CODE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopRC_CODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control45)

        __BuildControl__control45 = __ctrl
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' If RC_CODE holds a string, it passes through unchanged and the culture argument has no
        ' effect.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("RC_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for CU_CODE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopCU_CODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control46)

        __BuildControl__control46 = __ctrl
    End Function

    ''' <summary>
    ''' Reads CU_CODE through the field's own container rather than any page-level state, which
    ''' keeps rows independent however many items the repeater holds.
    ''' </summary>
    Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("CU_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for DO_CODE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopDO_CODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control47)

        __BuildControl__control47 = __ctrl
    End Function

    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' DO_CODE is copied as text. The result is never trimmed or validated here, so any
        ' surrounding spaces in the data reach the browser unchanged.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("DO_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for PTN_YEARAGE, the first of three separately bound age columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopPTN_YEARAGE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control48)

        __BuildControl__control48 = __ctrl
    End Function

    Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' PTN_YEARAGE, PTN_MONTHAGE and PTN_DAYAGE are bound into three separate fields, and
        ' nothing here combines them. A value of 0 becomes "0", while a null becomes empty, so
        ' readers can tell a zero from a missing value.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("PTN_YEARAGE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for PTN_MONTHAGE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopPTN_MONTHAGE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control49)

        __BuildControl__control49 = __ctrl
    End Function

    Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies PTN_MONTHAGE with the same null and culture rules as the other fields.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("PTN_MONTHAGE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for PTN_DAYAGE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopPTN_DAYAGE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control50)

        __BuildControl__control50 = __ctrl
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies PTN_DAYAGE. A fractional column type would pick up the culture's decimal
        ' separator; a whole-number type would not.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("PTN_DAYAGE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMC_DOCODE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMC_DOCODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control51)

        __BuildControl__control51 = __ctrl
    End Function

    Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' BMC_DOCODE is read from the same row object as DO_CODE, yet each is bound independently
        ' into its own field.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMC_DOCODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for PK_CODE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopPK_CODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control52)

        __BuildControl__control52 = __ctrl
    End Function

    Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies PK_CODE as formatted text.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("PK_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for PTC_SEX.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopPTC_SEX"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control53)

        __BuildControl__control53 = __ctrl
    End Function

    Public Sub __DataBinding__control53(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' PTC_SEX is copied as stored; no mapping or default is applied, so a null column yields
        ' an empty value.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("PTC_SEX"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMN_ADJPAID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMN_ADJPAID"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control54)

        __BuildControl__control54 = __ctrl
    End Function

    Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' If BMN_ADJPAID is a negative Decimal such as -250.5, it becomes "-250.5" under en-US and
        ' "-250,5" under fr-FR. The sign and separator both come from the current culture.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMN_ADJPAID"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMN_ADJRECV.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMN_ADJRECV"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control55)

        __BuildControl__control55 = __ctrl
    End Function

    Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies BMN_ADJRECV with the same culture-dependent number formatting as BMN_ADJPAID.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMN_ADJRECV"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMN_BALANCE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMN_BALANCE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control56)

        __BuildControl__control56 = __ctrl
    End Function

    Public Sub __DataBinding__control56(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' BMN_BALANCE is copied as stored. It is not derived here from the other amount columns,
        ' so it always matches the data source, not the neighbouring fields.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMN_BALANCE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMN_OUTSTAND.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMN_OUTSTAND"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control57)

        __BuildControl__control57 = __ctrl
    End Function

    Public Sub __DataBinding__control57(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies BMN_OUTSTAND; the Decimal scale is kept, so 10.50 renders as "10.50", not "10.5".
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMN_OUTSTAND"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMC_PATIENT.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMC_PATIENT"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control58)

        __BuildControl__control58 = __ctrl
    End Function

    Public Sub __DataBinding__control58(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies BMC_PATIENT into its field when the row binds.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMC_PATIENT"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for BMN_OUTNETAMT.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopBMN_OUTNETAMT"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control59)

        __BuildControl__control59 = __ctrl
    End Function

    Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies BMN_OUTNETAMT with culture-dependent number formatting.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("BMN_OUTNETAMT"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for RH_CODE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdLabTopRH_CODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control60)

        __BuildControl__control60 = __ctrl
    End Function

    Public Sub __DataBinding__control60(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies RH_CODE into its field when the row binds.
        CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden).Value = Convert.ToString(container.DataItem("RH_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden field for CO_CODE, the last field built here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' The row prefix keeps this ID unique, as with every other field.
        __ctrl.ID = "hdLabTopCO_CODE"
        ' AddressOf requires __DataBinding__control61 to exist in the class with an (Object,
        ' EventArgs) signature; otherwise the class does not compile.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control61)

        __BuildControl__control61 = __ctrl
    End Function

End Class

End Namespace
