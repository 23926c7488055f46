' Builds hidden form inputs, each with a fixed ID and a data-binding handler that copies one
' column of the current repeater row into the input's value. Each builder method creates an input
' and registers its handler, and the handler runs later, when data binding reaches that input and
' reads the row through the input's binding container. A builder must run before binding, because
' that is the only place its handler is attached. Every handler shown formats with the current
' culture, so the hidden values follow the request thread's number and date conventions.
Namespace ASP

    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer

        ''' <summary>
        ''' Returns a new hidden input on every call and caches nothing, so two calls give two
        ''' separate inputs with the same ID. The debugger attribute makes stepping skip this
        ''' builder. The matching handler below lacks the attribute, so a breakpoint there still
        ''' stops.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ' Sets the template owner to this page, so path resolution and handler lookups for the
            ' input go against the page rather than an intermediate template.
            hiddenField.TemplateControl = Me
            ' Writes the type attribute explicitly through the generic attribute interface, so it
            ' sits in the input's attribute collection and does not rely only on the input class.
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID repeats in every row, but a RepeaterItem is a naming container. Each row's
            ' copy therefore renders a distinct client ID prefixed with that item's ID, and client
            ' script that finds these inputs must allow for the prefix.
            hiddenField.ID = "hdLabTopBMN_GROAMT"
            ' This registration is the only thing that links the input to its handler. An input
            ' built any other way keeps an empty value, because a new hidden input reports an
            ' empty string until something assigns it.
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control20
            Return hiddenField
        End Function

        ''' <summary>
        ''' Runs when DataBind reaches the input, usually as part of binding the repeater item that
        ''' holds it. It runs once per row, since each row has its own input.
        ''' </summary>
        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The sender is the input that the matching builder registered, and casting it back
            ' gives access to its Value and its binding container.
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            ' Assumes the nearest binding container is a repeater item. Placed in any other
            ' data-bound template, this cast throws InvalidCastException at bind time.
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' DataItem is typed as Object, so the column lookup by name is late bound against
            ' whatever the repeater's source yields for the row. Convert.ToString turns null or
            ' DBNull into an empty string. It formats numbers with the current culture, so 1234.5
            ' becomes "1234.5" under en-US but "1234,5" under de-DE.
            target.Value = System.Convert.ToString(Container.DataItem("BMN_GROAMT"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Same build-and-register pattern as the builder above. Only the numeric suffix, the ID
        ''' and the column read by the paired handler differ, and the suffix must match the handler
        ''' name used in AddHandler.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID carries BMN_NETAMT, but the paired handler reads a column named NETAMT.
            ' Renaming the source column means editing the handler, and renaming this ID means
            ' updating any client script that looks it up.
            hiddenField.ID = "hdLabTopBMN_NETAMT"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control21
            Return hiddenField
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Reads NETAMT, not BMN_NETAMT, so the row source must expose a column with exactly
            ' this name or the late-bound lookup fails during binding.
            target.Value = System.Convert.ToString(Container.DataItem("NETAMT"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Client code that pairs these inputs row by row relies on this ID sitting beside the
            ' other hdLabTop inputs in the same repeater item.
            hiddenField.ID = "hdLabTopIP_NO"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control22
            Return hiddenField
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' If IP_NO arrives as a string, it is copied unchanged. If it arrives as a number,
            ' Convert.ToString drops any leading zeros, so 00123 stored numerically becomes "123".
            target.Value = System.Convert.ToString(Container.DataItem("IP_NO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMC_FINYEAR. Its value stays empty until the paired handler
            ' runs during binding.
            hiddenField.ID = "hdLabTopBMC_FINYEAR"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control23
            Return hiddenField
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMC_FINYEAR for the row being bound. A DBNull in that column yields an empty
            ' hidden value rather than an error.
            target.Value = System.Convert.ToString(Container.DataItem("BMC_FINYEAR"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMD_CANDATE, following the same order as the other builders:
            ' owner, type, ID, then handler.
            hiddenField.ID = "hdLabTopBMD_CANDATE"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control24
            Return hiddenField
        End Function

        Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' If BMD_CANDATE holds a DateTime, the text follows the current culture's date
            ' pattern. Any code that parses this hidden value must use the same culture to read it
            ' back correctly.
            target.Value = System.Convert.ToString(Container.DataItem("BMD_CANDATE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for DMC_SLNO. The fixed ID lets code find it by name within a
            ' single repeater item.
            hiddenField.ID = "hdLabTopDMC_SLNO"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control25
            Return hiddenField
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies DMC_SLNO as text, so a value of 7 is posted back as the string "7" and must
            ' be parsed again on the server.
            target.Value = System.Convert.ToString(Container.DataItem("DMC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMC_CASHTYPE, attaching the handler that fills it from the row.
            hiddenField.ID = "hdLabTopBMC_CASHTYPE"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control26
            Return hiddenField
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMC_CASHTYPE verbatim for string values. Convert.ToString adds no trimming or
            ' padding.
            target.Value = System.Convert.ToString(Container.DataItem("BMC_CASHTYPE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMC_NAME. A hidden input renders its value into the page
            ' markup, so whatever this column holds becomes visible in the page source.
            hiddenField.ID = "hdLabTopBMC_NAME"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control27
            Return hiddenField
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMC_NAME through the same culture-aware conversion. For a plain string, the
            ' culture has no effect.
            target.Value = System.Convert.ToString(Container.DataItem("BMC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMC_ACCNO, which is also rendered into the page markup once
            ' bound.
            hiddenField.ID = "hdLabTopBMC_ACCNO"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control28
            Return hiddenField
        End Function

        Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMC_ACCNO. If it is stored as a large number, the current culture can still
            ' change its text, for example 1.5E+10 style output for a Double.
            target.Value = System.Convert.ToString(Container.DataItem("BMC_ACCNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMD_CHQDATE, wired to a handler with the same late-bound lookup
            ' as the others.
            hiddenField.ID = "hdLabTopBMD_CHQDATE"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control29
            Return hiddenField
        End Function

        Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMD_CHQDATE with the same culture-dependent formatting described for
            ' BMD_CANDATE, so both date fields must be parsed with the same culture.
            target.Value = System.Convert.ToString(Container.DataItem("BMD_CHQDATE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMC_NO, which gets a distinct client ID per row inside the
            ' repeater.
            hiddenField.ID = "hdLabTopBMC_NO"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control30
            Return hiddenField
        End Function

        Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMC_NO for the row being bound. The cast to RepeaterItem fails if this input
            ' is moved outside the repeater template.
            target.Value = System.Convert.ToString(Container.DataItem("BMC_NO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMN_ADVAMOUNT.
            hiddenField.ID = "hdLabTopBMN_ADVAMOUNT"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control31
            Return hiddenField
        End Function

        Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMN_ADVAMOUNT. A decimal 250.75 becomes "250.75" under en-US and "250,75"
            ' under fr-FR, so server-side parsing of the posted value must use the same culture.
            target.Value = System.Convert.ToString(Container.DataItem("BMN_ADVAMOUNT"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID names only BMN_REFUNDOP, but the paired handler stores a combination of three
            ' columns. The ID alone does not describe the value.
            hiddenField.ID = "hdLabTopBMN_REFUNDOP"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control32
            Return hiddenField
        End Function

        Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Combines BMN_REFUNDOP, RFN_TOTTAXCR and RFN_TOTTAXCH with the late-bound + operator
            ' before converting. The result depends on the runtime types of the three values. With
            ' numeric values 100, 12.5 and 7.5, the sum is 120 and the hidden value is "120".
            target.Value = System.Convert.ToString(Container.DataItem("BMN_REFUNDOP") + Container.DataItem("RFN_TOTTAXCR") + Container.DataItem("RFN_TOTTAXCH"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for RPN_TOTCOPAYMENT.
            hiddenField.ID = "hdLabTopRPN_TOTCOPAYMENT"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control33
            Return hiddenField
        End Function

        Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies RPN_TOTCOPAYMENT. On postback, the hidden input reloads its value from the
            ' posted form field, so the server sees any client-side change unless binding runs
            ' again.
            target.Value = System.Convert.ToString(Container.DataItem("RPN_TOTCOPAYMENT"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for OU_CODE, attached to the page as template owner like every
            ' builder here.
            hiddenField.ID = "hdLabTopOU_CODE"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control34
            Return hiddenField
        End Function

        Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies OU_CODE for the row being bound, with the same DBNull-to-empty rule as the
            ' other handlers.
            target.Value = System.Convert.ToString(Container.DataItem("OU_CODE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for RPN_PTPAYABLE.
            hiddenField.ID = "hdLabTopRPN_PTPAYABLE"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control35
            Return hiddenField
        End Function

        Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies RPN_PTPAYABLE as culture-formatted text. Summing these values across rows
            ' requires parsing each one back with the current culture.
            target.Value = System.Convert.ToString(Container.DataItem("RPN_PTPAYABLE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for INS_SLNO.
            hiddenField.ID = "hdLabTopINS_SLNO"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control36
            Return hiddenField
        End Function

        Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies INS_SLNO. A missing column name in the row source surfaces here, during
            ' binding, rather than when the input is built.
            target.Value = System.Convert.ToString(Container.DataItem("INS_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for SC_CODE, placed beside SC_APPLICABLE in the same row.
            hiddenField.ID = "hdLabTopSC_CODE"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control37
            Return hiddenField
        End Function

        Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies SC_CODE as text for the row being bound.
            target.Value = System.Convert.ToString(Container.DataItem("SC_CODE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMN_ROUND.
            hiddenField.ID = "hdLabTopBMN_ROUND"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control38
            Return hiddenField
        End Function

        Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMN_ROUND. A negative value keeps its sign and uses the current culture's
            ' negative format, for example "-0.25" under en-US.
            target.Value = System.Convert.ToString(Container.DataItem("BMN_ROUND"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' Builds the input for BMN_COLLECTED.
            hiddenField.ID = "hdLabTopBMN_COLLECTED"
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control39
            Return hiddenField
        End Function

        Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Copies BMN_COLLECTED through the same conversion, so a DBNull gives "" and a number
            ' gives culture-formatted text.
            target.Value = System.Convert.ToString(Container.DataItem("BMN_COLLECTED"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the SC_APPLICABLE input, the last in this set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hiddenField As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hiddenField.TemplateControl = Me
            CType(hiddenField, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenField.ID = "hdLabTopSC_APPLICABLE"
            ' Like the others, this input receives its value only when the registered handler runs
            ' during binding, so before DataBind its Value is an empty string.
            AddHandler hiddenField.DataBinding, AddressOf Me.__DataBinding__control40
            Return hiddenField
        End Function

    End Class

End Namespace
