Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    '''<summary>
    '''__DataBinding__control61 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control61(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender is the hidden input whose DataBinding event is firing. The cast works because
        ' each matching build method attaches this kind of handler only to an HtmlInputHidden; any
        ' other sender type would throw InvalidCastException.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        ' BindingContainer is the nearest container that supplies the data item. Casting it to
        ' RepeaterItem requires the input to sit inside a Repeater template; placed anywhere else,
        ' the cast throws and binding stops.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' DataItem is typed Object, so the ("CO_CODE") lookup is resolved by late binding at run
        ' time, and a missing column throws instead of giving an empty value. Convert.ToString
        ' turns Nothing and DBNull into an empty string, so a null column renders as value="".
        target.Value = Convert.ToString(Container.DataItem("CO_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control62 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control62() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Each call creates and returns a fresh input, so no two callers share a control instance
        ' or its Value.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ' Setting TemplateControl ties the new control to this page, so any template-relative
        ' resolution it performs uses the page.
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The ID only has to be unique inside its naming container. Inside a RepeaterItem, the
        ' rendered id and name take the item's prefix, so each row's hdLabTopPR_CODE posts back
        ' under a different key.
        ctrl.ID = "hdLabTopPR_CODE"
        ' The handler is attached before the control is returned, so it is already in place when
        ' DataBind reaches the control. Without it, Value would stay empty for every row.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control62)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control62 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Like every binding handler here, this one relies on the sender being the input built by
        ' its paired build method.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        ' The row comes from the control's binding container, not from the page, so each repeater
        ' row binds its own record.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Formatting uses the current thread culture, so a numeric PR_CODE can render differently
        ' per culture. For example, 1234.5 becomes "1234.5" under en-US and "1234,5" under de-DE.
        target.Value = Convert.ToString(Container.DataItem("PR_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control63 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control63() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input that carries CN_CODE for one row. Nothing is added to a parent
        ' here, so the caller decides where the control goes.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Code that looks this control up with FindControl on a RepeaterItem must use exactly
        ' "hdLabTopCN_CODE"; renaming it breaks that lookup silently, returning Nothing.
        ctrl.ID = "hdLabTopCN_CODE"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control63)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control63 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The cast to HtmlInputHidden matches the type the build method creates; changing one
        ' without the other makes binding throw.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A DBNull CN_CODE becomes an empty string rather than the text "DBNull", because DBNull
        ' converts to String.Empty.
        target.Value = Convert.ToString(Container.DataItem("CN_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control64 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control64() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMC_CANUSCODE hidden input. This method only wires the handler; the value is
        ' filled in when data binding runs.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The ID is fixed per template, and uniqueness across rows comes only from the
        ' RepeaterItem naming container, not from the ID itself.
        ctrl.ID = "hdLabTopBMC_CANUSCODE"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control64)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control64 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This runs once per repeater row during DataBind, each time with that row's control as
        ' sender.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The column name is matched against the row's data source at run time. A typo or renamed
        ' column fails only when a row binds, not at compile time.
        target.Value = Convert.ToString(Container.DataItem("BMC_CANUSCODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control65 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control65() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Produces the input for BMC_WESTBILL. The returned control has no value until the
        ' DataBinding handler below runs.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Keep this ID in step with anything reading the posted form field, since the posted name
        ' is built from it.
        ctrl.ID = "hdLabTopBMC_WESTBILL"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control65)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control65 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control65(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender cast and the container cast both throw on a mismatch, so this handler fails
        ' loudly rather than binding a wrong value.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Whatever type BMC_WESTBILL holds is flattened to text here; a Boolean, for example,
        ' becomes "True" or "False".
        target.Value = Convert.ToString(Container.DataItem("BMC_WESTBILL"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control66 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control66() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMC_REMARKS hidden input; the text is copied into it as is during binding.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ctrl.ID = "hdLabTopBMC_REMARKS"
        ' Binding this event is what moves BMC_REMARKS into the page; dropping the handler leaves
        ' the field blank on every row.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control66)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control66 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs for each bound row; the same method is shared by every row's instance of this
        ' control.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The text is stored unchanged in Value. HtmlInputHidden encodes the attribute value when
        ' it renders, so quotes in the remarks do not break the tag.
        target.Value = Convert.ToString(Container.DataItem("BMC_REMARKS"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control67 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control67() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMN_OUTCOLL input; each repeater row gets its own instance through the
        ' container's naming scope.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The rendered client id combines the repeater's prefix with this ID, so client script
        ' must not rely on the bare "hdLabTopBMN_OUTCOLL".
        ctrl.ID = "hdLabTopBMN_OUTCOLL"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control67)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control67 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control67(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If the sender is not the HtmlInputHidden from the paired build method, the cast raises
        ' InvalidCastException.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Under the current culture, a numeric BMN_OUTCOLL keeps its decimal digits but uses the
        ' culture's separator. For example, 250.75 renders as "250,75" under a comma-decimal
        ' culture.
        target.Value = Convert.ToString(Container.DataItem("BMN_OUTCOLL"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control68 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control68() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMC_COLLPRINT hidden input and registers its binding handler before handing
        ' it back.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Changing this ID changes both the posted field name and the FindControl key for each
        ' row.
        ctrl.ID = "hdLabTopBMC_COLLPRINT"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control68)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control68 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control68(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler reads the row through BindingContainer, so it needs the control to stay
        ' directly within the Repeater item template.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Null or DBNull BMC_COLLPRINT yields an empty Value, so readers cannot tell a null column
        ' from an empty string.
        target.Value = Convert.ToString(Container.DataItem("BMC_COLLPRINT"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control69 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control69() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMN_CASH input. Like the other amount fields, its value comes only from
        ' binding.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Each row renders its own copy of this field, kept apart only by the RepeaterItem naming
        ' container.
        ctrl.ID = "hdLabTopBMN_CASH"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control69)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control69 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control69(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This is invoked through the DataBinding event registered in the paired build method, not
        ' called directly.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A numeric BMN_CASH is written using the current culture's number format. Code that
        ' parses the posted value back must use the same culture, or "1,5" and "1.5" will be read
        ' differently.
        target.Value = Convert.ToString(Container.DataItem("BMN_CASH"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control70 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control70() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Produces the BMN_CHEQUE hidden input for a repeater row.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ctrl.ID = "hdLabTopBMN_CHEQUE"
        ' Registering here means any DataBind call that reaches this control, directly or through
        ' its repeater, sets the value.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control70)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control70 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender cast mirrors the build method's control type; a mismatch throws at bind time.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' BMN_CHEQUE is converted with the current culture, so the string form depends on the
        ' thread culture active during binding.
        target.Value = Convert.ToString(Container.DataItem("BMN_CHEQUE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control71 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control71() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMN_CARD input. The value is filled from the row only when data binding
        ' runs.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The posted key for this field is built from this ID plus the repeater item prefix.
        ctrl.ID = "hdLabTopBMN_CARD"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control71)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control71 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control71(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler runs once per row, each time with the row's own input as sender.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A missing BMN_CARD column throws during late binding, while a null value gives an empty
        ' string.
        target.Value = Convert.ToString(Container.DataItem("BMN_CARD"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control72 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control72() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMC_CHQNO hidden input with its binding handler attached.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' FindControl lookups within a RepeaterItem must use this exact ID.
        ctrl.ID = "hdLabTopBMC_CHQNO"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control72)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control72 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control72(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Both casts assume the same layout as the other handlers: an HtmlInputHidden directly
        ' inside a RepeaterItem.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A numeric BMC_CHQNO loses any leading zeros when converted to text, because only string
        ' columns keep their stored form.
        target.Value = Convert.ToString(Container.DataItem("BMC_CHQNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control73 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control73() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMD_EXPDATE input; the stored text is whatever conversion produces at bind
        ' time.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' As with every ID here, uniqueness per row comes from the RepeaterItem container.
        ctrl.ID = "hdLabTopBMD_EXPDATE"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control73)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control73 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This handler follows the same sender and container cast rules as its siblings.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' If BMD_EXPDATE is a DateTime, Convert.ToString uses the current culture's general
        ' pattern, so the layout and separators change with the thread culture. Any parsing of
        ' this value must expect that culture's format.
        target.Value = Convert.ToString(Container.DataItem("BMD_EXPDATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control74 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control74() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMC_CARDNO hidden input for one row.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' This ID becomes part of the rendered name attribute, so renaming it changes the posted
        ' key.
        ctrl.ID = "hdLabTopBMC_CARDNO"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control74)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control74 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control74(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender cast works only because the paired build method wired this handler to an
        ' HtmlInputHidden.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The hidden value is sent to the browser as plain text in the page markup.
        target.Value = Convert.ToString(Container.DataItem("BMC_CARDNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control75 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control75() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMC_CARDNAME input and attaches its binding handler.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The ID must stay stable for any FindControl or form-key lookup on each row.
        ctrl.ID = "hdLabTopBMC_CARDNAME"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control75)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control75 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control75(ByVal sender As Object, ByVal e As System.EventArgs)
        ' It runs per row during DataBind; the container cast fails if the control is moved out of
        ' the Repeater template.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A null BMC_CARDNAME gives an empty string; other values keep their text as is.
        target.Value = Convert.ToString(Container.DataItem("BMC_CARDNAME"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control76 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control76() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMC_SAMPLENO hidden input.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Row separation depends on the RepeaterItem naming container, not on this fixed ID.
        ctrl.ID = "hdLabTopBMC_SAMPLENO"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control76)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control76 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This handler is shared by every row's copy of the control.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Numeric sample numbers are formatted with the current culture; integer values render
        ' without separators, so 1042 stays "1042".
        target.Value = Convert.ToString(Container.DataItem("BMC_SAMPLENO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control77 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control77() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMC_PTCODE input for a row.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Renaming this ID changes both its FindControl key and its posted form key.
        ctrl.ID = "hdLabTopBMC_PTCODE"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control77)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control77 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be the HtmlInputHidden built by the paired method, or the cast throws.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' BMC_PTCODE is looked up by late binding, so a missing column fails only when a row
        ' binds.
        target.Value = Convert.ToString(Container.DataItem("BMC_PTCODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control78 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control78() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMC_CONVSLNO hidden input and wires its binding handler.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Like the other IDs here, it is unique per row only through the repeater item prefix.
        ctrl.ID = "hdLabTopBMC_CONVSLNO"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control78)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control78 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Both the sender and BindingContainer casts must succeed before any value is read.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A DBNull BMC_CONVSLNO becomes an empty string, the same result as an empty text column.
        target.Value = Convert.ToString(Container.DataItem("BMC_CONVSLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control79 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control79() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMC_NATIONALITY input.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The rendered name and id are this ID combined with the RepeaterItem prefix.
        ctrl.ID = "hdLabTopBMC_NATIONALITY"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control79)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control79 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs once per bound row with that row's control as sender.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A non-string BMC_NATIONALITY is converted with the current culture before being stored.
        target.Value = Convert.ToString(Container.DataItem("BMC_NATIONALITY"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control80 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control80() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMC_INHOUSE hidden input for one row.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Any code reading this field per row must use this exact ID.
        ctrl.ID = "hdLabTopBMC_INHOUSE"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control80)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control80 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control80(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The container cast ties this handler to controls placed directly inside a RepeaterItem.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A Boolean BMC_INHOUSE renders as "True" or "False", and a number renders in the current
        ' culture.
        target.Value = Convert.ToString(Container.DataItem("BMC_INHOUSE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control81 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control81() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the BMC_MOBILENO input; its value is set during binding.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' Each row's copy is kept apart by the RepeaterItem naming container.
        ctrl.ID = "hdLabTopBMC_MOBILENO"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control81)
        Return ctrl
    End Function

    '''<summary>
    '''__DataBinding__control81 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Uses the same cast rules as the other handlers; a wrong sender or container throws.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A numeric BMC_MOBILENO loses leading zeros in conversion, while a string column keeps
        ' them.
        target.Value = Convert.ToString(Container.DataItem("BMC_MOBILENO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control82 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control82() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the BMN_TOTTAX hidden input, following the same pattern as the other build
        ' methods.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' As with the others, the per-row key is this ID plus the repeater item prefix.
        ctrl.ID = "hdLabTopBMN_TOTTAX"
        ' This attaches the DataBinding event to __DataBinding__control82 before the control is
        ' returned, so the handler is in place once DataBind reaches it.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control82)
        Return ctrl
    End Function

End Class
End Namespace
