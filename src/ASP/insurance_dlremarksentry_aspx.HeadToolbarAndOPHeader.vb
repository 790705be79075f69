Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class insurance_dlremarksentry_aspx
    Inherits Global.Insurance_DLRemarksEntry
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared across every instance of this page type, so the resource read and dependency wrapping
    ''' in the constructor's If block run once per application domain, not once per request; later
    ''' constructions skip straight to the path and timeout assignments.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' Holds the value ReadStringResource returns on first construction; FrameworkInitialize passes
    ''' it to SetStringResourcePointer so that every offset/length pair given to
    ''' WriteUTF8ResourceString and CreateResourceBasedLiteralControl reads from this one block.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' The wrapped pair of dependency paths, built once in the constructor and attached to each new
    ''' instance by AddWrappedFileDependencies in FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Sets the app-relative path on every instance, performs the shared one-time setup guarded by
    ''' __initialized, then sets the script timeout; the timeout line sits outside the If block, so
    ''' it runs on every construction, not only the first.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        ' Assigned per instance, outside the one-time block; relative URLs on the page resolve
        ' against the folder in this path, ~/Insurance/.
        Me.AppRelativeVirtualPath = "~/Insurance/DLRemarksEntry.aspx"
        If Not insurance_dlremarksentry_aspx.__initialized Then
            insurance_dlremarksentry_aspx.__stringResource = Me.ReadStringResource()
            ' An upper bound of 1 gives two slots, indices 0 and 1: the markup file and its
            ' code-behind file.
            Dim dependencies(1) As String
            dependencies(0) = "~/Insurance/DLRemarksEntry.aspx"
            dependencies(1) = "~/Insurance/DLRemarksEntry.aspx.vb"
            insurance_dlremarksentry_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            ' The flag is set only after both shared fields are assigned, so an exception from
            ' ReadStringResource or GetWrappedFileDependencies leaves it False and the next
            ' construction tries the setup again.
            insurance_dlremarksentry_aspx.__initialized = True
        End If
        ' ScriptTimeout is measured in seconds; 30000000 seconds is roughly 347 days.
        Me.Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False stops the framework from binding Page_Load-style methods to events by their
    ''' names, so such a handler on the base class runs only if it is attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Builds the meta element declaring UTF-8 content; writing through IAttributeAccessor emits
    ''' the "http-equiv" name and its value exactly as given.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlMeta
        Dim ctrl As New HtmlMeta()
        CType(ctrl, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
        ctrl.Content = "text/html; charset=utf-8"
        Return ctrl
    End Function

    ''' <summary>
    ''' Relative to the page's folder ~/Insurance/, "../css/EMRStyle.css" points to
    ''' ~/css/EMRStyle.css; placing the page at a different folder depth would change what all four
    ''' stylesheet paths reach.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    ''' <summary>
    ''' Same pattern as the previous link; it is added after EMRStyle.css, so for selectors of equal
    ''' specificity this sheet's rules take precedence.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRPatientRecord.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    ''' <summary>
    ''' Unlike the other three links this one sets no type attribute; rel="stylesheet" is enough for
    ''' browsers to load it as CSS. Its path also climbs one folder above ~/Insurance/.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    ''' <summary>
    ''' Added last among the links, so its rules override the three earlier sheets for selectors of
    ''' equal specificity.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/NSStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    ''' <summary>
    ''' Assembles the head with five children in this exact order: the meta tag, then the four
    ''' stylesheet links. __Render__control2 fetches them by position 0 through 4, so removing a
    ''' child makes that method throw ArgumentOutOfRangeException, and adding or reordering children
    ''' renders the wrong elements or leaves some unrendered.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim ctrl As New HtmlHead("head")
        Dim meta As HtmlMeta = Me.__BuildControl__control3()
        Dim link1, link2, link3, link4 As HtmlLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(meta)
        link1 = Me.__BuildControl__control4()
        parser.AddParsedSubObject(link1)
        link2 = Me.__BuildControl__control5()
        parser.AddParsedSubObject(link2)
        link3 = Me.__BuildControl__control6()
        parser.AddParsedSubObject(link3)
        link4 = Me.__BuildControl__control7()
        parser.AddParsedSubObject(link4)
        ' Replaces the head's default child rendering with __Render__control2, so the head emits
        ' the five children followed by the script text that method writes; without this delegate
        ' none of that script would appear.
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control2))
        Return ctrl
    End Function

    ''' <summary>
    ''' Renders the five head children by index, then writes script text in which fixed segments
    ''' from the string resource alternate with request values. CallEntry, Page, OPIP and CallFrom
    ''' are each read through Request(name), which searches query string, form, cookies and server
    ''' variables, and each goes through JavaScriptStringEncode, which escapes quotes, backslashes
    ''' and control characters so the value fits inside a quoted script literal; an absent value is
    ''' written as an empty string.
    ''' </summary>
    Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        ' The resource segments are contiguous: 0+776=776, 776+762=1538, 1538+2021=3559,
        ' 3559+3481=7040, and 7040+8952=15992, which is where the first segment in
        ' __BuildControl__control10 begins. A change in any segment's length moves every later
        ' offset.
        Me.WriteUTF8ResourceString(__w, 0, 776, True)
        ' CallEntry is written twice: first on the left of a comparison with '' and then as the
        ' value assigned to _ReqFrom inside that branch. With CallEntry=ABC the output reads ABC'
        ' != '') { _ReqFrom = 'ABC, followed by the next resource segment.
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("CallEntry")))
        __w.Write("' != '') {" & vbCrLf & "                _ReqFrom = '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("CallEntry")))
        Me.WriteUTF8ResourceString(__w, 776, 762, True)
        ' Page follows the same double-write pattern, feeding first a comparison with '' and then
        ' the ReqFrm assignment.
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
        __w.Write("' != '') {" & vbCrLf & "                ReqFrm = '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
        Me.WriteUTF8ResourceString(__w, 1538, 2021, True)
        ' OPIP and CallFrom are each written once: OPIP between the segments at 1538 and 3559,
        ' CallFrom between those at 3559 and 7040.
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("OPIP")))
        Me.WriteUTF8ResourceString(__w, 3559, 3481, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("CallFrom")))
        Me.WriteUTF8ResourceString(__w, 7040, 8952, True)
    End Sub

    ''' <summary>
    ''' Stored in the ScriptManager2 field; __BuildControlform1 adds it to the form ahead of
    ''' updateProgress1 and UpdatePanel1, which depend on it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager2() As ScriptManager
        Dim ctrl As New ScriptManager()
        ScriptManager2 = ctrl
        ctrl.ID = "ScriptManager2"
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the progress template's container with a static "Working...Please Wait..." block; it
    ''' runs each time the template is instantiated.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' No AssociatedUpdatePanelID is assigned, so this progress template appears during any
    ''' asynchronous postback on the page, not only those from UpdatePanel1.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlupdateProgress1() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        updateProgress1 = ctrl
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
        ctrl.ID = "updateProgress1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Sits inside UpdatePanel1's content template, added by __BuildControl__control9, which is why
    ''' TemplateControl points at the page; it is rendered again whenever that panel updates.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnMtbslno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnMtbslno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMtbslno"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption for the co-pay ceiling; it and lblCeil are placed inside the DivCeil block, which
    ''' starts hidden with display: none.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlspnCeil() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spnCeil = ctrl
        ctrl.ID = "spnCeil"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("<b>Co-Pay Ceil Amount:</b>"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Has no child content here, so any amount it displays is supplied at run time.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblCeil() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        lblCeil = ctrl
        ctrl.ID = "lblCeil"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px; font-weight: bold;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnrefdoctor() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Spnrefdoctor = ctrl
        ctrl.ID = "Spnrefdoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("<b>Req.Doctor: </b>"))
        Return ctrl
    End Function

    ''' <summary>
    ''' ApplyStyleSheetSkin runs before ID and any other property is set, so a stylesheet-theme skin
    ''' supplies defaults that properties set afterwards can override.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlreqdoctor() As DropDownList
        Dim ctrl As New DropDownList()
        ddlreqdoctor = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlreqdoctor"
        Return ctrl
    End Function

    ''' <summary>
    ''' The type is "button", so clicking it does not submit the form by itself.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnrefdoctor() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnrefdoctor = ctrl
        ctrl.ID = "btnrefdoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "Apply to all"
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Apply to all")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnreqdoctor() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnreqdoctor = ctrl
        ctrl.ID = "hdnreqdoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' Groups the requesting-doctor caption, drop-down, "Apply to all" button and hidden field in a
    ''' right-floated box 35px high. The whitespace literals between them only shape the emitted
    ''' HTML, yet they still count as children in this div's Controls collection.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivrefdoctor() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        divrefdoctor = ctrl
        ctrl.ID = "divrefdoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 12px;  float: right; height: 35px")
        Dim span As HtmlGenericControl
        Dim dropDown As DropDownList
        Dim button As HtmlInputButton
        Dim hidden As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        span = Me.__BuildControlSpnrefdoctor()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        dropDown = Me.__BuildControlddlreqdoctor()
        parser.AddParsedSubObject(dropDown)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        button = Me.__BuildControlbtnrefdoctor()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        hidden = Me.__BuildControlhdnreqdoctor()
        parser.AddParsedSubObject(hidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblCatSelection() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        lblCatSelection = ctrl
        ctrl.ID = "lblCatSelection"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Category Selection:"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCatSelection() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtCatSelection = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtCatSelection"
        Return ctrl
    End Function

    ''' <summary>
    ''' Starts hidden through display: none, so the category label and text box take no space on the
    ''' page until that style is changed.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDivCatSelection() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        DivCatSelection = ctrl
        ctrl.ID = "DivCatSelection"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "StyleCat")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim label As HtmlGenericControl
        Dim input As HtmlInputText
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        label = Me.__BuildControllblCatSelection()
        parser.AddParsedSubObject(label)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        input = Me.__BuildControltxtCatSelection()
        parser.AddParsedSubObject(input)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Return ctrl
    End Function

    ''' <summary>
    ''' None of the three header check boxes is stored in a page field; they are reachable only
    ''' through the header item's control tree. Their class values render exactly as written, while
    ''' their rendered ids can be altered by the repeater's naming container.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkAllapp"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkAllapp")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkAllremark"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkAllremark")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkAllmodifer"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkAllmodifer")
        Return ctrl
    End Function

    ''' <summary>
    ''' Server-side header cell for the requesting-doctor column, 9% wide; as an HtmlTableCell it
    ''' can be hidden or changed from code on each request.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("th")
        ctrl.TemplateControl = Me
        ctrl.ID = "threqdoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 9%;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Req.Doctor" & vbCrLf & "                                                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds header-row content for a Repeater: two resource segments, 15992/1633 and 17625/667,
    ''' continue directly from the head script's last segment (15992+1633=17625) and surround the
    ''' select-all check boxes; closing literals then end the row, close thead and open tbody.
    ''' Nothing here closes the table, so that is left to markup added after the items.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim chkApp, chkRemark, chkModifier As HtmlInputCheckBox
        Dim cell As HtmlTableCell
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15992, 1633, True))
        chkApp = Me.__BuildControl__control11()
        parser.AddParsedSubObject(chkApp)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17625, 667, True))
        chkRemark = Me.__BuildControl__control12()
        parser.AddParsedSubObject(chkRemark)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </th>" & vbCrLf & "                                                    <th style=""width: 9%;"">Modifier" & vbCrLf & "                                                        "))
        chkModifier = Me.__BuildControl__control13()
        parser.AddParsedSubObject(chkModifier)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </th>" & vbCrLf & "                                                    "))
        cell = Me.__BuildControl__control14()
        parser.AddParsedSubObject(cell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </tr>" & vbCrLf & "                                            </thead>" & vbCrLf & "                                            <tbody>" & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' DataBoundLiteralControl(2, 1) holds two static strings and one bound slot, rendered as
    ''' static 0, bound 0, static 1; here it opens the row and its index cell and leaves the slot
    ''' for the row number.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <tr class=""ClassOPDiagno"">" & vbCrLf & "                                            <td style=""width: 2%;"" class=""tblRwIndx"">" & vbCrLf & "                                                ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control16
        Return ctrl
    End Function

    ''' <summary>
    ''' Runs on each item's DataBinding. BindingContainer is the RepeaterItem, whose ItemIndex is
    ''' zero-based, so the third data row (ItemIndex 2) shows 3. If this control were placed outside
    ''' a RepeaterItem, the CType would throw InvalidCastException.
    ''' </summary>
    Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnOPActivity"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsOPActivity")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control17
        Return ctrl
    End Function

    ''' <summary>
    ''' DataItem is indexed by column name through late binding, so a bound row without an
    ''' ActivityID column throws at run time. Convert.ToString turns DBNull or Nothing into an empty
    ''' string, so a null ActivityID gives an empty hidden value.
    ''' </summary>
    Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("ActivityID"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the index cell and opens a hidden cell and div; its bound slot carries Slno as plain
    ''' text, the same value __DataBinding__control19 places in hdnOPSerial.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""display: none;"">" & vbCrLf & "                                                <div style=""display: none;"">" & vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control18
        Return ctrl
    End Function

    Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("Slno"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hdnOPSerial and hdnOPActivity are the only hidden fields in this row with class attributes,
    ''' clsOPSerial and clsOPActivity.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnOPSerial"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsOPSerial")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
        Return ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("Slno"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The remaining hidden fields each copy one column of the bound row (bmc_cnt, tsc_pdcodesub,
    ''' pdc_reptype) and give the same empty-string result for null values.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnBmccnt"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control20
        Return ctrl
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("bmc_cnt"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnpdcodesub"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
        Return ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("tsc_pdcodesub"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnreptype"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control22
        Return ctrl
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("pdc_reptype"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Wired to __DataBinding__control23, so its value is assigned during data binding like the
    ''' other hidden fields in the row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnpgcode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control23
        Return ctrl
    End Function
End Class
End Namespace
