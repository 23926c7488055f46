Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class ip_opbillstransfer_aspx
    Inherits Global.IP_OPBillsTransfer

    ''' <summary>
    ''' Builds hidden input fields for a repeater template and fills each one from a single column
    ''' of the row bound to its repeater item. Each builder is paired with a binding handler. The
    ''' builder creates the field, gives it a fixed ID and subscribes the handler to the field's
    ''' DataBinding event. Later, during data binding, the handler copies the column value into the
    ''' field's Value as text. The pairs share no state beyond the page instance. A builder must
    ''' therefore run before its field is data-bound, and the field must sit inside a RepeaterItem
    ''' whose DataItem holds the row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control139() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ' Assigning this page as TemplateControl gives the field the same template context as
        ' controls declared in the page's own markup, before the field is added to an item.
        ctrl.TemplateControl = Me
        ' The type is set through IAttributeAccessor, the same route a markup attribute takes, so
        ' the rendered tag carries type hidden from the attribute collection.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every repeater item reuses this ID. RepeaterItem is a naming container, so the rendered
        ' client IDs differ per row. Server code locates the field with FindControl on the item,
        ' not on the page.
        ctrl.ID = "hdPharmTopBD_CODE"
        ' The handler runs only when DataBind reaches this field. If the subscription is removed,
        ' the field renders with no value.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control139
        Return ctrl
    End Function

    ''' <summary>
    ''' This runs once per repeater item in each data-binding pass, and sender is the field built
    ''' above. The later handlers all follow this sequence and differ only in the column they read.
    ''' </summary>
    Public Sub __DataBinding__control139(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        ' BindingContainer is the nearest naming container. If the field is ever moved out of a
        ' repeater item, for example onto the page or into another control's item, this cast
        ' throws InvalidCastException.
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is typed Object, so the lookup by column name is resolved late through the row
        ' object's default indexer. A misspelled or missing column fails at bind time, not at
        ' compile time. Convert.ToString turns Nothing and DBNull into an empty string, so a null
        ' column yields an empty value.
        target.Value = Convert.ToString(rowItem.DataItem("BD_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control140() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMD_DATE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control140
        Return ctrl
    End Function

    ''' <summary>
    ''' This handler reads the BMD_DATE column.
    ''' </summary>
    Public Sub __DataBinding__control140(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' A date is turned into text with the current request culture. The same stored value can
        ' therefore post back in a different textual form under another culture, and any code that
        ' parses it must use the matching culture.
        target.Value = Convert.ToString(rowItem.DataItem("BMD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control141() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This field's ID, like every other ID in this set, must stay unique among the fields of
        ' one item, or FindControl on the item returns only the first match.
        ctrl.ID = "hdPharmTopBM_NO"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control141
        Return ctrl
    End Function

    Public Sub __DataBinding__control141(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' The value is read only while binding runs. After a postback that rebuilds the items
        ' without rebinding, DataItem is not populated, and the field keeps whatever value was
        ' posted or restored.
        target.Value = Convert.ToString(rowItem.DataItem("BM_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control142() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMC_SLNO"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control142
        Return ctrl
    End Function

    Public Sub __DataBinding__control142(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' The column name must match the data source exactly as written here. Renaming the column
        ' in the query without changing this string breaks the binding for every row.
        target.Value = Convert.ToString(rowItem.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control143() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This ID has a PC_ prefix, unlike the neighbouring IDs, and it is matched to the
        ' PC_CNTRCODE column in the handler below.
        ctrl.ID = "hdPharmTopPC_CNTRCODE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control143
        Return ctrl
    End Function

    Public Sub __DataBinding__control143(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("PC_CNTRCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control144() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMN_GRAMT"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control144
        Return ctrl
    End Function

    Public Sub __DataBinding__control144(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' A numeric amount is formatted with the current culture's decimal separator. For example,
        ' 1234.5 becomes "1234.5" under a culture that uses a dot and "1234,5" under one that uses
        ' a comma. Any code that parses the posted amount must use the same culture.
        target.Value = Convert.ToString(rowItem.DataItem("BMN_GRAMT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control145() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID suffix here is BMN_NETAMT, while the handler below reads a column named NETAMT.
        ctrl.ID = "hdPharmTopBMN_NETAMT"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control145
        Return ctrl
    End Function

    Public Sub __DataBinding__control145(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' The lookup uses the column NETAMT, not BMN_NETAMT. If either the ID or the column is
        ' renamed, this string must keep matching the data source's column name.
        target.Value = Convert.ToString(rowItem.DataItem("NETAMT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control146() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMC_CANCEL"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control146
        Return ctrl
    End Function

    Public Sub __DataBinding__control146(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' Whatever type this column holds, its own culture-aware conversion decides the text
        ' written into the hidden value.
        target.Value = Convert.ToString(rowItem.DataItem("BMC_CANCEL"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control147() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMC_CLOSE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control147
        Return ctrl
    End Function

    Public Sub __DataBinding__control147(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMC_CLOSE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control148() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The collected, balance, adjustment and outstanding amount fields below follow the same
        ' rule as the other amounts. Each receives culture-formatted text, or an empty string when
        ' the column is null.
        ctrl.ID = "hdPharmTopBMN_COLLECTED"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control148
        Return ctrl
    End Function

    Public Sub __DataBinding__control148(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMN_COLLECTED"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control149() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMN_BALANCE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control149
        Return ctrl
    End Function

    Public Sub __DataBinding__control149(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' An empty value and a zero value stay distinct here. A null balance gives an empty
        ' string, while a stored zero gives "0" or the culture's form of it.
        target.Value = Convert.ToString(rowItem.DataItem("BMN_BALANCE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control150() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMN_ADJPAID"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control150
        Return ctrl
    End Function

    Public Sub __DataBinding__control150(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMN_ADJPAID"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control151() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMN_ADJRECV"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control151
        Return ctrl
    End Function

    Public Sub __DataBinding__control151(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMN_ADJRECV"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control152() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This field carries the US_CODE column unchanged except for conversion to text. No
        ' trimming or validation happens at this step.
        ctrl.ID = "hdPharmTopUS_CODE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control152
        Return ctrl
    End Function

    Public Sub __DataBinding__control152(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("US_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control153() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMN_DISAMT"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control153
        Return ctrl
    End Function

    Public Sub __DataBinding__control153(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMN_DISAMT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control154() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This handler's only work is the column copy. It applies no ordering or filtering, so
        ' each item reflects its own row in the sequence the repeater enumerates the source.
        ctrl.ID = "hdPharmTopBMC_PATIENT"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control154
        Return ctrl
    End Function

    Public Sub __DataBinding__control154(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMC_PATIENT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control155() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMN_OUTSTAND"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control155
        Return ctrl
    End Function

    Public Sub __DataBinding__control155(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("BMN_OUTSTAND"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control156() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' IP_NO is bound like the other fields. Because the value is written into a hidden input,
        ' it is sent to the client and returned on postback as plain form data.
        ctrl.ID = "hdPharmTopIP_NO"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control156
        Return ctrl
    End Function

    Public Sub __DataBinding__control156(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("IP_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control157() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopBMC_FINYEAR"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control157
        Return ctrl
    End Function

    Public Sub __DataBinding__control157(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' BMC_FINYEAR is copied as text in whatever form the data source supplies it.
        target.Value = Convert.ToString(rowItem.DataItem("BMC_FINYEAR"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control158() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdPharmTopMRC_SLNO"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control158
        Return ctrl
    End Function

    Public Sub __DataBinding__control158(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(rowItem.DataItem("MRC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control159() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This is the last field in the set. Its handler reads BMD_CANDATE, a second date-style
        ' column, which is subject to the same culture-dependent formatting as BMD_DATE.
        ctrl.ID = "hdPharmTopBMD_CANDATE"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control159
        Return ctrl
    End Function

    Public Sub __DataBinding__control159(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowItem As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        rowItem = CType(target.BindingContainer, RepeaterItem)
        ' If BMD_CANDATE is null for a row, this field receives an empty string, so client or
        ' postback code can treat an empty value as "no value set" for that row.
        target.Value = Convert.ToString(rowItem.DataItem("BMD_CANDATE"), CultureInfo.CurrentCulture)
    End Sub
End Class
End Namespace
