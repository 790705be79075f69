Namespace ASP
Partial Public Class insurance_dlremarksentry_aspx
    Inherits Global.Insurance_DLRemarksEntry

    ''' <summary>
    ''' Copies the current row's pg_code into its hidden field when that field is data-bound. Like
    ''' each DataBinding handler here, it runs once per RepeaterItem, so every row's copy of the
    ''' field gets its own row's value.
    ''' </summary>
    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' The sender is the control whose DataBinding event fired. The cast throws
        ' InvalidCastException if this handler is ever attached to a control of another type.
        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer is the nearest naming container, which here should be the repeater row.
        ' If the field sits anywhere other than a RepeaterItem, this cast fails, and the DataItem
        ' read below depends on it.
        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' DataItem is typed Object, so this indexer call is late-bound. The row object must expose
        ' a default member taking a string key, and a misspelled or missing column fails only at
        ' run time. Convert.ToString turns both DBNull and Nothing into an empty string, so a null
        ' pg_code renders as an empty value instead of throwing.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("pg_code"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control24 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control24() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds one row's hdnbillno hidden input. It comes back with an empty Value, which is
        ' only filled once its DataBinding event raises __DataBinding__control24 for the row.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Makes this page the control's TemplateControl, the template owner the control resolves
        ' against, so it behaves as part of this page's markup.
        ctrl.TemplateControl = Me
        ' The ID only has to be unique inside the RepeaterItem, which is a naming container. Each
        ' row's copy therefore renders with a distinct client id and name, and server code can
        ' locate it per row with FindControl("hdnbillno").
        ctrl.ID = "hdnbillno"
        ' Puts type="hidden" into the control's attribute collection through IAttributeAccessor,
        ' so the attribute is carried on the rendered tag.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        ' The handler must be attached before the control is returned and the row is data-bound.
        ' Without it, the field would render with an empty value.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control24

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies the row's op_no into hdnbillno, using the same late-bound read and null-to-empty rule
    ''' as the pg_code handler above.
    ''' </summary>
    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' A DBNull op_no gives value="", and a numeric op_no is formatted with the current
        ' culture's number rules.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("op_no"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control25 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control25() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnType hidden input for a row. It follows the same steps as the other
        ' hidden-field builders: owner page, per-row ID, hidden type, then the DataBinding hook.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnType"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        ' This hook is what later writes the row's Type column into the field. Removing it leaves
        ' the field empty on every row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control25

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's Type column into hdnType.
    ''' </summary>
    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' The column name "Type" must match the bound data exactly as the indexer compares it.
        ' Otherwise this line throws while the repeater binds that row.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("Type"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control26 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control26() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnlab hidden input. Its value stays empty until __DataBinding__control26
        ' runs for the row.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ' Unique per row only because the repeater item is a naming container; two fields with
        ' this ID in the same row would clash.
        ctrl.ID = "hdnlab"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control26

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies the row's lab column into hdnlab.
    ''' </summary>
    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' A DBNull lab becomes an empty string rather than an exception.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("lab"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control27 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control27() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnappreq hidden input for a row, filled later from the appreq column.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnappreq"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control27

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's appreq value into hdnappreq. Booleans and numbers are turned into text by
    ''' Convert.ToString using the current culture.
    ''' </summary>
    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Any value type converts here. A DBNull or Nothing appreq gives an empty value.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("appreq"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control28 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control28() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnreqdoctor hidden input. Note that its value comes from the reqdocode
        ' column, not a column with the same name as the ID.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnreqdoctor"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control28

        Return ctrl

    End Function

    ''' <summary>
    ''' Fills hdnreqdoctor from reqdocode, so client or server code reading this field gets the code
    ''' stored in that column.
    ''' </summary>
    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' The column key here differs from the control ID. Renaming either side has to keep this
        ' mapping in step.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("reqdocode"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control29 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control29() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdndoctor hidden input, bound below to the docode column.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdndoctor"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control29

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies the row's docode into hdndoctor.
    ''' </summary>
    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' An empty or null docode produces value="".
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("docode"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control30 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control30() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnsccode hidden input, bound to the sccode column.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnsccode"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control30

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's sccode into hdnsccode.
    ''' </summary>
    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        target.Value = _
            Global.System.Convert.ToString(container.DataItem("sccode"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control31 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control31() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnitemcode hidden input for a row. The same ItemCode value is also written
        ' by the next three controls: hidden text, hdnOPItem and this field.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnitemcode"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control31

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies the row's ItemCode into hdnitemcode.
    ''' </summary>
    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        target.Value = _
            Global.System.Convert.ToString(container.DataItem("ItemCode"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control32 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control32() As Global.System.Web.UI.DataBoundLiteralControl

        ' Builds a literal fragment that renders static string 0, then the row's ItemCode, then
        ' static string 1, in that order.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' The arguments declare two static strings and one data-bound string. On render these
        ' alternate, so the output order is static 0, bound 0, static 1.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.TemplateControl = Me

        ' Closes the preceding cell and opens a cell and a div, both styled display:none. The
        ' ItemCode written next is therefore present in the markup but not shown. The newlines and
        ' indentation are emitted literally.
        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & _
                "                                            <td style=""display: none;"">" & vbCrLf & _
                "                                                <div style=""display: none;"">" & vbCrLf & _
                "                                                    ")
        ' Closes only the div and leaves the hidden cell open, so the controls that follow in the
        ' row render inside it. The matching </td> is the start of the next fragment's static
        ' string 0.
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & _
                "                                                ")

        ' Without this hook, bound slot 0 is never set and the hidden div renders empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control32

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's ItemCode as text into the fragment's only bound slot.
    ''' </summary>
    Public Sub __DataBind__control32(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Index 0 is the only valid bound index, because the control was created with one bound
        ' string.
        target.SetDataBoundString(0, _
            Global.System.Convert.ToString(container.DataItem("ItemCode"), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control33 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control33() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnOPItem hidden input, which also carries ItemCode but adds a class
        ' attribute.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnOPItem"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Each row's field gets the same class clsOPItemCode while its ID differs per row, so all
        ' rows' item codes can be selected together by class.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clsOPItemCode")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control33

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies the row's ItemCode into hdnOPItem. A DBNull code gives an empty value.
    ''' </summary>
    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        target.Value = _
            Global.System.Convert.ToString(container.DataItem("ItemCode"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control34 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control34() As Global.System.Web.UI.DataBoundLiteralControl

        ' Builds the second display:none fragment. It closes the cell left open by the previous
        ' fragment and shows the row's ProcType inside a new hidden cell and div.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.TemplateControl = Me

        ' Static string 0 begins with </td>, closing the hidden cell opened by the ItemCode
        ' fragment. Both fragments must stay in this order for the table cells to balance.
        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & _
                "                                            <td style=""display: none;"">" & vbCrLf & _
                "                                                <div style=""display: none;"">" & vbCrLf & _
                "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & _
                "                                                ")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control34

        Return ctrl

    End Function

    Public Sub __DataBind__control34(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' IIf evaluates both of its arguments before choosing, so ProcType is read twice from the
        ' row. A DBNull ProcType yields "", and any other value is passed on and converted with
        ' the current culture.
        target.SetDataBoundString(0, _
            Global.System.Convert.ToString(IIf(IsDBNull(container.DataItem("ProcType")), "", container.DataItem("ProcType")), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control35 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control35() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnOPProcType hidden input, carrying the row's ProcType.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnOPProcType"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Shares the class clsOPProcType across all rows, parallel to clsOPItemCode, so the
        ' per-row ProcType fields can be selected as a group.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clsOPProcType")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control35

        Return ctrl

    End Function

    Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Reads ProcType without the IsDBNull test used in the literal above. Convert.ToString
        ' still returns an empty string for DBNull, so both outputs agree for null rows.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("ProcType"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control36 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control36() As Global.System.Web.UI.DataBoundLiteralControl

        ' Builds a visible 12%-wide cell that shows the row's InvDate as formatted text.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.TemplateControl = Me

        ' Opens a visible cell and div, unlike the hidden cells before it. The extra blank line
        ' inside the div is emitted as literal whitespace.
        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & _
                "                                            <td style=""width: 12%;"">" & vbCrLf & _
                "                                                <div>" & vbCrLf & _
                "                                                    " & vbCrLf & _
                "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & _
                "                                                ")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control36

        Return ctrl

    End Function

    Public Sub __DataBind__control36(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' CDate requires InvDate to be a date or a convertible string; a DBNull InvDate throws
        ' InvalidCastException here. The pattern uses a 12-hour clock with an AM/PM marker and the
        ' invariant culture, so a time of 14:05:09 shows as 02:05:09 PM whatever the server's
        ' culture. The outer Convert.ToString then returns that string unchanged.
        target.SetDataBoundString(0, _
            Global.System.Convert.ToString(CDate(container.DataItem("InvDate")).ToString("dd/MM/yyyy hh:mm:ss tt", Global.System.Globalization.CultureInfo.InvariantCulture), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control37 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control37() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnEntDate hidden input, filled from the same InvDate column as the visible
        ' date cell.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnEntDate"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control37

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's InvDate into hdnEntDate as plain text.
    ''' </summary>
    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Unlike the visible cell, this uses the current culture's default date and time format.
        ' The hidden value's layout can therefore differ from the displayed dd/MM/yyyy form and
        ' change with the request culture. A DBNull InvDate gives "" here instead of throwing.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("InvDate"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control38 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control38() As Global.System.Web.UI.DataBoundLiteralControl

        ' Builds a visible 12%-wide cell showing the row's Cptcode.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.TemplateControl = Me

        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & _
                "                                            <td style=""width: 12%;"">" & vbCrLf & _
                "                                                <div>" & vbCrLf & _
                "                                                    " & vbCrLf & _
                "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & _
                "                                                ")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control38

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's Cptcode into the visible cell.
    ''' </summary>
    Public Sub __DataBind__control38(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' A DBNull Cptcode renders an empty div instead of failing.
        target.SetDataBoundString(0, _
            Global.System.Convert.ToString(container.DataItem("Cptcode"), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control39 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control39() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnPdcDesc hidden input. Despite its ID, it is bound below to Cptcode, the
        ' same value the preceding visible cell shows.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnPdcDesc"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control39

        Return ctrl

    End Function

    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Reads Cptcode rather than a description column, so this field and the visible cell
        ' always carry the same text.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("Cptcode"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control40 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control40() As Global.System.Web.UI.DataBoundLiteralControl

        ' Builds an 18%-wide cell for the row's item description.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.TemplateControl = Me

        ' white-space: normal lets long descriptions wrap within the 18% width.
        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & _
                "                                            <td style=""white-space: normal; width: 18%;"">" & vbCrLf & _
                "                                                <div>" & vbCrLf & _
                "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & _
                "                                                ")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control40

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's Itemdesc into the description cell after HTML-encoding it.
    ''' </summary>
    Public Sub __DataBind__control40(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' CType to String throws InvalidCastException if Itemdesc is DBNull, since that is not a
        ' string. HtmlEncode turns markup characters into entities, so "A<B & C" is shown as text
        ' via "A&lt;B &amp; C".
        target.SetDataBoundString(0, _
            Global.System.Convert.ToString(Server.HtmlEncode(CType(container.DataItem("Itemdesc"), String)), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control41 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control41() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnitemdesc hidden input, filled from the same Itemdesc column as the visible
        ' cell.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnitemdesc"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control41

        Return ctrl

    End Function

    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Here Itemdesc is not passed through HtmlEncode, and Convert.ToString maps DBNull to "".
        ' A null description therefore leaves this field empty while the visible cell's CType
        ' fails.
        target.Value = _
            Global.System.Convert.ToString(container.DataItem("Itemdesc"), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control42 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control42() As Global.System.Web.UI.DataBoundLiteralControl

        ' Builds an 8%-wide cell showing the row's InternalCode.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.TemplateControl = Me

        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & _
                "                                            <td style=""width: 8%;"">" & vbCrLf & _
                "                                                <div>" & vbCrLf & _
                "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & _
                "                                                ")

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control42

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes the row's InternalCode into the narrow visible cell.
    ''' </summary>
    Public Sub __DataBind__control42(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim container As Global.System.Web.UI.WebControls.RepeaterItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)

        ' Converted with the current culture, so a numeric InternalCode follows that culture's
        ' number formatting. DBNull yields an empty cell.
        target.SetDataBoundString(0, _
            Global.System.Convert.ToString(container.DataItem("InternalCode"), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control43 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control43() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds the hdnGivenRemarks hidden input, following the same steps as the other
        ' hidden-field builders.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ' Unique within the row, so each row's remarks field can be found per RepeaterItem by this
        ' ID.
        ctrl.ID = "hdnGivenRemarks"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        ' The value comes from __DataBinding__control43 when the row binds. Until then it is
        ' empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control43

        Return ctrl

    End Function

End Class
End Namespace
