' Creates the hidden input fields of a repeater row template on this page and fills each one from
' one column of that row's data item. Each build function makes a new HtmlInputHidden, gives it a
' fixed ID and attaches its paired DataBinding handler. The handler runs later, when the repeater
' binds: it finds the owning RepeaterItem through BindingContainer and copies the named column
' into Value as a culture-formatted string. Building must come before binding, because a handler
' can only read data once its field sits inside a RepeaterItem whose DataItem is set. One field,
' hdPharmTopBMN_MRETAMTOP, holds the sum of three columns rather than a single column.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this builder. Each call returns a new
        ''' control and nothing is cached on the page, so every repeater row that instantiates the
        ''' template gets its own field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control160() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            ' Setting TemplateControl to the page ties the field to this page's template as soon
            ' as it is created, before it joins the control tree.
            newControl.TemplateControl = Me
            ' The type goes through IAttributeAccessor, the interface HTML controls use for
            ' attributes declared in markup, so the field carries the attribute as if it were
            ' written in the page source.
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID is the same in every row. RepeaterItem is a naming container, so the rendered
            ' name and client ID get the row's prefix, and FindControl on one item returns only
            ' that row's field.
            newControl.ID = "hdPharmTopDMC_SLNO"
            ' The handler is attached at build time, so it is already in place when DataBind
            ' reaches the field; without it Value would stay empty.
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control160
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Runs when DataBind reaches this field, directly or through the repeater. A field that is
        ''' rebuilt on postback without a DataBind call never enters here, and its Value keeps the
        ''' posted form content instead.
        ''' </summary>
        Public Sub __DataBinding__control160(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' The cast assumes the field lives in a repeater item template. Placed anywhere else,
            ' BindingContainer is not a RepeaterItem and this line throws InvalidCastException.
            container = CType(target.BindingContainer, RepeaterItem)
            ' DataItem is typed Object and is indexed by column name through late binding. This
            ' works with any row object that has a default indexer taking a string, such as a
            ' DataRowView. Convert.ToString turns Nothing or DBNull into an empty string, so a
            ' null column posts back as an empty value. DataItem must be set when binding runs;
            ' indexing Nothing throws.
            target.Value = Convert.ToString(container.DataItem("DMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control161() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopDA_CODE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control161
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Every bind overwrites Value from the data item. Rebinding the repeater therefore
        ''' replaces anything posted for this row's fields with the current column values.
        ''' </summary>
        Public Sub __DataBinding__control161(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("DA_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control162() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMC_CASHTYPE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control162
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Each field's DataBinding event fires on its own, so the fields of one row read the same
        ''' DataItem independently. No field depends on another field's Value, and the order of the
        ''' handlers does not affect the results.
        ''' </summary>
        Public Sub __DataBinding__control162(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_CASHTYPE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control163() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMC_NAME"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control163
            control = newControl
            Return control
        End Function

        Public Sub __DataBinding__control163(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_NAME"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control164() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMC_ACCNO"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control164
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' The column value is stored as text. Whatever type the data item holds for this column is
        ''' converted with the current culture, never kept as its original type.
        ''' </summary>
        Public Sub __DataBinding__control164(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_ACCNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control165() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMD_CHQDATE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control165
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' A DateTime column passed to Convert.ToString with a provider uses the culture's general
        ''' pattern, so both date and time appear. The order of day and month follows
        ''' CultureInfo.CurrentCulture of the thread doing the bind.
        ''' </summary>
        Public Sub __DataBinding__control165(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMD_CHQDATE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control166() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMC_NO"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control166
            control = newControl
            Return control
        End Function

        Public Sub __DataBinding__control166(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_NO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control167() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMN_ADVAMOUNT"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control167
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Decimal amounts follow the current culture's separators. For example, 1234.5 renders as
        ''' "1234.5" under en-US and as "1234,5" under de-DE. Code reading the field back as a
        ''' number should parse it with the same culture, e.g. Decimal.Parse(value,
        ''' CultureInfo.CurrentCulture).
        ''' </summary>
        Public Sub __DataBinding__control167(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMN_ADVAMOUNT"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' This field's ID names one column, but its handler stores a sum that includes two further
        ''' columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control168() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMN_MRETAMTOP"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control168
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Value is not BMN_MRETAMTOP alone: it is that column plus MRN_SALETAXCH and
        ''' MRN_SALETAXCR. The three Object values are combined with + through late binding, before
        ''' any conversion, so the run-time types of the columns choose the operation. With numeric
        ''' values 100, 5 and 7 the field gets "112", formatted with the current culture like the
        ''' other fields.
        ''' </summary>
        Public Sub __DataBinding__control168(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMN_MRETAMTOP") + container.DataItem("MRN_SALETAXCH") + container.DataItem("MRN_SALETAXCR"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control169() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopINS_SLNO"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control169
            control = newControl
            Return control
        End Function

        Public Sub __DataBinding__control169(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("INS_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control170() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopSC_CODE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control170
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Code values go through the same conversion as amounts. An integral code such as 1200
        ''' formats with no group separators, so it reads "1200" under any culture.
        ''' </summary>
        Public Sub __DataBinding__control170(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("SC_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control171() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopRPN_PTPAYABLE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control171
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' This field and hdPharmTopRPN_FINALPTPAYABLE are filled from two separate columns. This
        ''' handler neither compares the two nor derives one from the other.
        ''' </summary>
        Public Sub __DataBinding__control171(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("RPN_PTPAYABLE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control172() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopRPN_FINALPTPAYABLE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control172
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Copies RPN_FINALPTPAYABLE as it stands in the data item. No rounding or arithmetic is
        ''' applied here; only the culture's number format shapes the string.
        ''' </summary>
        Public Sub __DataBinding__control172(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("RPN_FINALPTPAYABLE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control173() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMN_CREDIT"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control173
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' A null BMN_CREDIT becomes an empty string rather than "0". Code summing these fields on
        ''' postback must treat an empty Value as its own case.
        ''' </summary>
        Public Sub __DataBinding__control173(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMN_CREDIT"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control174() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopRPN_TOTCOPAYMENT"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control174
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' The field holds culture-formatted text, not a number. A later calculation must parse the
        ''' text before using it, and the parse must use the culture that was in effect when the
        ''' field was bound.
        ''' </summary>
        Public Sub __DataBinding__control174(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("RPN_TOTCOPAYMENT"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control175() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMD_EDDATE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control175
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Like hdPharmTopBMD_CHQDATE, a DateTime here is rendered with both date and time parts.
        ''' Parsing it under a different culture than the bind used can swap day and month.
        ''' </summary>
        Public Sub __DataBinding__control175(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMD_EDDATE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control176() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMC_TRANSFER"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control176
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Any column type is reduced to its string form. For example, a Boolean True becomes
        ''' "True" and a numeric 1 becomes "1", so readers must know which form the data source
        ''' supplies.
        ''' </summary>
        Public Sub __DataBinding__control176(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_TRANSFER"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control177() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopBMC_CONVSLNO"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control177
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' Each handler reads its column from the current row only. Two rows with the same
        ''' BMC_CONVSLNO each render their own field, and nothing in this binding detects
        ''' duplicates.
        ''' </summary>
        Public Sub __DataBinding__control177(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_CONVSLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control178() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopMH_CODE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control178
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' If the data item has no column by this name, the row object's indexer fails at bind
        ''' time, not when the field is built. A column renamed in the source surfaces as an
        ''' exception from this line during DataBind.
        ''' </summary>
        Public Sub __DataBinding__control178(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("MH_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control179() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            newControl.ID = "hdPharmTopOU_CODE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control179
            control = newControl
            Return control
        End Function

        ''' <summary>
        ''' OU_CODE is read from DataItem afresh on each bind, so a repeater bound twice in one
        ''' request ends with the values from the last bind.
        ''' </summary>
        Public Sub __DataBinding__control179(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("OU_CODE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the BMC_PTCODE field and registers __DataBinding__control180 as its DataBinding
        ''' handler. Like the other fields, it holds no value until the repeater binds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode>
        Private Function __BuildControl__control180() As HtmlInputHidden
            Dim control As HtmlInputHidden
            Dim newControl As HtmlInputHidden = New HtmlInputHidden()
            newControl.TemplateControl = Me
            CType(newControl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Any lookup of this field by ID depends on this exact string, so a rename here must
            ' be matched in those lookups and in any script that reads the field by name.
            newControl.ID = "hdPharmTopBMC_PTCODE"
            AddHandler newControl.DataBinding, AddressOf __DataBinding__control180
            control = newControl
            Return control
        End Function

    End Class

End Namespace
