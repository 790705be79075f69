' Builds and data-binds the controls of one repeater row for an outpatient claim entry: the claim
' amount, approval code, tooth number, remarks, a result button and status icons. Each builder
' creates a control, sets its ID and attributes, and often attaches a DataBinding handler. When
' the row binds, each handler casts the control's BindingContainer to RepeaterItem and reads one
' column of that row's DataItem by name. Amount formatting reads the page's hdnDecimal field, so
' that field must hold an integer string before rows bind. Free-text columns are HTML-encoded,
' while status icons and badges are written as fixed markup.
Imports Microsoft.VisualBasic
Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    Partial Public Class insurance_dlremarksentry_aspx
        Inherits Global.Insurance_DLRemarksEntry

        ''' <summary>
        ''' Fills a hidden input with the row's InternalCode. Convert.ToString turns a DBNull column
        ''' into an empty string, so a missing code renders as an empty value instead of throwing.
        ''' </summary>
        Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' The cast needs the control to sit in a RepeaterItem template; bound anywhere else,
            ' CType throws InvalidCastException.
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("InternalCode"), _
             CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control44() As DataBoundLiteralControl
            ' Holds two static strings with one bound slot between them, rendered in that order.
            ' Static 0 closes the previous cell and opens a right-aligned cell and div, bound 0 is
            ' the formatted claim, and static 1 closes the div.
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: right; width: 9%; padding-right: 15px;"">" & vbCrLf & "                                                <div>" & vbCrLf & "                                                    ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")
            ' The amount is produced only when this control's DataBinding fires, so the static
            ' layout renders even before any data is bound.
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control44
            Return __ctrl
        End Function

        Public Sub __DataBind__control44(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' IIf turns a DBNull claim into 0 before FormatNumber sees it. IIf evaluates both
            ' branches, which does no harm here because both are plain reads. Digits after the
            ' decimal come from CInt(hdnDecimal.Value), and GroupDigits is False. A claim of
            ' 1234.5 with hdnDecimal "2" becomes "1234.50", and a null claim becomes "0.00". The
            ' decimal separator follows the current culture. A non-numeric hdnDecimal makes CInt
            ' throw.
            target.SetDataBoundString(0, Convert.ToString(FormatNumber(IIf(IsDBNull(Container.DataItem("Claim")), 0, Container.DataItem("Claim")), CInt(hdnDecimal.Value), , , TriState.False), _
             CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the hidden hdnClaim input. It carries the amount as a form value next to the
        ''' visible amount cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control45() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hdnClaim"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control45
            Return __ctrl
        End Function

        Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' Uses the same expression as the visible amount, so the hidden value and the
            ' displayed text match for the same row and hdnDecimal setting.
            target.Value = Convert.ToString(FormatNumber(IIf(IsDBNull(Container.DataItem("Claim")), 0, Container.DataItem("Claim")), CInt(hdnDecimal.Value), , , TriState.False), _
             CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the editable approval-code box. Its class, clsOPApproval, is set as a plain
        ''' attribute so it reaches the rendered tag unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control46() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtOPApprovalCode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsOPApproval")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 85px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "")
            ' MaxLength renders as the input's maxlength attribute, so the browser stops typed
            ' approval codes at 50 characters.
            __ctrl.MaxLength = 50
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control46
            Return __ctrl
        End Function

        Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' Puts the stored ApprovalCode in the visible box; a DBNull column gives an empty box.
            target.Value = Convert.ToString(Container.DataItem("ApprovalCode"), _
             CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control47() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            ' A hidden companion to txtOPApprovalCode with its own class, clshdnOPApproval. It is
            ' bound to the same column, so it carries the code as rendered even after the user
            ' edits the visible box.
            __ctrl.ID = "hdnOPApprovalCode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clshdnOPApproval")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control47
            Return __ctrl
        End Function

        Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("ApprovalCode"), _
             CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control48() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            ' Carries the row's LabResult as a hidden form value; nothing on the row displays it
            ' directly.
            __ctrl.ID = "hdnOPLabResult"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control48
            Return __ctrl
        End Function

        Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("LabResult"), _
             CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control49() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            ' Carries RadioResult as a hidden value. The status icons further on also read this
            ' column, so both reflect the same data.
            __ctrl.ID = "hdnOPRadioResult"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control49
            Return __ctrl
        End Function

        Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("RadioResult"), _
             CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control51() As DataBoundLiteralControl
            ' The single static slot is never set, so this control renders only its bound text:
            ' the encoded tooth number.
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control51
            Return __ctrl
        End Function

        Public Sub __DataBind__control51(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' HtmlEncode stops characters such as < or & in Toothno from being read as markup
            ' inside the textarea. The browser decodes them back, so the editable text matches the
            ' stored value.
            target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("Toothno"), _
             CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control50() As HtmlTextArea
            ' The tooth-number textarea sets maxlength and autocomplete as plain attributes, so
            ' they pass straight to the rendered element.
            Dim __ctrl As New HtmlTextArea()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtOPToothNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "OPToothNo")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("maxlength", "1000")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 25px; white-space: nowrap;")
            ' Text between textarea tags is supplied as a parsed child control. That is how the
            ' bound tooth number becomes the textarea's initial content.
            Dim __child As DataBoundLiteralControl = Me.__BuildControl__control51()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__child)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control52() As ImageButton
            Dim __ctrl As New ImageButton()
            __ctrl.TemplateControl = Me
            ' Applies the page theme's skin first, so the properties set after it take precedence.
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ImageUrl = "../Img/LabResult.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2px; margin-top: 3px")
            ' Inside a Repeater, a click bubbles up as an ItemCommand carrying this CommandName,
            ' so the repeater's command handling can tell which row's button was pressed.
            __ctrl.CommandName = "Print"
            __ctrl.CssClass = "NewButton clsViewResultIP "
            __ctrl.ID = "btnViewResultOP"
            __ctrl.ToolTip = "View Result"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control53() As HtmlInputHidden
            ' Has no DataBinding handler, so it renders with an empty value unless code assigns
            ' one.
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hdnViewResult"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control54() As DataBoundLiteralControl
            ' Holds eleven static strings and ten bound slots, rendered alternately: static 0,
            ' bound 0, static 1, and so on through static 10. Each bound slot is either a fixed
            ' piece of markup or an empty string.
            Dim __ctrl As New DataBoundLiteralControl(11, 10)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                                </div>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            " & vbCrLf & vbCrLf & "                                            <td>" & vbCrLf & "                                                <div>" & vbCrLf & vbCrLf & "                                                    ")
            __ctrl.SetStaticString(1, vbCrLf & vbCrLf & "                                                    ")
            __ctrl.SetStaticString(2, vbCrLf & vbCrLf & "                                                    ")
            __ctrl.SetStaticString(3, vbCrLf & "                                                    ")
            __ctrl.SetStaticString(4, vbCrLf & vbCrLf & "                                                    ")
            __ctrl.SetStaticString(5, vbCrLf & "                                                    ")
            ' Static 6 closes the status div and cell and opens a 2%-wide cell. Bound slots 0 to 5
            ' therefore land in the status area, and slots 6 to 9 land in the narrow badge cell.
            __ctrl.SetStaticString(6, vbCrLf & "                                                    " & vbCrLf & "                                                </div>" & vbCrLf & "                                            </td>" & vbCrLf & vbCrLf & "                                            <td style=""width:2%;"" >" & vbCrLf & "                                                ")
            __ctrl.SetStaticString(7, vbCrLf & "                                                ")
            __ctrl.SetStaticString(8, vbCrLf & "                                                ")
            __ctrl.SetStaticString(9, vbCrLf & "                                                ")
            __ctrl.SetStaticString(10, vbCrLf & "                                                " & vbCrLf & "                                                ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control54
            Return __ctrl
        End Function

        Public Sub __DataBind__control54(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' Slots 0 to 3 pick a lab icon by LabSampleGen: BG for Billed, SC for Sample
            ' Collected, C for Result Completed and CNC for Result not checked. Each slot tests
            ' equality against a different code, so at most one lab icon appears. Non-lab rows and
            ' other codes leave all four slots empty. A DBNull column turns into an empty string
            ' and matches nothing.
            target.SetDataBoundString(0, Convert.ToString(IIf((Container.DataItem("ProcType").ToString() = "LAB" AndAlso (Container.DataItem("LabSampleGen").ToString() = "BG")), "<img src='../Img/Billed.png' title='Billed' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(IIf((Container.DataItem("ProcType").ToString() = "LAB" AndAlso (Container.DataItem("LabSampleGen").ToString() = "SC")), "<img src='../Img/sampleCol.png' title='Sample Collected' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, Convert.ToString(IIf((Container.DataItem("ProcType").ToString() = "LAB" AndAlso (Container.DataItem("LabSampleGen").ToString() = "C")), "<img src='../Img/SendOk.png' title='Result Completed' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(3, _
                Convert.ToString(IIf((Container.DataItem("ProcType").ToString() = "LAB" AndAlso _
                                     (Container.DataItem("LabSampleGen").ToString() = "CNC")), "<img src='../Img/NotApproved.png' title='Result not checked' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), _
                                 CultureInfo.CurrentCulture))
            ' Radiology rows show Result Pending when RadioResult is "N" and Result Completed when
            ' it is "Y". Any other value, or a non-radiology row, shows neither icon.
            target.SetDataBoundString(4, Convert.ToString(IIf((Container.DataItem("RadioResult").ToString() = "N" AndAlso (Container.DataItem("ProcType").ToString() = "RADIOLOGY")), "<img src='../Img/pending.png' title='Result Pending' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(5, Convert.ToString(IIf((Container.DataItem("RadioResult").ToString() = "Y" AndAlso (Container.DataItem("ProcType").ToString() = "RADIOLOGY")), "<img src='../Img/SendOk.png' title='Result Completed' style='width: 16px;height:16px;cursor: pointer;margin-right:3px;'>", ""), _
             CultureInfo.CurrentCulture))
            ' Slots 6 to 9 show a one-letter badge: L, R, P or T. Each slot checks ProcType
            ' against a different value, so a row gets at most one badge, and an unrecognised type
            ' leaves the cell empty. These strings are fixed, so they are inserted without
            ' encoding.
            target.SetDataBoundString(6, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "LAB", "<div class='LgLab' title='Lab'>L</div>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(7, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "RADIOLOGY", "<div class='LgRadiology' title='Radiology'>R</div>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(8, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "PROCEDURE", "<div class='LgProcedure' title='Procedure'>P</div>", ""), _
             CultureInfo.CurrentCulture))
            target.SetDataBoundString(9, Convert.ToString(IIf(Container.DataItem("ProcType").ToString() = "TREATMENT", "<div class='LgTreatment' title='Treatment'>T</div>", ""), _
             CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the hidden "A" marker with the tooltip Approval Code Required. It has no binding,
        ''' so every row renders it the same way.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control55() As Label
            Dim __ctrl As New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblappreq"
            __ctrl.CssClass = "Lgappreq clsViewResultIP"
            __ctrl.ToolTip = "Approval Code Required"
            ' Starts hidden. Only a style change after rendering can show it; nothing here changes
            ' it per row.
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display: none")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("A"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control57() As DataBoundLiteralControl
            ' Same pattern as the tooth-number literal: only the bound slot renders, holding the
            ' encoded remarks.
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control57
            Return __ctrl
        End Function

        Public Sub __DataBind__control57(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' Encoding keeps the remarks literal inside the textarea, so markup typed into earlier
            ' remarks shows as text and cannot close the textarea.
            target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("Remarks"), _
             CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control56() As HtmlTextArea
            ' The remarks textarea follows the same pattern as the tooth-number one, with a
            ' different class and an 80% width.
            Dim __ctrl As New HtmlTextArea()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtOPRemarks"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "remarks")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("maxlength", "1000")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 80%; height: 25px; white-space: nowrap;")
            ' The bound remarks become the textarea's initial text in the same way as the tooth
            ' number: a parsed child literal.
            Dim __child As DataBoundLiteralControl = Me.__BuildControl__control57()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__child)
            Return __ctrl
        End Function

    End Class

End Namespace
