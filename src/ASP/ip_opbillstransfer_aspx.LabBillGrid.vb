' Builds the rptLabTop repeater and a set of data-bound row controls, so that each bound data row
' renders as table markup with its values carried in hidden inputs. __BuildControlrptLabTop
' creates the repeater and attaches three template builders: __BuildControl__control11 for the
' header, __BuildControl__control12 for every item and __BuildControl__control88 for the footer.
' The item builder calls a chain of small __BuildControl__controlN functions and appends their
' results in a fixed order, with whitespace literals between them, and that order becomes the
' render order. The binding handlers shown here read values only when DataBind runs. Each one
' casts BindingContainer to RepeaterItem and reads a named column from its DataItem, so these
' controls must sit inside a repeater item whose row has those columns.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    Partial Public Class ip_opbillstransfer_aspx
        Inherits Global.IP_OPBillsTransfer

        ''' <summary>
        ''' Item template body. The repeater runs it once for every data item and passes the
        ''' RepeaterItem as __ctrl. Each row therefore gets its own set of controls, and the item's
        ''' naming container keeps repeated IDs distinct. Children are appended strictly in call
        ''' order, which fixes both the rendered HTML order and each control's index in
        ''' __ctrl.Controls. The DebuggerNonUserCode attribute makes the debugger step over this
        ''' builder instead of into it.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control12(__ctrl As Control)
            ' The leading data-bound literal is built here at declaration, but it only becomes a
            ' child when it is passed to AddParsedSubObject. Only the sequence of those calls
            ' decides what appears where.
            Dim literal13 As DataBoundLiteralControl = __BuildControl__control13()
            Dim input22, input23, input24, input25, input26, input27, input28, input29, input30, input31 As HtmlInputHidden
            Dim field14 As HiddenField
            Dim input32, input33, input34, input35, input36, input37, input38, input39, input40, input41 As HtmlInputHidden
            Dim field15 As HiddenField
            ' This list declares the locals out of numeric order, with input16 to input19 mixed in
            ' and input20 and input21 declared apart. Each local is still assigned exactly once
            ' below, and the append sequence is strictly numeric.
            Dim input42, input43, input44, input45, input46, input47, input48, input49, input50, input51, input16, input52, input53, input54, input55, input56, input57, input58, input59, input60, input61, input17, input62, input63, input64, input65, input66, input67, input68, input69, input70, input71, input18, input72, input73, input74, input75, input76, input77, input78, input79, input80, input81, input19, input82, input83 As HtmlInputHidden
            Dim literal84 As DataBoundLiteralControl
            Dim field85 As HiddenField
            Dim literal86 As DataBoundLiteralControl
            Dim checkBox87 As CheckBox
            Dim input20, input21 As HtmlInputHidden
            ' The cast to IParserAccessor lets the builder add children the way the page parser
            ' does. AddParsedSubObject appends to __ctrl's Controls collection, so each call below
            ' lands after the one before it.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal13)
            field14 = __BuildControl__control14()
            parser.AddParsedSubObject(field14)
            ' Whitespace LiteralControls reproduce the line breaks and indentation of the markup
            ' and render verbatim. They also count as child controls, so removing one shifts the
            ' index of every later control, although FindControl by ID still finds the same
            ' controls.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            field15 = __BuildControl__control15()
            parser.AddParsedSubObject(field15)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                        "))
            ' From here the hidden inputs run in numeric order, input16 through input83, and a
            ' whitespace literal separates each one from the next.
            input16 = __BuildControl__control16()
            parser.AddParsedSubObject(input16)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input17 = __BuildControl__control17()
            parser.AddParsedSubObject(input17)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input18 = __BuildControl__control18()
            parser.AddParsedSubObject(input18)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input19 = __BuildControl__control19()
            parser.AddParsedSubObject(input19)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input20 = __BuildControl__control20()
            parser.AddParsedSubObject(input20)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input21 = __BuildControl__control21()
            parser.AddParsedSubObject(input21)
            ' This separator contains two line breaks with a line of spaces between them. Its
            ' exact content affects only the formatting of the output.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                             " & vbCrLf & "                                                        "))
            input22 = __BuildControl__control22()
            parser.AddParsedSubObject(input22)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input23 = __BuildControl__control23()
            parser.AddParsedSubObject(input23)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input24 = __BuildControl__control24()
            parser.AddParsedSubObject(input24)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input25 = __BuildControl__control25()
            parser.AddParsedSubObject(input25)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input26 = __BuildControl__control26()
            parser.AddParsedSubObject(input26)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input27 = __BuildControl__control27()
            parser.AddParsedSubObject(input27)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input28 = __BuildControl__control28()
            parser.AddParsedSubObject(input28)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input29 = __BuildControl__control29()
            parser.AddParsedSubObject(input29)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input30 = __BuildControl__control30()
            parser.AddParsedSubObject(input30)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input31 = __BuildControl__control31()
            parser.AddParsedSubObject(input31)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input32 = __BuildControl__control32()
            parser.AddParsedSubObject(input32)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input33 = __BuildControl__control33()
            parser.AddParsedSubObject(input33)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input34 = __BuildControl__control34()
            parser.AddParsedSubObject(input34)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input35 = __BuildControl__control35()
            parser.AddParsedSubObject(input35)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input36 = __BuildControl__control36()
            parser.AddParsedSubObject(input36)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input37 = __BuildControl__control37()
            parser.AddParsedSubObject(input37)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input38 = __BuildControl__control38()
            parser.AddParsedSubObject(input38)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input39 = __BuildControl__control39()
            parser.AddParsedSubObject(input39)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input40 = __BuildControl__control40()
            parser.AddParsedSubObject(input40)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input41 = __BuildControl__control41()
            parser.AddParsedSubObject(input41)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input42 = __BuildControl__control42()
            parser.AddParsedSubObject(input42)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input43 = __BuildControl__control43()
            parser.AddParsedSubObject(input43)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input44 = __BuildControl__control44()
            parser.AddParsedSubObject(input44)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input45 = __BuildControl__control45()
            parser.AddParsedSubObject(input45)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input46 = __BuildControl__control46()
            parser.AddParsedSubObject(input46)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input47 = __BuildControl__control47()
            parser.AddParsedSubObject(input47)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input48 = __BuildControl__control48()
            parser.AddParsedSubObject(input48)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input49 = __BuildControl__control49()
            parser.AddParsedSubObject(input49)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input50 = __BuildControl__control50()
            parser.AddParsedSubObject(input50)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            input51 = __BuildControl__control51()
            parser.AddParsedSubObject(input51)
            ' The indentation width changes slightly from this separator onward. Like the other
            ' whitespace literals, it has no effect on the controls or their values.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input52 = __BuildControl__control52()
            parser.AddParsedSubObject(input52)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input53 = __BuildControl__control53()
            parser.AddParsedSubObject(input53)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input54 = __BuildControl__control54()
            parser.AddParsedSubObject(input54)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input55 = __BuildControl__control55()
            parser.AddParsedSubObject(input55)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input56 = __BuildControl__control56()
            parser.AddParsedSubObject(input56)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input57 = __BuildControl__control57()
            parser.AddParsedSubObject(input57)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input58 = __BuildControl__control58()
            parser.AddParsedSubObject(input58)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input59 = __BuildControl__control59()
            parser.AddParsedSubObject(input59)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input60 = __BuildControl__control60()
            parser.AddParsedSubObject(input60)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input61 = __BuildControl__control61()
            parser.AddParsedSubObject(input61)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input62 = __BuildControl__control62()
            parser.AddParsedSubObject(input62)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input63 = __BuildControl__control63()
            parser.AddParsedSubObject(input63)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input64 = __BuildControl__control64()
            parser.AddParsedSubObject(input64)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input65 = __BuildControl__control65()
            parser.AddParsedSubObject(input65)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input66 = __BuildControl__control66()
            parser.AddParsedSubObject(input66)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input67 = __BuildControl__control67()
            parser.AddParsedSubObject(input67)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input68 = __BuildControl__control68()
            parser.AddParsedSubObject(input68)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input69 = __BuildControl__control69()
            parser.AddParsedSubObject(input69)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input70 = __BuildControl__control70()
            parser.AddParsedSubObject(input70)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input71 = __BuildControl__control71()
            parser.AddParsedSubObject(input71)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input72 = __BuildControl__control72()
            parser.AddParsedSubObject(input72)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input73 = __BuildControl__control73()
            parser.AddParsedSubObject(input73)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input74 = __BuildControl__control74()
            parser.AddParsedSubObject(input74)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                      " & vbCrLf & "                                                        "))
            input75 = __BuildControl__control75()
            parser.AddParsedSubObject(input75)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input76 = __BuildControl__control76()
            parser.AddParsedSubObject(input76)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input77 = __BuildControl__control77()
            parser.AddParsedSubObject(input77)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            input78 = __BuildControl__control78()
            parser.AddParsedSubObject(input78)
            ' Some separators start with spaces instead of a line break, so those spaces are
            ' emitted on the same output line as the preceding input. The text is written exactly
            ' as given.
            parser.AddParsedSubObject(New LiteralControl("                                                        " & vbCrLf & vbCrLf & "                                                        "))
            input79 = __BuildControl__control79()
            parser.AddParsedSubObject(input79)
            parser.AddParsedSubObject(New LiteralControl("                                                        " & vbCrLf & "                                                        "))
            input80 = __BuildControl__control80()
            parser.AddParsedSubObject(input80)
            parser.AddParsedSubObject(New LiteralControl("                                                        " & vbCrLf & "                                                        "))
            input81 = __BuildControl__control81()
            parser.AddParsedSubObject(input81)
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                                        "))
            input82 = __BuildControl__control82()
            parser.AddParsedSubObject(input82)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            ' No whitespace literal follows input83, so the next literal's output starts directly
            ' after the last hidden input.
            input83 = __BuildControl__control83()
            parser.AddParsedSubObject(input83)
            ' The tail of the row alternates data-bound literals with a HiddenField and a
            ' CheckBox. Their position relative to the literals decides where field85 and
            ' checkBox87 fall in the row markup, so reordering these calls moves the controls
            ' within the HTML.
            literal84 = __BuildControl__control84()
            parser.AddParsedSubObject(literal84)
            field85 = __BuildControl__control85()
            parser.AddParsedSubObject(field85)
            literal86 = __BuildControl__control86()
            parser.AddParsedSubObject(literal86)
            ' checkBox87 is a server CheckBox, which takes part in postback data handling, unlike
            ' the plain HtmlInputHidden controls above. It is the last server control added to the
            ' item.
            checkBox87 = __BuildControl__control87()
            parser.AddParsedSubObject(checkBox87)
            ' The item's closing markup comes from the page's resource-based literal instead of an
            ' inline string. The offset and length arguments select its text, so they must stay
            ' paired with the resource data they point into, and True marks that text as
            ' ASCII-only.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24362, 266, True))
        End Sub

        ''' <summary>
        ''' Footer template. The repeater runs it once after all items, and it emits only a closing
        ''' &lt;/table&gt; tag with the whitespace around it.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control88(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' Removing or moving this literal would leave the table element unclosed in the
            ' repeater's output, because no other control in the footer emits the tag.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
        End Sub

        ''' <summary>
        ''' Creates the rptLabTop repeater, stores it in the page's rptLabTop field and attaches the
        ''' header, item and footer builders. Nothing row-specific is built here, because the
        ''' templates run only later, when the repeater creates its child controls during data
        ''' binding.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControlrptLabTop() As Repeater
            Dim result As Repeater
            Dim labTopRepeater As Repeater = New Repeater()
            ' The field is assigned before the templates are set. Page code that uses rptLabTop
            ' therefore refers to the same instance this function returns.
            rptLabTop = labTopRepeater
            ' Setting TemplateControl to the page makes it the owner for template and resource
            ' lookups, which the resource-based literals inside the templates rely on.
            labTopRepeater.TemplateControl = Me
            ' Each CompiledTemplateBuilder wraps a BuildTemplateMethod delegate. When the repeater
            ' instantiates a template, the wrapped method is called with the container control:
            ' once for the header, once for each data item and once for the footer.
            labTopRepeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control11))
            labTopRepeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control12))
            labTopRepeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control88))
            ' FindControl and the naming-container prefixes use this ID, so renaming it changes
            ' the client IDs of every control nested in the repeater's items.
            labTopRepeater.ID = "rptLabTop"
            result = labTopRepeater
            Return result
        End Function

        ''' <summary>
        ''' Template builder whose whole content is one resource-based literal with no server
        ''' controls, so each instantiation renders the same fixed text.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Sub __BuildControl__control89(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' As with the item's closing literal, the offset and size must match the resource
            ' data. If the resource text changes, these numbers must be updated with it.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24628, 3494, True))
        End Sub

        ''' <summary>
        ''' Builds a DataBoundLiteralControl for one table row's opening cells. It holds three
        ''' static strings and two bound slots, which render interleaved as static 0, bound 0,
        ''' static 1, bound 1, static 2.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control91() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            ' The arguments (3, 2) fix the number of static and bound strings. The indexes passed
            ' to SetStaticString and SetDataBoundString must stay below these counts, or the
            ' setters fail.
            Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            ' The first static string ends inside the 3% cell, so bound value 0 is rendered in
            ' that column.
            literal.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr style=""width:100%"">" & vbCrLf & "                                                    <td style=""width: 3%;"">                                                    " & vbCrLf & "                                                    ")
            ' The second static string closes the first cell and opens a 17% cell with
            ' white-space:normal, so bound value 1 wraps inside it.
            literal.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""white-space:normal;width:17%"">" & vbCrLf & "                                                        ")
            ' The last static string does not close the 17% cell, so whatever follows this literal
            ' in its container renders inside that cell.
            literal.SetStaticString(2, vbCrLf & vbCrLf & "                                                        ")
            ' The bound slots are filled only when DataBinding fires. Before DataBind runs, only
            ' the static markup renders.
            AddHandler literal.DataBinding, AddressOf __DataBind__control91
            result = literal
            Return result
        End Function

        ''' <summary>
        ''' Fills the two bound slots from the current row. Slot 0 receives slno, and slot 1
        ''' receives PDC_DESC with leading and trailing spaces removed.
        ''' </summary>
        Public Sub __DataBind__control91(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' CType throws InvalidCastException unless the binding container is a RepeaterItem.
            ' DataItem is then indexed by column name through late binding, so the bound row
            ' object must support lookup by a string name.
            container = CType(literal.BindingContainer, RepeaterItem)
            ' Convert.ToString turns DBNull into an empty string, so a row without slno leaves the
            ' first cell empty instead of failing. For example, a row with slno 5 renders 5 in the
            ' 3% cell.
            literal.SetDataBoundString(0, Convert.ToString(container.DataItem("slno"), CultureInfo.CurrentCulture))
            ' CStr runs before Convert.ToString here, so a DBNull PDC_DESC raises
            ' InvalidCastException instead of becoming empty, and every bound row needs a value in
            ' this column. Trim then strips the outer spaces, so '  abc  ' becomes 'abc'.
            literal.SetDataBoundString(1, Convert.ToString(Trim(CStr(container.DataItem("PDC_DESC"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the hidden field hdBillDetlBmSlNo. When this control sits inside repeater items,
        ''' the same ID repeats in every row, but each RepeaterItem is a naming container, so the
        ''' rendered names differ and server code reaches the field through item.FindControl.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control92() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdBillDetlBmSlNo"
            AddHandler field.DataBinding, AddressOf __DataBinding__control92
            result = field
            Return result
        End Function

        ''' <summary>
        ''' Copies the row's BMC_SLNO into Value, which is written to the page and posted back with
        ''' the form. DBNull becomes an empty string.
        ''' </summary>
        Public Sub __DataBinding__control92(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            field.Value = Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdPdCode. Until DataBinding runs, Value holds its default empty string, so
        ''' reading the field before the repeater is bound gives "".
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control93() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdPdCode"
            AddHandler field.DataBinding, AddressOf __DataBinding__control93
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control93(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' The column name must match a column of the bound row exactly as the data source
            ' exposes it, so renaming PD_CODE in the data requires changing this string too.
            field.Value = Convert.ToString(container.DataItem("PD_CODE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdRpcScheme. Each call creates a new HiddenField and subscribes its handler, so
        ''' every instantiation gets its own field and its own binding.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control94() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdRpcScheme"
            AddHandler field.DataBinding, AddressOf __DataBinding__control94
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control94(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' RPC_SCHEME is stored as text in whatever form Convert.ToString produces for the
            ' column's value type.
            field.Value = Convert.ToString(container.DataItem("RPC_SCHEME"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdBmcCnt, the field that holds the row's BMC_CNT value.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control95() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdBmcCnt"
            AddHandler field.DataBinding, AddressOf __DataBinding__control95
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control95(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' The count is stored as text, so a BMC_CNT of 3 becomes "3". Code reading the posted
            ' value has to convert it back to a number.
            field.Value = Convert.ToString(container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdLbCode. Its handler reads the lower-case column lb_code, unlike the upper-case
        ''' names used by the fields above.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control96() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdLbCode"
            AddHandler field.DataBinding, AddressOf __DataBinding__control96
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control96(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            field.Value = Convert.ToString(container.DataItem("lb_code"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdDaCode, filled from the row's da_code column by the handler below.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control97() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdDaCode"
            AddHandler field.DataBinding, AddressOf __DataBinding__control97
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control97(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' Like the other handlers, this one throws if the control is bound outside a
            ' RepeaterItem, because the CType cast on BindingContainer fails.
            field.Value = Convert.ToString(container.DataItem("da_code"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdBdnActual, filled from the row's bdn_actual column.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control98() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdBdnActual"
            AddHandler field.DataBinding, AddressOf __DataBinding__control98
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control98(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' Formatting uses CurrentCulture, so numeric values follow the request thread's
            ' culture. For example, a decimal 12.5 renders as 12,5 under a comma-decimal culture,
            ' and any code that parses the value back must use the same culture.
            field.Value = Convert.ToString(container.DataItem("bdn_actual"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdBmdColl, filled from bmd_coll. Its ID and column differ by one letter from
        ''' hdBmcColl and bmc_coll further down.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control99() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdBmdColl"
            AddHandler field.DataBinding, AddressOf __DataBinding__control99
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control99(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            field.Value = Convert.ToString(container.DataItem("bmd_coll"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdBdnRefundAmnt. The ID is spelled Amnt while the column is bdn_refundamt, and
        ''' FindControl and client code must use the ID.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control100() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdBdnRefundAmnt"
            AddHandler field.DataBinding, AddressOf __DataBinding__control100
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control100(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' Refund amounts follow the same culture-dependent formatting as hdBdnActual, so a
            ' decimal separator may be a comma or a period depending on the request culture.
            field.Value = Convert.ToString(container.DataItem("bdn_refundamt"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hdBmcColl, filled from bmc_coll. Check whether a change is meant for this field
        ''' or for hdBmdColl, since the names differ by only one letter.
        ''' </summary>
        <DebuggerNonUserCode>
        Private Function __BuildControl__control101() As HiddenField
            Dim result As HiddenField
            Dim field As HiddenField = New HiddenField()
            field.TemplateControl = Me
            field.ID = "hdBmcColl"
            AddHandler field.DataBinding, AddressOf __DataBinding__control101
            result = field
            Return result
        End Function

        Public Sub __DataBinding__control101(sender As Object, e As EventArgs)
            Dim container As RepeaterItem
            Dim field As HiddenField = CType(sender, HiddenField)
            container = CType(field.BindingContainer, RepeaterItem)
            ' DBNull in bmc_coll produces an empty Value, which differs from an explicit zero.
            ' Code reading the field should handle both cases.
            field.Value = Convert.ToString(container.DataItem("bmc_coll"), CultureInfo.CurrentCulture)
        End Sub

    End Class

End Namespace
