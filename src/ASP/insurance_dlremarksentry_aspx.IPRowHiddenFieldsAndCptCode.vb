' Builds the controls for one row of a repeater item template on the remarks-entry page. The row
' is a mix of visible table cells and hidden inputs that carry the bill, lab, doctor, item,
' procedure, invoice date, CPT, DRG, encounter, description, internal code and claim values. Each
' __BuildControl__ function creates one control, sets this page as its TemplateControl and
' attaches a DataBinding handler. When the repeater binds a row, each handler reads its column
' from the RepeaterItem's DataItem and writes it into the control. The DataBoundLiteralControl
' pieces write the markup that closes one cell and opens the next, so controls must be added to
' the item in the same order as the markup they sit between.
Namespace ASP
Partial Public Class insurance_dlremarksentry_aspx
    Inherits Global.Insurance_DLRemarksEntry

    ''' <summary>
    ''' Runs once for each repeater item, so every row gets its own hidden input. The RepeaterItem
    ''' is a naming container, so the same ID "hdnbillno" in many rows still renders as a distinct
    ''' client ID in each row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        ' Ties the control to this page, so that template-relative resolution and binding
        ' expressions run against the page and not against the repeater.
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnbillno"

        ' The attribute is stored in the control's Attributes collection and rendered as written;
        ' the input's hidden type comes from the control class itself.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        ' Only wires the handler here; nothing is read until DataBind reaches this control, which
        ' happens after the repeater has added it to a RepeaterItem and set that item's DataItem.
        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control80

        Return __ctrl

    End Function

    ''' <summary>
    ''' Gets its value through BindingContainer, which for a control inside an item template is the
    ''' RepeaterItem. If this control were placed outside a repeater item, the CType would throw
    ''' InvalidCastException at bind time.
    ''' </summary>
    Public Sub __DataBinding__control80(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' DataItem("BM_NO") is a late-bound default-member lookup on the row object, so a column
        ' missing from the data source fails only at bind time. Convert.ToString turns DBNull into
        ' an empty string and formats numbers with the server's current culture; for example,
        ' 1234.5 becomes "1234,5" under a comma-decimal culture.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BM_NO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnlab"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control81

        Return __ctrl

    End Function

    Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Same pattern as the bill number field, reading the "lab" column into hdnlab.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("lab"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnappreq"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control82

        Return __ctrl

    End Function

    Public Sub __DataBinding__control82(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies the "appreq" column into the row's hdnappreq input.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("appreq"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnreqdoctor"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control83

        Return __ctrl

    End Function

    Public Sub __DataBinding__control83(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Fills hdnreqdoctor from the "reqdocode" column; the control ID and the column name
        ' differ, so both must change together if the column is renamed.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("reqdocode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control84() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdndoctor"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control84

        Return __ctrl

    End Function

    Public Sub __DataBinding__control84(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Fills hdndoctor from the "docode" column, separate from the requesting doctor code
        ' above.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("docode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' A DataBoundLiteralControl with two static strings and one bound string renders static 0,
    ''' then bound 0, then static 1. This lets one literal hold both the cell markup and the value
    ''' placed inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control85() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        ' Closes the previous cell and opens a cell whose td and div are both set to display:
        ' none. The item code text is kept in the HTML but never shown.
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""display: none;"">" & vbCrLf & "                                                <div style=""display: none;"">" & vbCrLf & "                                                    ")
        ' Closes only the div and leaves the td open, so the hidden input built next renders
        ' inside this hidden cell. The following literal's leading </td> then closes it.
        __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")

        AddHandler __ctrl.DataBinding, AddressOf __DataBind__control85

        Return __ctrl

    End Function

    Public Sub __DataBind__control85(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Writes the raw ItemCode text into the hidden div. The same column also goes into
        ' hdnIPItem, which is built just after this literal.
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ItemCode"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnIPItem"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Rendered IDs get a per-row prefix from the RepeaterItem. The shared class gives
        ' client-side code one selector that matches this field in every row.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "clsIPItemCode")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control86

        Return __ctrl

    End Function

    Public Sub __DataBinding__control86(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Holds the same ItemCode value as the literal above, but as a form field, so it is
        ' included when the form is posted back.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ItemCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        ' Same hidden-cell markup as the item code literal, this time wrapping the procedure type.
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""display: none;"">" & vbCrLf & "                                                <div style=""display: none;"">" & vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")

        AddHandler __ctrl.DataBinding, AddressOf __DataBind__control87

        Return __ctrl

    End Function

    Public Sub __DataBind__control87(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Writes ProcType as plain text into the hidden cell. Its form-field copy is
        ' hdnIPProcType, built next.
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ProcType"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnIPProcType"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Like clsIPItemCode, this class lets client code find the procedure type in every row
        ' without knowing the per-row ID prefix.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "clsIPProcType")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control88

        Return __ctrl

    End Function

    Public Sub __DataBinding__control88(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ProcType"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control89() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        ' Opens the first visible cell in this part of the row, at 12% width, for the formatted
        ' invoice date.
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""width: 12%;"">" & vbCrLf & "                                                <div>" & vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")

        AddHandler __ctrl.DataBinding, AddressOf __DataBind__control89

        Return __ctrl

    End Function

    Public Sub __DataBind__control89(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Eval reads from the page's current data item, which during the repeater's bind is the
        ' same row as Container.DataItem. When InvDate equals the fixed sentinel string the cell
        ' is left empty; otherwise it is shown with a 12-hour clock and an AM/PM designator, so
        ' 14:05:09 shows as 02:05:09 PM. The "=" is late-bound, so how it matches depends on the
        ' value's runtime type and the current culture. IIf evaluates both branches, so Format
        ' runs even when the result is discarded.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(Eval("InvDate") = "01/01/8000 23:59:59", "", Format(Eval("InvDate"), "dd/MM/yyyy hh:mm:ss tt")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        ' Carries the unformatted invoice date, so code that reads it back does not depend on the
        ' display format above.
        __ctrl.ID = "hdnEntDate"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control90

        Return __ctrl

    End Function

    Public Sub __DataBinding__control90(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Uses Convert.ToString with the current culture, not the dd/MM/yyyy pattern. Its text
        ' therefore follows the server culture and can differ from the visible cell, including the
        ' sentinel value, which is stored as is.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("InvDate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox()

        __ctrl.TemplateControl = Me
        ' Applies the theme's stylesheet skin first, so the CssClass, MaxLength and style set
        ' after it take precedence.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCptcode"

        __ctrl.CssClass = "clsCptcode"

        ' Rendered as the input's maxlength attribute, which limits what the browser accepts in
        ' this box to 25 characters.
        __ctrl.MaxLength = 25

        ' Sets the width and removes the border so the code looks like plain cell text, although
        ' it is rendered as an input.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "width: 85px; border: none")

        ' Renders the input as disabled. Browsers leave disabled inputs out of a form post, so
        ' this box's value does not come back to the server on postback.
        __ctrl.Enabled = False
        ' Writes a custom attribute with an empty value into the markup as is; the server code
        ' here attaches no meaning to it.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("pasteable", "")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control91

        Return __ctrl

    End Function

    Public Sub __DataBinding__control91(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.WebControls.TextBox
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.WebControls.TextBox)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Fills the box's Text from Cptcode. DBNull gives an empty box.
        dataBindingExpressionBuilderTarget.Text = System.Convert.ToString(Container.DataItem("Cptcode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control92() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        ' Hidden copy of the CPT code. Unlike the disabled text box, an ordinary hidden input is
        ' included in form submission.
        __ctrl.ID = "hdncptcode"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control92

        Return __ctrl

    End Function

    Public Sub __DataBinding__control92(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Reads the same Cptcode column as txtCptcode, so the two start equal for each row; later
        ' changes to either one do not update the other.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("Cptcode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnDrg"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control93

        Return __ctrl

    End Function

    Public Sub __DataBinding__control93(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies the "DrgProc" column into hdnDrg as culture-formatted text.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("DrgProc"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnencounter"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control94

        Return __ctrl

    End Function

    Public Sub __DataBinding__control94(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Copies the "encounter" column into hdnencounter; DBNull yields an empty value.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("encounter"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        ' Begins by closing a div and a td opened by the markup that comes before this literal. It
        ' then opens a wrapping cell at 20% width for the item description.
        __ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                                </div>" & vbCrLf & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""white-space: normal; width: 20%;"">" & vbCrLf & "                                                <div>" & vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")

        AddHandler __ctrl.DataBinding, AddressOf __DataBind__control95

        Return __ctrl

    End Function

    Public Sub __DataBind__control95(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' HtmlEncode escapes characters such as < and & before the description is written into the
        ' page, so they show as text. CStr throws InvalidCastException on DBNull, unlike the
        ' Convert.ToString calls elsewhere, so a null Itemdesc fails the bind for that row.
        target.SetDataBoundString(0, System.Convert.ToString(Server.HtmlEncode(CStr(Container.DataItem("Itemdesc"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        ' Hidden form copy of the item description, carried alongside the encoded text shown in
        ' the visible cell.
        __ctrl.ID = "hdnitemdesc"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control96

        Return __ctrl

    End Function

    Public Sub __DataBinding__control96(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Uses Convert.ToString directly with no HtmlEncode or CStr, so a DBNull description gives
        ' an empty value here even though it would make the visible cell above throw.
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("Itemdesc"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        ' Opens a left-aligned cell at 8% width for the internal code.
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left; width: 8%;"">" & vbCrLf & "                                                <div>" & vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")

        AddHandler __ctrl.DataBinding, AddressOf __DataBind__control97

        Return __ctrl

    End Function

    Public Sub __DataBind__control97(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Shows InternalCodeIP as plain text without encoding.
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("InternalCodeIP"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control98() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        ' Despite its ID, this input is bound to InternalCodeIP, the same column shown in the cell
        ' just before it.
        __ctrl.ID = "hdnGivenRemarks"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control98

        Return __ctrl

    End Function

    Public Sub __DataBinding__control98(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        dataBindingExpressionBuilderTarget = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("InternalCodeIP"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control99() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        ' Opens a right-aligned, padded cell at 9% width for the claim amount.
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: right; width: 9%; padding-right: 15px;"">" & vbCrLf & "                                                <div>" & vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")

        AddHandler __ctrl.DataBinding, AddressOf __DataBind__control99

        Return __ctrl

    End Function

    Public Sub __DataBind__control99(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The number of decimal places comes from the page's hdnDecimal.Value, read through CInt
        ' at bind time; a non-numeric value there throws. The last TriState.False turns off digit
        ' grouping, while the leading-digit and negative-parentheses settings follow regional
        ' defaults. For example, a claim of 1234.5 with hdnDecimal "2" gives "1234.50", not
        ' "1,234.50".
        target.SetDataBoundString(0, System.Convert.ToString(FormatNumber(Container.DataItem("Claim"), CInt(hdnDecimal.Value), TriState.UseDefault, TriState.UseDefault, TriState.False), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()

        __ctrl.TemplateControl = Me
        ' Hidden form field for the claim in each row. Its value is set by the
        ' __DataBinding__control100 handler wired below.
        __ctrl.ID = "hdnClaim"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        ' As with the other builders, this only attaches the handler; hdnClaim gets no value until
        ' the repeater binds the row.
        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control100

        Return __ctrl

    End Function

End Class
End Namespace
