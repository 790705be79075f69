Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class insurance_dlremarksentry_aspx
    Inherits Global.Insurance_DLRemarksEntry

    ''' <summary>
    ''' Per-row requesting-doctor drop-down. With Visible set to False the server renders nothing
    ''' for it, not even a hidden element, until code sets Visible to True. Its list items come from
    ''' __BuildControl__control116, which runs after the skin, ID and width are applied.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As DropDownList
        Dim dropDown As DropDownList = New DropDownList()
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "ddlreqdoc"
        dropDown.Visible = False
        ' A Unit of 98 with UnitType.Percentage renders as width:98%, sized against the enclosing
        ' div.
        dropDown.Width = New Unit(98.0R, UnitType.Percentage)
        __BuildControl__control116(dropDown.Items)
        Return dropDown
    End Function

    ''' <summary>
    ''' Row cell tdreqdoctor, capped at 100px with ellipsis overflow, wrapping the ddlreqdoc
    ''' drop-down in a plain div; __BuildControl__control70 adds it as the row's last server
    ''' control.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.TemplateControl = Me
        cell.ID = "tdreqdoctor"
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%; text-overflow: ellipsis; max-width: 100px;")
        DirectCast(cell, IAttributeAccessor).SetAttribute("class", "content")
        Dim doctorList As DropDownList
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <div>" & vbCrLf & "                                                    "))
        doctorList = __BuildControl__control115()
        parser.AddParsedSubObject(doctorList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                </div>" & vbCrLf & "                                            "))
        Return cell
    End Function

    ''' <summary>
    ''' Item template for RptrIPDiagnoRemarks: the Repeater calls it once per data item through the
    ''' CompiledTemplateBuilder, so every control here is created new for each row. The sequence of
    ''' AddParsedSubObject calls sets both the render order and each child's position in the item's
    ''' Controls collection, so reordering changes the emitted row and any lookup by index. IDs
    ''' repeat in every row, and the RepeaterItem naming container keeps their UniqueID values
    ''' distinct.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control70(ByVal __ctrl As Control)
        ' literal71 is the only child built at its declaration; it is still added first, so the
        ' row opens with its output.
        Dim literal71 As DataBoundLiteralControl = __BuildControl__control71()
        Dim hidden80, hidden81, hidden82, hidden83, hidden84 As HtmlInputHidden
        Dim literal85 As DataBoundLiteralControl
        Dim hidden86 As HtmlInputHidden
        Dim literal87 As DataBoundLiteralControl
        Dim hidden88 As HtmlInputHidden
        Dim literal89 As DataBoundLiteralControl
        Dim hidden72, hidden90 As HtmlInputHidden
        Dim textBox91 As TextBox
        Dim hidden92, hidden93, hidden94 As HtmlInputHidden
        Dim literal95 As DataBoundLiteralControl
        Dim hidden96 As HtmlInputHidden
        Dim literal97 As DataBoundLiteralControl
        Dim hidden98 As HtmlInputHidden
        Dim literal99 As DataBoundLiteralControl
        Dim hidden73, hidden100 As HtmlInputHidden
        Dim input101 As HtmlInputText
        Dim hidden102, hidden103, hidden104 As HtmlInputHidden
        Dim textArea105 As HtmlTextArea
        Dim imageButton107 As ImageButton
        Dim hidden108 As HtmlInputHidden
        Dim literal109 As DataBoundLiteralControl
        Dim textArea110 As HtmlTextArea
        Dim literal74 As DataBoundLiteralControl
        Dim textArea112 As HtmlTextArea
        Dim cell114 As HtmlTableCell
        Dim hidden75, hidden76, hidden77, hidden78, hidden79 As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal71)
        hidden72 = __BuildControl__control72()
        parser.AddParsedSubObject(hidden72)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden73 = __BuildControl__control73()
        parser.AddParsedSubObject(hidden73)
        literal74 = __BuildControl__control74()
        parser.AddParsedSubObject(literal74)
        hidden75 = __BuildControl__control75()
        parser.AddParsedSubObject(hidden75)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden76 = __BuildControl__control76()
        parser.AddParsedSubObject(hidden76)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden77 = __BuildControl__control77()
        parser.AddParsedSubObject(hidden77)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden78 = __BuildControl__control78()
        parser.AddParsedSubObject(hidden78)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden79 = __BuildControl__control79()
        parser.AddParsedSubObject(hidden79)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden80 = __BuildControl__control80()
        parser.AddParsedSubObject(hidden80)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden81 = __BuildControl__control81()
        parser.AddParsedSubObject(hidden81)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden82 = __BuildControl__control82()
        parser.AddParsedSubObject(hidden82)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden83 = __BuildControl__control83()
        parser.AddParsedSubObject(hidden83)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidden84 = __BuildControl__control84()
        parser.AddParsedSubObject(hidden84)
        ' From here hidden fields alternate with data-bound literals with no whitespace literal
        ' between them, so their output sits directly adjacent in the emitted row.
        literal85 = __BuildControl__control85()
        parser.AddParsedSubObject(literal85)
        hidden86 = __BuildControl__control86()
        parser.AddParsedSubObject(hidden86)
        literal87 = __BuildControl__control87()
        parser.AddParsedSubObject(literal87)
        hidden88 = __BuildControl__control88()
        parser.AddParsedSubObject(hidden88)
        literal89 = __BuildControl__control89()
        parser.AddParsedSubObject(literal89)
        hidden90 = __BuildControl__control90()
        parser.AddParsedSubObject(hidden90)
        ' Closes the first cell and opens a 12%-wide cell whose div holds textBox91 and everything
        ' added after it, up to the closing literal before cell114.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""width: 12%;"">" & vbCrLf & "                                                <div>" & vbCrLf & "                                                    "))
        textBox91 = __BuildControl__control91()
        parser.AddParsedSubObject(textBox91)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                    "))
        hidden92 = __BuildControl__control92()
        parser.AddParsedSubObject(hidden92)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        hidden93 = __BuildControl__control93()
        parser.AddParsedSubObject(hidden93)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        hidden94 = __BuildControl__control94()
        parser.AddParsedSubObject(hidden94)
        literal95 = __BuildControl__control95()
        parser.AddParsedSubObject(literal95)
        hidden96 = __BuildControl__control96()
        parser.AddParsedSubObject(hidden96)
        literal97 = __BuildControl__control97()
        parser.AddParsedSubObject(literal97)
        hidden98 = __BuildControl__control98()
        parser.AddParsedSubObject(hidden98)
        literal99 = __BuildControl__control99()
        parser.AddParsedSubObject(literal99)
        hidden100 = __BuildControl__control100()
        parser.AddParsedSubObject(hidden100)
        ' The resource segments in this template run back to back: 22178+283=22461,
        ' 22461+284=22745, 22745+367=23112, and 23112+303=23415, where the segment in
        ' __BuildControl__control9 begins; changing one length moves every later offset.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22178, 283, True))
        input101 = __BuildControl__control101()
        parser.AddParsedSubObject(input101)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        hidden102 = __BuildControl__control102()
        parser.AddParsedSubObject(hidden102)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        hidden103 = __BuildControl__control103()
        parser.AddParsedSubObject(hidden103)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        hidden104 = __BuildControl__control104()
        parser.AddParsedSubObject(hidden104)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22461, 284, True))
        textArea105 = __BuildControl__control105()
        parser.AddParsedSubObject(textArea105)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22745, 367, True))
        imageButton107 = __BuildControl__control107()
        parser.AddParsedSubObject(imageButton107)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                    "))
        hidden108 = __BuildControl__control108()
        parser.AddParsedSubObject(hidden108)
        literal109 = __BuildControl__control109()
        parser.AddParsedSubObject(literal109)
        textArea110 = __BuildControl__control110()
        parser.AddParsedSubObject(textArea110)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23112, 303, True))
        textArea112 = __BuildControl__control112()
        parser.AddParsedSubObject(textArea112)
        ' Closes the div and cell opened earlier, so tdreqdoctor becomes a sibling cell rather
        ' than being nested inside them.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </div>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            "))
        cell114 = __BuildControl__control114()
        parser.AddParsedSubObject(cell114)
        ' Ends the row, so each instantiation adds exactly one table row ahead of the footer's
        ' closing tags.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </tr>" & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' Footer for RptrIPDiagnoRemarks: closes tbody and table, so the header template has to open
    ''' both for the rendered markup to be well formed.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control118(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </tbody> </table>" & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' On data binding the Repeater instantiates the header once, the item template once per data
    ''' item, and the footer once; with an empty data source the header and footer still render,
    ''' giving a table with no body rows. Each CompiledTemplateBuilder runs its named builder
    ''' against the new item's container.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRptrIPDiagnoRemarks() As Repeater
        Dim repeater As Repeater = New Repeater()
        RptrIPDiagnoRemarks = repeater
        repeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control65))
        repeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control70))
        repeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control118))
        repeater.ID = "RptrIPDiagnoRemarks"
        Return repeater
    End Function

    ''' <summary>
    ''' Outer bordered box, 236px high. In order it holds DivCeil (hidden), divrefdoctor (floated
    ''' right), DivCatSelection (hidden), then the OP repeater in a div capped at 180px and the IP
    ''' repeater in one capped at 215px, each scrolling vertically, followed by a div with class
    ''' Clear.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivItemSelection() As HtmlGenericControl
        Dim div As HtmlGenericControl = New HtmlGenericControl("div")
        divItemSelection = div
        div.TemplateControl = Me
        div.ID = "divItemSelection"
        DirectCast(div, IAttributeAccessor).SetAttribute("class", "LGBorder")
        DirectCast(div, IAttributeAccessor).SetAttribute("style", "margin-top: 10px; height: 236px; width: 100%;box-sizing:border-box; padding-top: 2px; ")
        Dim spanCeil, labelCeil, refDoctorDiv, catSelectionDiv As HtmlGenericControl
        Dim opRepeater, ipRepeater As Repeater
        Dim parser As IParserAccessor = div
        ' DivCeil is plain markup, not a server control; server code can reach only spnCeil and
        ' lblCeil inside it, and the block starts hidden.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div id=""DivCeil"" style=""margin-right: 12px;padding:2px; color:brown; float: right; font-size: 14px; border-radius: 2px 2px 2px 2px; display: none;"">" & vbCrLf & "                            "))
        spanCeil = __BuildControlspnCeil()
        parser.AddParsedSubObject(spanCeil)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        labelCeil = __BuildControllblCeil()
        parser.AddParsedSubObject(labelCeil)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        "))
        refDoctorDiv = __BuildControldivrefdoctor()
        parser.AddParsedSubObject(refDoctorDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        catSelectionDiv = __BuildControlDivCatSelection()
        parser.AddParsedSubObject(catSelectionDiv)
        ' The OP repeater's container is plain markup carrying class RptrOPDiagnoRemarks and a
        ' 180px height limit with vertical scrolling.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div id=""DivOPDiagnoRemarks"" style=""width: 100%;  max-height: 180px; overflow-y: auto; """ & vbCrLf & "                                class=""RptrOPDiagnoRemarks"">" & vbCrLf & "                                "))
        opRepeater = __BuildControlRptrOPDiagnoRemarks()
        parser.AddParsedSubObject(opRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            <div id=""DivIPDiagnoRemarks"" style=""width: 100%; overflow-y: auto; max-height: 215px;"">" & vbCrLf & "                                "))
        ipRepeater = __BuildControlRptrIPDiagnoRemarks()
        parser.AddParsedSubObject(ipRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            <div class=""Clear"">" & vbCrLf & "                            </div>" & vbCrLf & vbCrLf & "                        "))
        Return div
    End Function

    ''' <summary>
    ''' The type is "button", so clicking it does not submit the form by itself; it floats right at
    ''' 100 by 30 pixels.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSettingSave() As HtmlInputButton
        Dim button As HtmlInputButton = New HtmlInputButton()
        btnSettingSave = button
        button.TemplateControl = Me
        button.ID = "btnSettingSave"
        DirectCast(button, IAttributeAccessor).SetAttribute("type", "button")
        DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;float:right;")
        DirectCast(button, IAttributeAccessor).SetAttribute("title", "Save")
        button.Value = "Save [Alt+S]"
        Return button
    End Function

    ''' <summary>
    ''' Content of UpdatePanel1: hdnMtbslno, divItemSelection, the resource segment at offset 23415
    ''' with length 2500, the save button, then a literal ending in a closing div. All of it is
    ''' rendered again whenever the panel refreshes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        Dim hiddenSlNo As HtmlInputHidden
        Dim itemSelectionDiv As HtmlGenericControl
        Dim saveButton As HtmlInputButton
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hiddenSlNo = __BuildControlhdnMtbslno()
        parser.AddParsedSubObject(hiddenSlNo)
        parser.AddParsedSubObject(New LiteralControl("                        " & vbCrLf & vbCrLf & "                        "))
        itemSelectionDiv = __BuildControldivItemSelection()
        parser.AddParsedSubObject(itemSelectionDiv)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23415, 2500, True))
        saveButton = __BuildControlbtnSettingSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                             " & vbCrLf & "                        " & vbCrLf & "                        </div>" & vbCrLf & "                    "))
    End Sub

    ''' <summary>
    ''' UpdateMode stays at its default Always and ChildrenAsTriggers at True, so postbacks from
    ''' controls inside the template refresh the panel asynchronously; its content comes from
    ''' __BuildControl__control9.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim panel As UpdatePanel = New UpdatePanel()
        UpdatePanel1 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
        panel.ID = "UpdatePanel1"
        Return panel
    End Function

    ''' <summary>
    ''' Added to the form outside UpdatePanel1, so partial postbacks do not render it again and a
    ''' value set on the client survives them.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDecimal() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hdnDecimal = hidden
        hidden.ID = "hdnDecimal"
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        Return hidden
    End Function

    ''' <summary>
    ''' Builds the form in a fixed order: hidden iframe and loading div, ScriptManager2, the error
    ''' div, updateProgress1, the SummaryDiv wrapper holding UpdatePanel1, then hdnDecimal. The
    ''' ScriptManager comes before the UpdateProgress and UpdatePanel because those controls require
    ''' it to appear earlier in the page.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As HtmlForm = New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim scriptManager As ScriptManager
        Dim progress As UpdateProgress
        Dim panel As UpdatePanel
        Dim decimalHidden As HtmlInputHidden
        Dim parser As IParserAccessor = form
        ' The CallingPageDiv iframe and divLoadStatus1 are static markup that starts hidden; since
        ' they lie outside UpdatePanel1, partial postbacks do not render them again.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <iframe id=""CallingPageDiv"" style=""width: 700px; height: 600px; border: 0px; display: none""></iframe>" & vbCrLf & "        <div id=""divLoadStatus1"" class=""divLoadStatus"" style=""display: none; top: 40px"">" & vbCrLf & "            Refreshing...." & vbCrLf & "        </div>" & vbCrLf & "        "))
        scriptManager = __BuildControlScriptManager2()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""divErrorMessage"">" & vbCrLf & "        </div>" & vbCrLf & "        "))
        progress = __BuildControlupdateProgress1()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "       " & vbCrLf & "            <div id=""SummaryDiv"" class=""Remarkentry"" style=""height: auto;width:auto; padding:3px;margin-top: 37px;box-sizing:border-box;"">" & vbCrLf & "            " & vbCrLf & "            <div style=""width: 100%; margin-top: "">" & vbCrLf & "                "))
        panel = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        " & vbCrLf & "   " & vbCrLf & "</div>" & vbCrLf & "        "))
        decimalHidden = __BuildControlhdnDecimal()
        parser.AddParsedSubObject(decimalHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return form
    End Function

    ''' <summary>
    ''' Called from FrameworkInitialize with the page itself. Event validation is turned off first,
    ''' and InitializeCulture runs before any child exists, so any culture it sets is already in
    ''' place when the data-binding handlers format values with CultureInfo.CurrentCulture.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As insurance_dlremarksentry_aspx)
        __ctrl.EnableEventValidation = False
        InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' The doctype and opening html tag form one literal ahead of the head; the closing body
        ' and html tags come from the last literal, so the page's outer tags balance only across
        ' these literals.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = __BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body style=""overflow: hidden"">" & vbCrLf & "    "))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    ''' <summary>
    ''' Order matters: the resource pointer is installed before __BuildControlTree because the
    ''' resource-based literals created while building the tree depend on it, and the file
    ''' dependencies are attached once the tree exists.
    ''' </summary>
    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
    End Sub

    ''' <summary>
    ''' Returns the same constant for every instance, so the value depends on the page type and not
    ''' on any request or state.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -965926924
    End Function

    ''' <summary>
    ''' Adds nothing to the base call; request handling runs entirely through MyBase.ProcessRequest.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Namespace __ASP
''' <summary>
''' Only Create_ASP_insurance_dlremarksentry_aspx can be used, because the constructor is private.
''' Each call builds a new page, so the shared setup in the page constructor runs on the first call
''' only and later calls repeat just the per-instance assignments.
''' </summary>
Friend Class FastObjectFactory_app_web_dlremarksentry_aspx_9c164dc4

    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_insurance_dlremarksentry_aspx() As Object
        Return New Global.ASP.insurance_dlremarksentry_aspx()
    End Function
End Class
End Namespace
