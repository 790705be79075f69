Option Explicit On

Namespace ASP
    Partial Public Class insurance_dlremarksentry_aspx
        Inherits Global.Insurance_DLRemarksEntry

        ''' <summary>
        ''' Builds the literal that becomes the body text of the txtOPModifier text area. The (1, 1)
        ''' sizing reserves one static slot and one data-bound slot. No static string is ever set,
        ''' so the rendered text is just the bound value. The DebuggerNonUserCode attribute makes
        ''' the debugger step over this builder.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(1, 1)
            ' The text stays empty until DataBind reaches the enclosing repeater item. At that
            ' point this handler copies the row's Modifier value into slot 0.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control59
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the modifier literal for one repeater row. It reads the "Modifier" entry of the
        ''' item's data object through a late-bound default indexer. It then stores the text form of
        ''' that entry in data-bound slot 0, which renders inside the text area.
        ''' </summary>
        Public Sub __DataBind__control59(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            ' BindingContainer is the nearest naming container, which here is the RepeaterItem
            ' instantiated from the item template. If this literal were placed outside a repeater
            ' item template, the cast would throw InvalidCastException during binding.
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Convert.ToString returns an empty string for Nothing and for DBNull, so a null
            ' Modifier column renders an empty text area rather than failing. A missing "Modifier"
            ' key in the data item still raises an error at bind time. Numbers and dates are
            ' formatted with the current request culture.
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Modifier"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the per-row txtOPModifier text area, whose content is the bound Modifier value.
        ''' Each repeater item gets its own instance, and the item acts as a naming container.
        ''' Because of that, the repeated ID "txtOPModifier" is unique in the rendered page once
        ''' ASP.NET prefixes it with the item's client ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As System.Web.UI.HtmlControls.HtmlTextArea
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlTextArea()
            ' Linking the control to this page lets it resolve relative paths and expressions
            ' against the page during rendering.
            ctrl.TemplateControl = Me
            ctrl.ID = "txtOPModifier"
            ' Attributes set through IAttributeAccessor go into the control's Attributes
            ' collection. They are written to the HTML tag verbatim, with no server-side checking
            ' of names or values.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "modifier")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "1000")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("pasteable", "")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%; height: 25px; white-space: nowrap;")
            ' The bound literal is added as a parsed child, so its text becomes the text area's
            ' inner content. The result is that the Modifier value appears as the editable text
            ' that posts back with the form.
            Dim literal As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control59()
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(literal)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the placeholder first entry of the ddlreqdoc list. Only Text is set, so
        ''' ListItem.Value falls back to the text. Selecting this entry therefore posts the value
        ''' "Select" unless other code changes it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As System.Web.UI.WebControls.ListItem
            Dim item As New System.Web.UI.WebControls.ListItem()
            item.Text = "Select"
            Return item
        End Function

        ''' <summary>
        ''' Fills the supplied Items collection in place instead of returning a new one. Entries
        ''' added later by other code will follow "Select" in the list.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)
            Dim item As System.Web.UI.WebControls.ListItem = Me.__BuildControl__control63()
            __ctrl.Add(item)
        End Sub

        ''' <summary>
        ''' Builds the per-row ddlreqdoc drop-down list that sits inside the tdreqdoctor cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As System.Web.UI.WebControls.DropDownList
            Dim ctrl As New System.Web.UI.WebControls.DropDownList()
            ' The theme skin is applied before the ID and other properties are assigned. As a
            ' result, the explicit Visible and Width values below override anything the stylesheet
            ' skin sets.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlreqdoc"
            ' A server control with Visible = False produces no HTML at all. The list therefore
            ' never reaches the browser, and client script cannot find it, unless server code sets
            ' Visible to True before rendering.
            ctrl.Visible = False
            ' Width is stored as a percentage unit, so it renders as "98%" of the containing cell
            ' rather than as pixels.
            ctrl.Width = New System.Web.UI.WebControls.Unit(98.0R, System.Web.UI.WebControls.UnitType.Percentage)
            Me.__BuildControl__control62(ctrl.Items)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the server-side td cell tdreqdoctor for each row, wrapping the ddlreqdoc list in
        ''' a div. It is created as an HtmlTableCell rather than plain markup, so the cell exists in
        ''' the control tree under its ID. Server code can then locate it per item.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "tdreqdoctor"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 8%; text-overflow: ellipsis; max-width: 100px;")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "content")
            Dim dropDown As System.Web.UI.WebControls.DropDownList
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            ' Whitespace and the opening div tag are emitted as literal children. They are added
            ' before the list, and children render in the order they are added.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                <div>" & vbCrLf & "                                                    "))
            dropDown = Me.__BuildControl__control61()
            ' The drop-down is placed between the div's opening and closing literals. Reordering
            ' these three AddParsedSubObject calls would move the list outside the div in the
            ' output.
            parser.AddParsedSubObject(dropDown)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                </div>" & vbCrLf & "                                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Item template builder for the outpatient remarks repeater. It runs once per data row and
        ''' appends every child control and markup fragment of one table row to the supplied item
        ''' container. Controls and literal text are added strictly in output order. Inserting or
        ''' moving a call shifts where that fragment appears in the row's HTML.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As System.Web.UI.Control)
            Dim ctl16 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control16()
            ' The container is used through IParserAccessor so that each child goes through
            ' AddParsedSubObject, the same path used when markup is parsed. That keeps child
            ' ordering identical to document order.
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(ctl16)
            Dim ctl17 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control17()
            parser.AddParsedSubObject(ctl17)
            Dim ctl18 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control18()
            parser.AddParsedSubObject(ctl18)
            Dim ctl19 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control19()
            parser.AddParsedSubObject(ctl19)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl20 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control20()
            parser.AddParsedSubObject(ctl20)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl21 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control21()
            parser.AddParsedSubObject(ctl21)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl22 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control22()
            parser.AddParsedSubObject(ctl22)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl23 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control23()
            parser.AddParsedSubObject(ctl23)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl24 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control24()
            parser.AddParsedSubObject(ctl24)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl25 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control25()
            parser.AddParsedSubObject(ctl25)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl26 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control26()
            parser.AddParsedSubObject(ctl26)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl27 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control27()
            parser.AddParsedSubObject(ctl27)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                 "))
            Dim ctl28 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control28()
            parser.AddParsedSubObject(ctl28)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl29 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control29()
            parser.AddParsedSubObject(ctl29)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl30 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control30()
            parser.AddParsedSubObject(ctl30)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Dim ctl31 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control31()
            parser.AddParsedSubObject(ctl31)
            Dim ctl32 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control32()
            parser.AddParsedSubObject(ctl32)
            Dim ctl33 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control33()
            parser.AddParsedSubObject(ctl33)
            Dim ctl34 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control34()
            parser.AddParsedSubObject(ctl34)
            Dim ctl35 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control35()
            parser.AddParsedSubObject(ctl35)
            Dim ctl36 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control36()
            parser.AddParsedSubObject(ctl36)
            Dim ctl37 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control37()
            parser.AddParsedSubObject(ctl37)
            Dim ctl38 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control38()
            parser.AddParsedSubObject(ctl38)
            Dim ctl39 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control39()
            parser.AddParsedSubObject(ctl39)
            Dim ctl40 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control40()
            parser.AddParsedSubObject(ctl40)
            Dim ctl41 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control41()
            parser.AddParsedSubObject(ctl41)
            Dim ctl42 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control42()
            parser.AddParsedSubObject(ctl42)
            Dim ctl43 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control43()
            parser.AddParsedSubObject(ctl43)
            Dim ctl44 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control44()
            parser.AddParsedSubObject(ctl44)
            Dim ctl45 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control45()
            parser.AddParsedSubObject(ctl45)
            ' Longer static markup comes from the page's string resource rather than inline string
            ' literals. The arguments are an offset, a length and an ASCII-only flag into that
            ' resource. Changing the surrounding markup would need matching resource data, not an
            ' edit here.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18292, 283, True))
            Dim ctl46 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control46()
            parser.AddParsedSubObject(ctl46)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
            Dim ctl47 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control47()
            parser.AddParsedSubObject(ctl47)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
            Dim ctl48 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control48()
            parser.AddParsedSubObject(ctl48)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
            Dim ctl49 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control49()
            parser.AddParsedSubObject(ctl49)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18575, 284, True))
            Dim ctl50 As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControl__control50()
            parser.AddParsedSubObject(ctl50)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18859, 421, True))
            Dim ctl52 As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control52()
            parser.AddParsedSubObject(ctl52)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
            Dim ctl53 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control53()
            parser.AddParsedSubObject(ctl53)
            Dim ctl54 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control54()
            parser.AddParsedSubObject(ctl54)
            ' A server Label sits between the bound literal and the next resource-based markup, so
            ' it renders at exactly that point in the row.
            Dim ctl55 As System.Web.UI.WebControls.Label = Me.__BuildControl__control55()
            parser.AddParsedSubObject(ctl55)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19280, 299, True))
            Dim ctl56 As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControl__control56()
            parser.AddParsedSubObject(ctl56)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19579, 303, True))
            ' The modifier text area is the last editable control before the cell closes. Its
            ' bound content comes from the Modifier column through __DataBind__control59.
            Dim ctl58 As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControl__control58()
            parser.AddParsedSubObject(ctl58)
            ' This literal closes the div and td that earlier markup in the row opened. The
            ' tdreqdoctor cell added next therefore starts a new table cell.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                </div>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            "))
            ' The requested-doctor cell is appended as the final cell of the row. The trailing
            ' literal then closes the tr.
            Dim ctl60 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control60()
            parser.AddParsedSubObject(ctl60)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </tr>" & vbCrLf & "                                    "))
        End Sub

        ''' <summary>
        ''' Footer template builder. It emits only the closing tbody and table tags, so the table
        ''' markup is well formed only when the header and item templates have opened those
        ''' elements. It has no data-bound content and renders once per repeater regardless of how
        ''' many rows are bound.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control64(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </tbody> </table>" & vbCrLf & "                                    "))
        End Sub

        ''' <summary>
        ''' Creates the RptrOPDiagnoRemarks repeater and connects its three templates. Each template
        ''' is a CompiledTemplateBuilder wrapping a builder delegate. The repeater calls the
        ''' delegate to instantiate the header once, the item template once per data row, and the
        ''' footer once. That instantiation happens whenever the repeater is data-bound or rebuilt
        ''' from view state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptrOPDiagnoRemarks() As System.Web.UI.WebControls.Repeater
            Dim ctrl As New System.Web.UI.WebControls.Repeater()
            ' The page field is assigned before the templates are set, so page code can reference
            ' the repeater through RptrOPDiagnoRemarks as soon as this builder returns.
            Me.RptrOPDiagnoRemarks = ctrl
            ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            ' Only an ItemTemplate is set, with no AlternatingItemTemplate. Every data row, odd or
            ' even, is built by __BuildControl__control15.
            ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control15))
            ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control64))
            ctrl.ID = "RptrOPDiagnoRemarks"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the chkAllapp header checkbox with CSS class chkAllIpapp. It is a server control,
        ''' so its checked state posts back and is restored. The explicit "type" attribute only
        ''' duplicates what HtmlInputCheckBox already renders.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkAllapp"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "chkAllIpapp")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the chkAllremark header checkbox with CSS class chkAllIpremark. It is built the
        ''' same way as chkAllapp.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkAllremark"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "chkAllIpremark")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the chkAllmodifer header checkbox with CSS class chkAllIpmodifer. It sits in the
        ''' Modifier column header written by __BuildControl__control65.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkAllmodifer"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "chkAllIpmodifer")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the "Req.Doctor" header cell as a server-side th with ID threqdoctor. Unlike the
        ''' neighbouring header cells, which are plain literal text, this one exists in the control
        ''' tree, so server code can reach it under its ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlTableCell("th")
            ctrl.TemplateControl = Me
            ctrl.ID = "threqdoctor"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 9%;")
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            ' The header caption and trailing whitespace are a single literal child, so the
            ' caption text can only be changed by replacing this literal.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Req.Doctor" & vbCrLf & "                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Header template builder for a table whose rows use the ClassIPDiagno class. It writes
        ''' the opening markup from the resource block, then places the three select-all checkboxes
        ''' and the Req.Doctor cell between literal fragments. It ends by closing the header row and
        ''' thead and opening tbody. The tbody must be closed by a matching footer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As System.Web.UI.Control)
            Dim chkApp As System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim chkRemark As System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim chkModifier As System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim doctorCell As System.Web.UI.HtmlControls.HtmlTableCell
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            ' The first resource fragment carries the table opening and the leading header cells.
            ' The chkAllapp checkbox must follow it directly to land inside its header cell.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19882, 1629, True))
            chkApp = Me.__BuildControl__control66()
            parser.AddParsedSubObject(chkApp)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21511, 667, True))
            chkRemark = Me.__BuildControl__control67()
            parser.AddParsedSubObject(chkRemark)
            ' This inline fragment closes the remarks header cell and opens the Modifier header
            ' cell. The chkAllmodifer checkbox added next therefore renders under the "Modifier"
            ' caption.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </th>" & vbCrLf & "                                                    <th style=""width: 9%;"">Modifier" & vbCrLf & "                                                        "))
            chkModifier = Me.__BuildControl__control68()
            parser.AddParsedSubObject(chkModifier)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </th>" & vbCrLf & "                                                    "))
            doctorCell = Me.__BuildControl__control69()
            parser.AddParsedSubObject(doctorCell)
            ' The header ends by opening tbody. Item rows rendered after the header fall inside
            ' it, until a footer closes the tbody.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                </tr>" & vbCrLf & "                                            </thead>" & vbCrLf & "                                            <tbody>" & vbCrLf & "                                    "))
        End Sub

        ''' <summary>
        ''' Builds the literal that opens each ClassIPDiagno row and its first cell, which shows a
        ''' running row number. It has two static slots and one bound slot, rendered as static 0,
        ''' bound 0, static 1. The row opening tag, the number and the trailing whitespace therefore
        ''' come out in that order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <tr class=""ClassIPDiagno"">" & vbCrLf & "                                            <td style=""width: 2%;"" class=""tblRwIndx"">" & vbCrLf & "                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control71
            Return ctrl
        End Function

        ''' <summary>
        ''' Writes the 1-based position of the current row into the row-number cell. It uses
        ''' ItemIndex, not a data column, so numbering follows bind order and ignores any value in
        ''' the data.
        ''' </summary>
        Public Sub __DataBind__control71(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' ItemIndex is zero-based, so adding 1 makes the numbering start at one. For example,
            ' the third bound row has ItemIndex 2 and displays "3".
            target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnType. Its value comes from the row's Type column, so
        ''' the value travels with the form post and can be read back from each item on the server.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnType"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control72
            Return ctrl
        End Function

        Public Sub __DataBinding__control72(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' A null or DBNull Type becomes an empty string, so the hidden field is still rendered
            ' with an empty value.
            target.Value = System.Convert.ToString(Container.DataItem("Type"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnIPActivity, which carries the row's ActivityID value
        ''' through a postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnIPActivity"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control73
            Return ctrl
        End Function

        Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("ActivityID"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the literal that closes the row-number cell and opens a hidden cell containing a
        ''' hidden div. The bound Slno value is written as text between the two static slots, inside
        ''' that div. The text is present in the HTML but not displayed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""display: none;"">" & vbCrLf & "                                                <div style=""display: none;"">" & vbCrLf & "                                                    ")
            ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control74
            Return ctrl
        End Function

        ''' <summary>
        ''' Places the row's Slno value into the hidden div. The same column is also copied into
        ''' hdnIPSerial, so the serial appears twice in each row: once as markup text and once as a
        ''' posted field value.
        ''' </summary>
        Public Sub __DataBind__control74(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnIPSerial. It carries the class clsIPSerial, so markup
        ''' selectors can find every row's serial by class instead of by the prefixed per-item ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnIPSerial"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "clsIPSerial")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control75
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies Slno into the hidden field value. Unlike the div text written by
        ''' __DataBind__control74, this value is submitted with the form.
        ''' </summary>
        Public Sub __DataBinding__control75(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnBmccnt, whose value is the bmc_cnt column converted
        ''' to text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnBmccnt"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control76
            Return ctrl
        End Function

        Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' A numeric bmc_cnt is formatted with the current culture. For example, a count of
            ' 1234 could render with a group separator in some cultures, and any code reading the
            ' field back must parse it the same way.
            target.Value = System.Convert.ToString(Container.DataItem("bmc_cnt"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnpdcodesub, which carries the tsc_pdcodesub column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnpdcodesub"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control77
            Return ctrl
        End Function

        Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("tsc_pdcodesub"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnreptype, which carries the pdc_reptype column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnreptype"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control78
            Return ctrl
        End Function

        Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("pdc_reptype"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hdnpgcode, which carries the pg_code column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnpgcode"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control79
            Return ctrl
        End Function

        ''' <summary>
        ''' This is the last of the row's bound hidden fields. Each of these handlers runs only when
        ''' the repeater item is data-bound. On a postback without rebinding, the values come back
        ''' from view state and post data instead.
        ''' </summary>
        Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("pg_code"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub
    End Class
End Namespace
