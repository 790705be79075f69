Namespace ASP
Partial Public Class insurance_dlremarksentry_aspx
    Inherits Global.Insurance_DLRemarksEntry

    '''<summary>
    '''control100 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs when a repeater row's hidden claim field is data-bound and writes that row's Claim
        ' value as a number with a page-chosen count of decimals.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        ' The sender is the hidden input this handler was attached to, and its binding container
        ' is assumed to be the RepeaterItem. Placing the control in any other kind of container
        ' makes the cast throw InvalidCastException.
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' hdnDecimal.Value supplies the decimal count, and CInt throws if it holds no number.
        ' Digit grouping is turned off, so Claim 1234.5 with hdnDecimal "2" becomes "1234.50" in a
        ' culture that uses a period, not "1,234.50". The leading zero and the negative sign style
        ' follow regional defaults.
        target.Value = Convert.ToString(FormatNumber(Container.DataItem("Claim"), CInt(hdnDecimal.Value), TriState.UseDefault, TriState.UseDefault, TriState.False), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''control101 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control101() As System.Web.UI.HtmlControls.HtmlInputText

        ' Builds the editable approval code box for one repeater row. Each time the template is
        ' instantiated for a row, this runs again, so every row gets its own instance.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "text"

        ' Every row uses the same ID. The RepeaterItem is a naming container, so the rendered
        ' client IDs still differ per row, while the class below stays the same across all rows.
        ctrl.ID = "txtIPApprovalCode"
        ctrl.Attributes("class") = "clsApprovalCode"
        ' The browser limits this box to 25 characters.
        ctrl.MaxLength = 25
        ctrl.Attributes("pasteable") = ""
        ctrl.Attributes("style") = "width: 85px;"
        ' The value is filled in only when the row is data-bound, by the handler below, so a
        ' freshly built box starts empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control101
        Return ctrl
    End Function

    '''<summary>
    '''control101 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control101(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Copies the row's ApprovalCode into the text box. Convert.ToString turns DBNull or
        ' Nothing into an empty string, so a row without a code shows an empty box instead of
        ' failing.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("ApprovalCode"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''control102 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control102() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds a hidden companion to the approval code box.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnIPApprovalCode"
        ctrl.Attributes("class") = "clshdnIPApproval"
        ctrl.Attributes("type") = "hidden"
        ' Its handler binds the same ApprovalCode column as the text box, so both start equal.
        ' After a user edits the box, the posted values of the two can differ.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control102
        Return ctrl

    End Function

    '''<summary>
    '''control102 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control102(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Uses the same binding pattern as the text box handler and writes ApprovalCode into the
        ' hidden field.
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("ApprovalCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''control103 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control103() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds a hidden field that carries the row's LabResult value into the rendered page. It
        ' sets no class, unlike the approval hidden field, so only its ID identifies it.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnIPLabResult"
        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control103
        Return ctrl

    End Function

    '''<summary>
    '''control103 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control103(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' LabResult is written as plain text and becomes empty when the column holds DBNull.
        target.Value = Convert.ToString(Container.DataItem("LabResult"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''control104 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control104() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds a hidden field for the row's RadioResult. The same column also decides which
        ' radiology icons appear in the status literal further down.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnIPRadioResult"
        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control104
        Return ctrl

    End Function

    '''<summary>
    '''control104 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control104(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' RadioResult is copied unchanged, so the hidden field holds the same raw value that the
        ' status literal compares against "N" and "Y".
        target.Value = Convert.ToString(Container.DataItem("RadioResult"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''control106 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control106() As System.Web.UI.DataBoundLiteralControl

        ' Creates a literal with one static slot and one data-bound slot. No static string is set,
        ' so it renders only the bound text supplied by its handler.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control106

        Return ctrl
    End Function

    '''<summary>
    '''control106 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control106(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Supplies the Toothno text that becomes the tooth number textarea's content.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The value is HTML-encoded because it is written as raw textarea content. A value
        ' containing markup, such as a closing textarea tag, would otherwise end the element
        ' early.
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("Toothno"), System.Globalization.CultureInfo.CurrentCulture)))


    End Sub

    '''<summary>
    '''txtIPToothNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control105() As System.Web.UI.HtmlControls.HtmlTextArea

        ' Builds the tooth number textarea. Its initial text is not set through a property but
        ' comes from the child literal added at the end.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTextArea
        ctrl = New System.Web.UI.HtmlControls.HtmlTextArea

        ctrl.TemplateControl = Me
        ctrl.ID = "txtIPToothNo"
        ctrl.Attributes("class") = "IPToothNo"
        ctrl.Attributes("type") = "text"
        ctrl.Attributes("maxlength") = "1000"
        ctrl.Attributes("pasteable") = ""
        ' autocomplete off asks the browser not to offer earlier entries for this field.
        ctrl.Attributes("autocomplete") = "off"
        ctrl.Attributes("style") = "width: 90%; height: 25px; white-space: nowrap;"

        ' The literal is added as a parsed child, which makes its rendered text the textarea's
        ' content. It is the only child, so the textarea shows exactly the encoded Toothno value.
        Dim ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control106()
        CType(ctrl, System.Web.UI.IParserAccessor).AddParsedSubObject(ctrl1)

        Return ctrl
    End Function

    '''<summary>
    '''control107 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control107() As System.Web.UI.WebControls.ImageButton

        ' Builds the view result button for a row. It has no data-binding handler, so it looks the
        ' same on every row.
        Dim ctrl As System.Web.UI.WebControls.ImageButton
        ctrl = New System.Web.UI.WebControls.ImageButton

        ctrl.TemplateControl = Me
        ' Applies the page theme's default ImageButton skin first. The explicit settings below are
        ' assigned afterwards, so they take precedence over the skin.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ImageUrl = "../Img/LabResult.png"
        ctrl.Attributes("Style") = "padding: 2px; margin-top: 3px"
        ' A click posts back, and the button's command bubbles up to the repeater. A
        ' Repeater.ItemCommand handler then sees CommandName "Print" for this button.
        ctrl.CommandName = "Print"
        ' The clsViewResultIP class is shared with the approval badge that the status literal
        ' emits, so one class selector matches both.
        ctrl.CssClass = "NewButton clsViewResultIP"
        ctrl.ID = "btnViewResultIP"
        ctrl.ToolTip = "View Result"

        Return ctrl
    End Function

    '''<summary>
    '''control108 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control108() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' Builds a hidden field with no binding handler. It renders with an empty value unless the
        ' client or other page code sets it before rendering.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me
        ctrl.ID = "hdnViewResult"
        ctrl.Attributes("type") = "hidden"

        Return ctrl
    End Function

    '''<summary>
    '''control109 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control109() As System.Web.UI.DataBoundLiteralControl

        ' Creates the literal that holds the row's status icons and type badges, with 13 static
        ' fragments and 12 data-bound slots. They render interleaved as static 0, bound 0, static
        ' 1, bound 1 and so on, ending with static 12.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(13, 12)

        ctrl.TemplateControl = Me
        ' Static 0 closes the preceding div and cell and opens a new cell and div, so bound slots
        ' 0 to 6 all land inside that one div.
        ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ctrl.SetStaticString(2, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ctrl.SetStaticString(3, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ctrl.SetStaticString(4, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ctrl.SetStaticString(5, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ctrl.SetStaticString(6, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        ' Static 7 closes that div and cell and opens the next cell. Bound slots 7 to 11 therefore
        ' sit directly in that cell, with no div of their own.
        ctrl.SetStaticString(7, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & _
                                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ' Slots 8 to 11 are separated only by line breaks and spaces, which keeps the badges next
        ' to each other in the rendered cell.
        ctrl.SetStaticString(8, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ctrl.SetStaticString(9, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ctrl.SetStaticString(10, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ctrl.SetStaticString(11, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ' Static 12 is written last, after bound slot 11. It closes the badge cell and opens a
        ' left-aligned cell 8% wide with a div, and both are left open here.
        ctrl.SetStaticString(12, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""text-align: left; width: 8%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                                "                                                <div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control109

        Return ctrl
    End Function

    '''<summary>
    '''control109 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control109(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Fills all twelve slots from the row's columns. Data values are only compared and never
        ' written out, so each slot holds either one fixed markup fragment or an empty string.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Slots 0 to 3 apply only when ProcType is LAB, and each checks LabSampleGen for one exact
        ' code, so at most one of the four icons appears. The code BG gives the image titled
        ' Billed.
        target.SetDataBoundString(0, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "LAB" AndAlso Container.DataItem("LabSampleGen").ToString() = ("BG"), "<img src='../Img/Billed.png' title='Billed' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "LAB" AndAlso Container.DataItem("LabSampleGen").ToString() = ("SC"), "<img src='../Img/sampleCol.png' title='Sample Collected' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), System.Globalization.CultureInfo.CurrentCulture))
        ' A LabSampleGen value that matches none of BG, SC, C or CNC leaves all four lab slots
        ' empty.
        target.SetDataBoundString(2, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "LAB" AndAlso Container.DataItem("LabSampleGen").ToString() = ("C"), "<img src='../Img/SendOk.png' title='Result Completed' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "LAB" AndAlso Container.DataItem("LabSampleGen").ToString() = ("CNC"), "<img src='../Img/NotApproved.png' title='Result not checked' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), System.Globalization.CultureInfo.CurrentCulture))
        ' Slots 4 and 5 apply only when ProcType is RADIOLOGY and depend on RadioResult being N or
        ' Y, so any other RadioResult shows neither icon. ToString on a DBNull column gives an
        ' empty string, which matches no code.
        target.SetDataBoundString(4, Convert.ToString(IIf(Container.DataItem("RadioResult").ToString() = "N" AndAlso Container.DataItem("ProcType").ToString() = "RADIOLOGY", "<img src='../Img/pending.png' title='Result Pending' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(5, Convert.ToString(IIf(Container.DataItem("RadioResult").ToString() = "Y" AndAlso Container.DataItem("ProcType").ToString() = "RADIOLOGY", "<img src='../Img/SendOk.png' title='Result Completed' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), System.Globalization.CultureInfo.CurrentCulture))
        ' The DRG marker needs both DrgProc and Encounter to equal Y and does not depend on
        ' ProcType.
        target.SetDataBoundString(6, Convert.ToString(IIf(Container.DataItem("DrgProc").ToString() = "Y" AndAlso Container.DataItem("Encounter").ToString() = "Y", "<div class='LgDrg'  title='Diagnosis Related Group'>D</div>", ""), System.Globalization.CultureInfo.CurrentCulture))
        ' Slots 7 to 10 each test one ProcType value, so a row gets at most one of the L, R, P or
        ' T badges. For example, ProcType LAB with LabSampleGen SC and appreq Y renders the Sample
        ' Collected icon in the first cell and the L and A badges in the second.
        target.SetDataBoundString(7, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "LAB", "<div class='LgLab' title='Lab'>L</div>", ""), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(8, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "RADIOLOGY", "<div class='LgRadiology' title='Radiology'>R</div>", ""), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(9, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "PROCEDURE", "<div class='LgProcedure' title='Procedure'>P</div>", ""), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(10, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "TREATMENT", "<div class='LgTreatment' title='Treatment'>T</div>", ""), System.Globalization.CultureInfo.CurrentCulture))
        ' The approval badge carries clsViewResultIP, the same class as the view result button.
        target.SetDataBoundString(11, Convert.ToString(IIf(Container.DataItem("appreq").ToString() = "Y", "<div class='Lgappreq clsViewResultIP' title='Approval Code Required'>A</div>", ""), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''control111 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control111() As System.Web.UI.DataBoundLiteralControl

        ' Creates a one-slot literal with no static text, used as the remarks textarea's content.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control111

        Return ctrl
    End Function

    '''<summary>
    '''control111 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control111(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Remarks is encoded for the same reason as the tooth number, because it becomes raw
        ' textarea content.
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("Remarks"), System.Globalization.CultureInfo.CurrentCulture)))

    End Sub

    '''<summary>
    '''txtIPRemarks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control110() As System.Web.UI.HtmlControls.HtmlTextArea

        ' Builds the remarks textarea with the same setup as the tooth number box, except for its
        ' class and an 80% width. Its content comes from the child literal built by control111.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTextArea
        ctrl = New System.Web.UI.HtmlControls.HtmlTextArea

        ctrl.TemplateControl = Me
        ctrl.ID = "txtIPRemarks"
        ctrl.Attributes("class") = "remarks"
        ctrl.Attributes("type") = "text"
        ctrl.Attributes("maxlength") = "1000"
        ctrl.Attributes("pasteable") = ""
        ctrl.Attributes("autocomplete") = "off"
        ctrl.Attributes("style") = "width: 80%; height: 25px; white-space: nowrap;"

        ' The literal must be added as a parsed child rather than as a normal control, because
        ' that is how a textarea takes in its inner text.
        Dim ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control111()
        CType(ctrl, System.Web.UI.IParserAccessor).AddParsedSubObject(ctrl1)

        Return ctrl
    End Function

    '''<summary>
    '''control113 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control113() As System.Web.UI.DataBoundLiteralControl

        ' Creates the literal for the modifier textarea's content, which is filled with the
        ' encoded Modifier column when the row is bound.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control113

        Return ctrl
    End Function

    '''<summary>
    '''control113 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control113(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("Modifier"), System.Globalization.CultureInfo.CurrentCulture)))


    End Sub

    '''<summary>
    '''txtIPModifier control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control112() As System.Web.UI.HtmlControls.HtmlTextArea

        ' Builds the modifier textarea the same way as the remarks textarea, differing only in its
        ' ID and the modifier class.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTextArea
        ctrl = New System.Web.UI.HtmlControls.HtmlTextArea

        ctrl.TemplateControl = Me
        ctrl.ID = "txtIPModifier"
        ctrl.Attributes("class") = "modifier"
        ctrl.Attributes("type") = "text"
        ctrl.Attributes("maxlength") = "1000"
        ctrl.Attributes("pasteable") = ""
        ctrl.Attributes("autocomplete") = "off"
        ctrl.Attributes("style") = "width: 80%; height: 25px; white-space: nowrap;"
        ' As with the other textareas, the child literal supplies the initial text. Without it,
        ' the box would render empty even when Modifier has a value.
        Dim ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control113()
        CType(ctrl, System.Web.UI.IParserAccessor).AddParsedSubObject(ctrl1)

        Return ctrl
    End Function

    '''<summary>
    '''control117 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Function __BuildControl__control117() As System.Web.UI.WebControls.ListItem


        ' Builds a list item with the text Select. No Value is set, and ListItem.Value falls back
        ' to Text, so choosing this item posts "Select" as its value.
        Dim ctrl As System.Web.UI.WebControls.ListItem
        ctrl = New System.Web.UI.WebControls.ListItem

        ctrl.Text = "Select"
        Return ctrl
    End Function

    '''<summary>
    '''control116 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Sub __BuildControl__control116(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)

        ' Adds the single Select entry to the given item collection. It does not clear the
        ' collection first, so calling it twice on one collection gives two Select entries.
        Dim ctrl As System.Web.UI.WebControls.ListItem
        ctrl = Me.__BuildControl__control117

        __ctrl.Add(ctrl)

    End Sub


End Class
End Namespace
