' Shows one row per diagnostic item for an outpatient or inpatient record and saves each row's
' remarks, modifier, tooth number, approval code, CPT code and requesting doctor. The CallEntry
' query value picks which of the two repeaters is used, and it is checked the same way in
' Page_Load, the save click and the requesting-doctor click. On the first request, Page_Load
' stores the hospital decimal setting and the requesting-doctor flag in hidden fields. The list
' loaders and ItemDataBound handlers read those fields, so they must be set before binding. On the
' save postback, the rows are read back from the rebuilt repeater and sent one at a time to
' DiagnoLinkBLL, with the page field flag carrying the outcome to the click handler. The Print
' item commands and the header doctor button act on the rows already on the page and do not reload
' data.
Imports System.Data.SqlClient
Imports System.Web.Profile
Imports System.Math
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Core

Partial Class Insurance_DLRemarksEntry
    Inherits System.Web.UI.Page


#Region "Global Variables"
    ''' <summary>
    ''' Shared helper used for the session check, for error and trace logging, and for registering
    ''' the print-preview scripts in the item command handlers.
    ''' </summary>
    Dim _genFun As New GenFunction
    ''' <summary>
    ''' A new page instance handles each request, so flag starts at 0 on every postback. It becomes
    ''' 1 when at least one row save returns True, and 0 again when a row save raises an exception.
    ''' </summary>
    Dim flag As Integer
#End Region
#Region "Properties"
    ''' <summary>
    ''' Casts the current context's profile to DefaultProfile. CType raises InvalidCastException if
    ''' the profile is of another type.
    ''' </summary>
    Protected Shadows ReadOnly Property Profile() As DefaultProfile
        Get
            Return CType(Context.Profile, DefaultProfile)
        End Get
    End Property
    ''' <summary>
    ''' Casts the running application instance to the site's global_asax type, with the same cast
    ''' rule as Profile.
    ''' </summary>
    Protected Shadows ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return CType(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Setup runs only on the first request. On postbacks the repeaters and hidden fields come back
    ''' from the posted form and view state instead of being reloaded. The hidden fields are filled
    ''' before the list loaders run, because those loaders and the ItemDataBound handlers read them.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Dim obj As New DiagnoLinkBLL
            _genFun.CheckSession()

            Dim _objhospital As HospitalSettingsDto
            Dim settings As New SettingsBLL
            _objhospital = settings.GetHospitalSettings()
            ' HospitalDecimal must convert to an integer because the amounts are formatted with
            ' CInt(hdnDecimal.Value). For example, 2 gives two decimal places.
            hdnDecimal.Value = _objhospital.HospitalDecimal

            ' Only "Y" turns on the requesting-doctor features. Any other value, including an
            ' empty string, hides the header doctor picker. The same value later hides the per-row
            ' doctor column in both ItemDataBound handlers.
            Dim reqdoctor As String = obj.GetReqDoctorflag()
            hdnreqdoctor.Value = reqdoctor

            If reqdoctor = "Y" Then
                GetReqDoctor()
                divrefdoctor.Style("display") = "normal"
            Else
                divrefdoctor.Style("display") = "none"
            End If

            ' A CallEntry value other than these two leaves both repeaters unbound.
            If Request("CallEntry") = "OPRemarks" Then


                GetOPRemarksEntry()
            ElseIf Request("CallEntry") = "IPRemarks" Then
                GetIPRemarksEntry()
            End If

        End If
    End Sub
    ''' <summary>
    ''' When addScriptTag is True, the script is wrapped in a jQuery document-ready handler, so it
    ''' runs after the page's elements exist. The final True passed to RegisterClientScriptBlock
    ''' makes the script manager add the script tags itself.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag = True Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ' The key is the time to the second plus a random fraction. This keeps two blocks
        ' registered in the same request, such as "Data Saved" and "load();" after a save, from
        ' sharing a key and being dropped as duplicates.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)

    End Sub
    ''' <summary>
    ''' Fills the header doctor picker. "Select" is inserted at index 0 even when the query returns
    ''' no rows, so the list always has at least that one entry, whose value is also "Select".
    ''' </summary>
    Private Sub GetReqDoctor()
        Dim dtdoc As DataTable
        Dim objdoc As New DiagnoLinkBLL

        dtdoc = objdoc.GetReqDoctor()
        If dtdoc.Rows.Count > 0 Then
            ddlreqdoctor.DataSource = dtdoc
            ddlreqdoctor.DataTextField = "DOC_NAME"
            ddlreqdoctor.DataValueField = "Do_code"
            ddlreqdoctor.DataBind()
        End If
        ddlreqdoctor.Items.Insert(0, "Select")

    End Sub
    ''' <summary>
    ''' Builds the outpatient list. Module, ModuleNo, Page and exzero must all be in the query
    ''' string, since ToString on a missing value throws. Such an exception is caught below and
    ''' logged, and the repeater is left as it was.
    ''' </summary>
    Private Sub GetOPRemarksEntry()
        Dim dt As DataTable
        Dim objdgrm As New DiagnoLinkBLL
        Try

            Dim Module_ As String = Request("Module").ToString()
            Dim ModuleNo As String = Request("ModuleNo").ToString()
            Dim PageNo_ As String = Request("Page").ToString()
            ' TopUpBill is passed as read, so it can be Nothing when absent. The two MinValue
            ' dates and the empty string are passed the same way on every call from this page.
            dt = objdgrm.GetRemarksEntry(ModuleNo, Module_, Request("TopUpBill"), DateTime.MinValue, DateTime.MinValue, "")
            ' The ceiling is shown only for the OPC module, and the div holding it is revealed
            ' only when rows exist.
            If Module_ = "OPC" Then
                If dt.Rows.Count > 0 Then
                    Me.RunScript("$('#DivCeil').css('display','block');", True)
                    ' Takes the largest OPCEILING across all rows. For example, rows with 500 and
                    ' 750 give 750, and with HospitalDecimal 2 the label shows "750.00", or
                    ' "1,250.00" for 1250, because FormatNumber adds group separators.
                    Dim ceilamount As Decimal = Val(dt.Compute("max(OPCEILING)", ""))
                    If ceilamount <> 0 Then
                        lblCeil.InnerText = FormatNumber(Convert.ToDouble(ceilamount), CInt(hdnDecimal.Value))
                    Else
                        lblCeil.InnerText = FormatNumber(0.0, CInt(hdnDecimal.Value))
                    End If
                Else
                    ' With no rows the label still gets a formatted zero. The DivCeil script is
                    ' not registered in this case, so the div keeps the display it has in the
                    ' markup.
                    lblCeil.InnerText = FormatNumber(0.0, CInt(hdnDecimal.Value))
                End If
            End If

            ' Keeps only rows with a positive claim. For example, claims of 0, 15 and 0 leave one
            ' row.
            If (Request("exzero").ToString() = "Y") Then
                dt.DefaultView.RowFilter = "claim > 0 "
                ' ToTable is needed so that dt itself holds only the filtered rows. Otherwise the
                ' row indices read in the doctor loop below would not line up with the repeater
                ' items.
                dt = dt.DefaultView.ToTable
            End If


            ' Per-row doctor lists are set up only when there are rows to bind.
            If dt.Rows.Count > 0 Then
                RptrOPDiagnoRemarks.DataSource = dt
                RptrOPDiagnoRemarks.DataBind()
                ' On the first request this value comes from Page_Load. After a save it holds the
                ' posted hidden value, which is the same flag.
                If hdnreqdoctor.Value = "Y" Then

                    Dim cnt As Integer
                    For cnt = 0 To RptrOPDiagnoRemarks.Items.Count - 1
                        Dim hdndoctor As String = DirectCast(RptrOPDiagnoRemarks.Items(cnt).FindControl("hdndoctor"), HtmlInputHidden).Value
                        Dim ddlreqdoc As DropDownList = DirectCast(RptrOPDiagnoRemarks.Items(cnt).FindControl("ddlreqdoc"), DropDownList)
                        ' Each row's doctor is looked up separately. Only rows whose type is "P"
                        ' get a visible dropdown, and each such row runs its own GetReqDoctor
                        ' query.
                        Dim dptype As String = objdgrm.GetReqDoctordptype(hdndoctor)
                        If dptype = "P" Then
                            Dim dtdoc As DataTable = objdgrm.GetReqDoctor()
                            ddlreqdoc.Visible = True
                            If dtdoc.Rows.Count > 0 Then

                                ddlreqdoc.DataSource = dtdoc
                                ddlreqdoc.DataTextField = "DOC_NAME"
                                ddlreqdoc.DataValueField = "Do_code"
                                ddlreqdoc.DataBind()
                            End If


                            ' The "Select" entry at index 0 is what a row shows when its stored
                            ' docode is empty or not in the list.
                            ddlreqdoc.Items.Insert(0, "Select")

                            ' Row cnt of dt is read for repeater item cnt, so the table bound to
                            ' the repeater above must stay in the same order and be the same
                            ' filtered copy.
                            ' A code that is not in the list is not selected, since setting it as
                            ' SelectedValue would raise an exception and skip the remaining rows.
                            If dt.Rows(cnt)("docode").ToString() <> "" AndAlso ddlreqdoc.Items.FindByValue(dt.Rows(cnt)("docode").ToString()) IsNot Nothing Then
                                ddlreqdoc.SelectedValue = dt.Rows(cnt)("docode").ToString()
                            End If


                        Else
                            ddlreqdoc.Visible = False
                        End If

                    Next
                End If
            Else
                ' An empty table is still bound so that any previous items, such as those from
                ' before a save, are cleared.
                RptrOPDiagnoRemarks.DataSource = dt
                RptrOPDiagnoRemarks.DataBind()
            End If


        Catch ex As Exception
            ' The exception is logged and not rethrown, so the page still renders with whatever
            ' was bound before the failure.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the inpatient list in the same way as the OP list, with no module or ceiling
    ''' handling.
    ''' </summary>
    Private Sub GetIPRemarksEntry()
        Dim dt As DataTable
        Dim dtnondrg As DataTable
        Dim objdgrm As New DiagnoLinkBLL


        Try

            Dim ModuleNo As String = Request("ModuleNo").ToString()
            dt = objdgrm.GetIPRemarksEntry(ModuleNo, DateTime.MinValue, DateTime.MinValue, "")
            ' exzero is compared without ToString, so when it is missing the filter is skipped
            ' instead of raising an exception.
            If (Request("exzero") = "Y") Then
                ' Non-DRG rows are kept only with a positive claim, and DRG rows are kept
                ' regardless of claim. For example, a DRG row with claim 0, a non-DRG row with 0
                ' and a non-DRG row with 20 leave two rows: the DRG row first, then the row with
                ' 20.
                dt.DefaultView.RowFilter = "claim > 0 and DrgProc='N' "
                dtnondrg = dt.DefaultView.ToTable()
                dt.DefaultView.RowFilter = " DrgProc='Y' "
                dt = dt.DefaultView.ToTable
                dt.Merge(dtnondrg)

            End If
            ' There is no else branch here, so an empty result does not rebind the repeater, and
            ' it keeps the items it already had.
            If dt.Rows.Count > 0 Then
                RptrIPDiagnoRemarks.DataSource = dt
                RptrIPDiagnoRemarks.DataBind()
                If hdnreqdoctor.Value = "Y" Then

                    Dim cnt As Integer
                    For cnt = 0 To RptrIPDiagnoRemarks.Items.Count - 1
                        Dim hdndoctor As String = DirectCast(RptrIPDiagnoRemarks.Items(cnt).FindControl("hdndoctor"), HtmlInputHidden).Value
                        Dim ddlreqdoc As DropDownList = DirectCast(RptrIPDiagnoRemarks.Items(cnt).FindControl("ddlreqdoc"), DropDownList)
                        Dim dptype As String = objdgrm.GetReqDoctordptype(hdndoctor)
                        If dptype = "P" Then
                            Dim dtdoc As DataTable = objdgrm.GetReqDoctor()
                            ddlreqdoc.Visible = True
                            If dtdoc.Rows.Count > 0 Then

                                ddlreqdoc.DataSource = dtdoc
                                ddlreqdoc.DataTextField = "DOC_NAME"
                                ddlreqdoc.DataValueField = "Do_code"
                                ddlreqdoc.DataBind()
                            End If


                            ddlreqdoc.Items.Insert(0, "Select")

                            ' This is the same index alignment as the OP list, and it depends on
                            ' the merged row order. A docode missing from the doctor list is not
                            ' selected, as in the OP list.
                            If dt.Rows(cnt)("docode").ToString() <> "" AndAlso ddlreqdoc.Items.FindByValue(dt.Rows(cnt)("docode").ToString()) IsNot Nothing Then
                                ddlreqdoc.SelectedValue = dt.Rows(cnt)("docode").ToString()
                            End If


                        Else
                            ddlreqdoc.Visible = False
                        End If

                    Next
                End If
            End If


        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Saves each outpatient row from the posted controls. The repeater items are rebuilt from view
    ''' state, so the item count matches what was rendered. pt_no, Module and ModuleNo are read
    ''' outside the Try, so a missing one raises out of the click handler instead of being logged.
    ''' </summary>
    Private Sub SaveOPRemarks()
        Dim objdgrm As New DiagnoLinkBLL
        Dim chkapp As Boolean

        Dim ptnno_ As String = Request("pt_no").ToString()
        Dim Module_ As String = Request("Module").ToString()
        Dim ModuleNo As String = Request("ModuleNo").ToString()
        chkapp = False
        Try

            With RptrOPDiagnoRemarks
                Dim cnt As Integer

                For cnt = 0 To RptrOPDiagnoRemarks.Items.Count - 1


                    Dim OPSerial As String = DirectCast(.Items(cnt).FindControl("hdnOPSerial"), HtmlInputHidden).Value
                    Dim ActivityId As String = DirectCast(.Items(cnt).FindControl("hdnOPActivity"), HtmlInputHidden).Value
                    Dim remarks As String = Trim(DirectCast(.Items(cnt).FindControl("txtOPRemarks"), HtmlTextArea).Value)
                    Dim modifier As String = Trim(DirectCast(.Items(cnt).FindControl("txtOPModifier"), HtmlTextArea).Value)
                    Dim ToothNo As String = Trim(DirectCast(.Items(cnt).FindControl("txtOPToothNo"), HtmlTextArea).Value)
                    Dim ApprovalCode As String = Trim(DirectCast(.Items(cnt).FindControl("txtOPApprovalCode"), HtmlInputText).Value)
                    Dim type As String = DirectCast(.Items(cnt).FindControl("hdnType"), HtmlInputHidden).Value

                    Dim ItemCode As String = DirectCast(.Items(cnt).FindControl("hdnOPItem"), HtmlInputHidden).Value
                    ' The doctor saved for the row comes from this hidden field, which
                    ' btnrefdoctor sets, and not from the row dropdown's selection.
                    Dim remreqdoctor As String = DirectCast(.Items(cnt).FindControl("hdnreqdoctor"), HtmlInputHidden).Value
                    ' Rows are saved one at a time. If an exception is raised partway through, the
                    ' earlier rows stay saved, and the catch clears flag and tells the user that not
                    ' all rows were saved.
                    chkapp = objdgrm.SaveOPRemarks(type, OPSerial, Trim(remarks), Trim(modifier), ActivityId, ModuleNo, ApprovalCode, ToothNo, ItemCode, Nothing, remreqdoctor)
                    ' A False return does not reset flag. For example, three rows returning True,
                    ' False, False still leave flag at 1 and show "Data Saved".
                    If chkapp = True Then
                        flag = 1
                    End If

                Next
            End With

        Catch ex As Exception
            flag = 0
            ' Registered through the page's own RunScript, so it runs after the document is ready.
            Me.RunScript("ShowError('Error','Not all rows were saved');", True)
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Saves each inpatient row in the same way as the OP save. It also sends the IP number and a
    ''' CPT code, and ModuleNo is the only module value passed. pt_no, IpNo and ModuleNo are read
    ''' outside the Try.
    ''' </summary>
    Private Sub SaveIPRemarks()
        Dim objdgrm As New DiagnoLinkBLL
        Dim chkapp As Boolean

        Dim ptnno_ As String = Request("pt_no").ToString()
        Dim ipno_ As String = Request("IpNo").ToString()
        Dim ModuleNo As String = Request("ModuleNo").ToString()
        chkapp = False

        Try

            With RptrIPDiagnoRemarks
                Dim cnt As Integer

                For cnt = 0 To RptrIPDiagnoRemarks.Items.Count - 1

                    Dim IPSerial As String = DirectCast(.Items(cnt).FindControl("hdnIPSerial"), HtmlInputHidden).Value
                    Dim ActivityId As String = DirectCast(.Items(cnt).FindControl("hdnIPActivity"), HtmlInputHidden).Value
                    Dim remarks As String = Trim(DirectCast(.Items(cnt).FindControl("txtIPRemarks"), HtmlTextArea).Value)
                    Dim modifier As String = Trim(DirectCast(.Items(cnt).FindControl("txtIPModifier"), HtmlTextArea).Value)
                    Dim ToothNo As String = Trim(DirectCast(.Items(cnt).FindControl("txtIPToothNo"), HtmlTextArea).Value)
                    Dim ApprovalCode As String = Trim(DirectCast(.Items(cnt).FindControl("txtIPApprovalCode"), HtmlInputText).Value)
                    Dim type As String = DirectCast(.Items(cnt).FindControl("hdnType"), HtmlInputHidden).Value
                    Dim ItemCode As String = DirectCast(.Items(cnt).FindControl("hdnIPItem"), HtmlInputHidden).Value

                    ' The CPT code is editable only on rows that RptrIPDiagnoRemarks_ItemDataBound
                    ' enabled, which are DRG rows with an encounter.
                    Dim cptcode As String = DirectCast(.Items(cnt).FindControl("txtCptcode"), TextBox).Text
                    Dim remreqdoctor As String = DirectCast(.Items(cnt).FindControl("hdnreqdoctor"), HtmlInputHidden).Value
                    ' Writes one log entry per row, holding only the row type, before that row is
                    ' saved.
                    _genFun.AddToLogFile("DLRemarksEntry SaveIPRemarks: " & type, Nothing, "", "")
                    ' An empty CPT code is sent as an empty string, so both calls pass the same
                    ' value for it.
                    If cptcode <> "" Then
                        chkapp = objdgrm.SaveIPRemarks(type, IPSerial, Trim(remarks), Trim(modifier), Trim(ActivityId), ApprovalCode, ipno_, ModuleNo, Trim(ToothNo), ItemCode, Nothing, cptcode, remreqdoctor)
                    Else

                        chkapp = objdgrm.SaveIPRemarks(type, IPSerial, Trim(remarks), Trim(modifier), Trim(ActivityId), ApprovalCode, ipno_, ModuleNo, Trim(ToothNo), ItemCode, Nothing, "", remreqdoctor)
                    End If
                    If chkapp = True Then
                        flag = 1
                    End If

                Next
            End With


        Catch ex As Exception
            ' Cleared for the same reason as in the OP save: the click handler then skips the
            ' success message and the reload.
            flag = 0
            Me.RunScript("ShowError('Error','Not all rows were saved');", True)
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the save for the current list, then shows the message, rebinds from stored data and
    ''' runs the client load function, in that order. Each script gets its own key through
    ''' RunScript, so all of them reach the page.
    ''' </summary>
    Protected Sub btnSettingSave_Click(sender As Object, e As EventArgs) Handles btnSettingSave.ServerClick
        If Request("CallEntry") = "OPRemarks" Then
            SaveOPRemarks()

            ' The message and reload happen only if some row saved and none failed. The reload
            ' rebinds the repeater from stored data, replacing the posted values.
            If flag = 1 Then
                Me.RunScript("ShowError('Info','Data Saved');", True)
                ' Rebinding here runs RptrOPDiagnoRemarks_ItemDataBound again, so the visibility
                ' rules are applied to the saved values.
                GetOPRemarksEntry()
                Me.RunScript("load();", True)
            End If

        ElseIf Request("CallEntry") = "IPRemarks" Then
            SaveIPRemarks()
            If flag = 1 Then

                Me.RunScript("ShowError('Info','Data Saved');", True)
                GetIPRemarksEntry()
                Me.RunScript("load();", True)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Handles the Print command for an outpatient row by opening a print preview for the row's
    ''' result. LAB rows open the lab result page with the serial and item code, RADIOLOGY rows open
    ''' the radiology page with the serial and count, and any other type does nothing.
    ''' ViewState("Added") is cleared for every command, including ones that are not Print.
    ''' </summary>
    Protected Sub RptrOPDiagnoRemarks_ItemCommand(source As Object, e As RepeaterCommandEventArgs) Handles RptrOPDiagnoRemarks.ItemCommand
        Dim ItemIndex As Integer = e.Item.ItemIndex
        ViewState("Added") = ""

        Select Case e.CommandName
            Case "Print"
                Dim SerialNo As String
                Dim ItemCode As String
                Dim Url As String
                Dim modes As String

                With RptrOPDiagnoRemarks
                    SerialNo = DirectCast(.Items(ItemIndex).FindControl("hdnOPSerial"), HtmlInputHidden).Value
                    ItemCode = DirectCast(.Items(ItemIndex).FindControl("hdnOPItem"), HtmlInputHidden).Value
                End With
                modes = "P"
                If DirectCast(RptrOPDiagnoRemarks.Items(ItemIndex).FindControl("hdnOPProcType"), HtmlInputHidden).Value = "LAB" Then
                    ' Each query value is URL-encoded, so a serial such as "A 1" becomes "A+1".
                    ' The whole URL is then JavaScript-string-encoded so a quote in it cannot end
                    ' the single-quoted argument to PrintPreview.
                    Url = "../Labresult/ResultPrintPreview.aspx?Page=ResultPreview&BmcSlno=" + System.Web.HttpUtility.UrlEncode(SerialNo) + "&PdCode=" + System.Web.HttpUtility.UrlEncode(ItemCode) + ""
                    Url = Url + "&PrintStat=N&Mode=" & modes
                    _genFun.RunScript(Me, "PrintPreview('" & System.Web.HttpUtility.JavaScriptStringEncode(Url) & "');", True)

                ElseIf DirectCast(RptrOPDiagnoRemarks.Items(ItemIndex).FindControl("hdnOPProcType"), HtmlInputHidden).Value = "RADIOLOGY" Then

                    Url = "../Radiology/RadiologyResultPrintPreview.aspx?BmcSlno=" + System.Web.HttpUtility.UrlEncode(SerialNo) + "&BmcCnt=" & System.Web.HttpUtility.UrlEncode(DirectCast(RptrOPDiagnoRemarks.Items(ItemIndex).FindControl("hdnBmccnt"), HtmlInputHidden).Value) & "&Page=ResultPreview"
                    _genFun.RunScript(Me, "PrintPreview('" & System.Web.HttpUtility.JavaScriptStringEncode(Url) & "');", True)

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs once per item during DataBind and sets which controls the row shows: the
    ''' approval-required label, the doctor cell, the view-result button, the approval code box and
    ''' the tooth number box. New business objects are created for every item, including header
    ''' items.
    ''' </summary>
    Protected Sub RptrOPDiagnoRemarks_ItemDataBound(sender As Object, e As System.Web.UI.WebControls.RepeaterItemEventArgs) Handles RptrOPDiagnoRemarks.ItemDataBound
        Dim objdgrm As New DiagnoLinkBLL
        Dim hdnprocType As HtmlInputHidden
        Dim hdnLabResult As HtmlInputHidden
        Dim hdnRadioResult As HtmlInputHidden
        Dim objemr As New EClaimBLL
        Dim dtcount As DataTable

        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            Dim appreq As String
            Dim sccode As String = (CType(e.Item.FindControl("hdnsccode"), HtmlInputHidden).Value)
            Dim PdCode As String = (CType(e.Item.FindControl("hdnOPItem"), HtmlInputHidden).Value)
            ' GetAppReq is called only when both codes are present. The label is shown for "Y",
            ' and otherwise it keeps its markup style.
            If sccode <> "" And PdCode <> "" Then

                appreq = objdgrm.GetAppReq(sccode, PdCode)

                If appreq = "Y" Then
                    CType(e.Item.FindControl("lblappreq"), Label).Style("display") = "normal"
                End If
            End If
            hdnprocType = CType(e.Item.FindControl("hdnOPProcType"), HtmlInputHidden)
            hdnLabResult = CType(e.Item.FindControl("hdnOPLabResult"), HtmlInputHidden)
            hdnRadioResult = CType(e.Item.FindControl("hdnOPRadioResult"), HtmlInputHidden)
            ' The item cell is hidden under the same condition as the header cell at the end of
            ' this handler, so the columns stay aligned.
            If hdnreqdoctor.Value <> "Y" Then
                e.Item.FindControl("tdreqdoctor").Visible = False
            End If

            ' The first decision on the result button: it is shown for a RADIOLOGY row with a
            ' radiology result or a LAB row with a lab result, and hidden otherwise, including
            ' when there is no procedure type.
            If hdnprocType.Value <> "" Then
                If (hdnprocType.Value = "RADIOLOGY" And hdnRadioResult.Value = "Y") Or (hdnprocType.Value = "LAB" And hdnLabResult.Value = "Y") Then
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = True
                Else
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = False
                End If
            Else
                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = False
            End If

            Dim type As String = (CType(e.Item.FindControl("hdnType"), HtmlInputHidden).Value)
            ' The approval code box is shown and enabled for the BIL, PBL and OPR types and hidden
            ' for all others.
            If type = "BIL" Or type = "PBL" Or type = "OPR" Then
                CType(e.Item.FindControl("txtOPApprovalCode"), HtmlInputText).Visible = True
                CType(e.Item.FindControl("txtOPApprovalCode"), HtmlInputText).Disabled = False
            Else
                CType(e.Item.FindControl("txtOPApprovalCode"), HtmlInputText).Visible = False
            End If

            ' The tooth number box appears only for BIL rows, and it is editable only when Page is
            ' SecReview or Auditing. For example, a BIL row with Page=Billing shows the box
            ' disabled.
            If type = "BIL" Then
                CType(e.Item.FindControl("txtOPToothNo"), HtmlTextArea).Visible = True
                If Request("Page") = "SecReview" Or Request("Page") = "Auditing" Then
                    CType(e.Item.FindControl("txtOPToothNo"), HtmlTextArea).Disabled = False
                Else
                    CType(e.Item.FindControl("txtOPToothNo"), HtmlTextArea).Disabled = True
                End If
            Else
                CType(e.Item.FindControl("txtOPToothNo"), HtmlTextArea).Visible = False
            End If

            Dim lab As String = (CType(e.Item.FindControl("hdnlab"), HtmlInputHidden).Value)
            Dim LabResult As String = (CType(e.Item.FindControl("hdnOPLabResult"), HtmlInputHidden).Value)
            ' Reads the same item code already held in PdCode.
            PdCode = (CType(e.Item.FindControl("hdnOPItem"), HtmlInputHidden).Value)

            ' This block runs after the ProcType check above, and where it sets Visible it
            ' overrides that choice. If lab is not Y, B or N, or LabResult is neither Y nor N, the
            ' earlier decision stands.
            If lab = "Y" Then

                If LabResult = "N" Then
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = True
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).CssClass = "NewButton cssBlink"
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).ToolTip = "Result Not Add"

                ElseIf LabResult = "Y" Then
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = True
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).CssClass = "NewButton clsViewResultIP"
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).ToolTip = "View Result"
                End If
            ElseIf lab = "B" Then

                ' Looks up the visit's ICD codes. The button is set when any ICD code has rows
                ' from geticdcount and the item code has rows from getprocedurecount.
                ' getprocedurecount depends only on PdCode, so every matching ICD code gives the
                ' same result. For example, if the second of three codes matches, the button is
                ' set on that pass and set the same way on any later match.
                Dim dticd As DataTable
                Dim multiHosp As String = objemr.GetMultihosp()
                Dim DoCode As String = Request("DoCode")
                Dim reg As String = Request("VisitNo")
                dticd = objemr.GetOPIcdCode(reg, DoCode, multiHosp, Trim(CStr(Session("HoCode"))))
                For i As Integer = 0 To dticd.Rows.Count - 1
                    ' IIf evaluates both branches, and a DBNull ICD code becomes an empty string
                    ' before it is counted.
                    Dim icdcode As String = CStr(IIf(IsDBNull(dticd.Rows(i)("Icd_Code")), "", dticd.Rows(i)("Icd_Code")))
                    dtcount = objemr.geticdcount(icdcode)
                    If dtcount.Rows.Count > 0 Then
                        dtcount.Clear()
                        dtcount = objemr.getprocedurecount(PdCode)
                        If dtcount.Rows.Count > 0 Then
                            If LabResult = "N" Then
                                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = True
                                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).CssClass = "NewButton cssBlink"
                                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).ToolTip = "Result Not Add"

                            ElseIf LabResult = "Y" Then
                                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = True
                                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).CssClass = "NewButton clsViewResultIP"
                                CType(e.Item.FindControl("btnViewResultOP"), ImageButton).ToolTip = "View Result"

                            End If
                        End If
                    End If
                Next
            ElseIf lab = "N" Then
                ' Under "N", only a "Y" result shows the button, and every other result hides it.
                If LabResult = "Y" Then
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = True
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).CssClass = "NewButton clsViewResultIP"
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).ToolTip = "View Result"

                Else
                    CType(e.Item.FindControl("btnViewResultOP"), ImageButton).Visible = False

                End If
            End If

        End If

        ' The header cell is hidden under the same flag as the item cells above.
        If (e.Item.ItemType = ListItemType.Header) Then

            If hdnreqdoctor.Value <> "Y" Then
                e.Item.FindControl("threqdoctor").Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like the OP handler without the approval label or the approval code box. In addition,
    ''' it enables the CPT code box for DRG rows with an encounter. The ICD lookup for lab value "B"
    ''' uses only the visit number and not a doctor code.
    ''' </summary>
    Protected Sub RptrIPDiagnoRemarks_ItemDataBound(sender As Object, e As System.Web.UI.WebControls.RepeaterItemEventArgs) Handles RptrIPDiagnoRemarks.ItemDataBound
        Dim hdnprocType As HtmlInputHidden
        Dim hdnLabResult As HtmlInputHidden
        Dim hdnRadioResult As HtmlInputHidden
        Dim objemr As New EClaimBLL
        Dim dtcount As DataTable

        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            hdnprocType = CType(e.Item.FindControl("hdnIPProcType"), HtmlInputHidden)
            hdnLabResult = CType(e.Item.FindControl("hdnIPLabResult"), HtmlInputHidden)
            hdnRadioResult = CType(e.Item.FindControl("hdnIPRadioResult"), HtmlInputHidden)
            If hdnreqdoctor.Value <> "Y" Then
                e.Item.FindControl("tdreqdoctor").Visible = False
            End If
            If hdnprocType.Value <> "" Then
                If (hdnprocType.Value = "RADIOLOGY" And hdnRadioResult.Value = "Y") Or (hdnprocType.Value = "LAB" And hdnLabResult.Value = "Y") Then
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = True
                Else
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = False
                End If
            Else
                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = False
            End If
            Dim type As String = (CType(e.Item.FindControl("hdnType"), HtmlInputHidden).Value)


            If type = "BIL" Then
                CType(e.Item.FindControl("txtIPToothNo"), HtmlTextArea).Visible = True
                If Request("Page") = "SecReview" Or Request("Page") = "Auditing" Then
                    CType(e.Item.FindControl("txtIPToothNo"), HtmlTextArea).Disabled = False
                Else
                    CType(e.Item.FindControl("txtIPToothNo"), HtmlTextArea).Disabled = True
                End If
            Else
                CType(e.Item.FindControl("txtIPToothNo"), HtmlTextArea).Visible = False
            End If
            Dim lab As String = (CType(e.Item.FindControl("hdnlab"), HtmlInputHidden).Value)
            Dim LabResult As String = (CType(e.Item.FindControl("hdnIPLabResult"), HtmlInputHidden).Value)
            Dim PdCode As String = (CType(e.Item.FindControl("hdnIPItem"), HtmlInputHidden).Value)

            If lab = "Y" Then
                If LabResult = "N" Then
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = True
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).CssClass = "NewButton cssBlink"
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).ToolTip = "Result Not Add"

                ElseIf LabResult = "Y" Then
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = True
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).CssClass = "NewButton clsViewResultIP"
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).ToolTip = "View Result"

                End If
            ElseIf lab = "B" Then

                ' Uses the same match rule as the OP handler: a matching ICD code together with
                ' procedure rows for the item code sets the button.
                Dim dticd As DataTable
                Dim multiHosp As String = objemr.GetMultihosp()
                Dim reg As String = Request("VisitNo")
                dticd = objemr.Getipicdcode(reg, multiHosp, Trim(CStr(Session("HoCode"))))
                For i As Integer = 0 To dticd.Rows.Count - 1
                    Dim icdcode As String = CStr(IIf(IsDBNull(dticd.Rows(i)("Icd_Code")), "", dticd.Rows(i)("Icd_Code")))
                    dtcount = objemr.geticdcount(icdcode)
                    If dtcount.Rows.Count > 0 Then
                        dtcount.Clear()
                        dtcount = objemr.getprocedurecount(PdCode)
                        If dtcount.Rows.Count > 0 Then
                            If LabResult = "N" Then
                                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = True
                                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).CssClass = "NewButton cssBlink"
                                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).ToolTip = "Result Not Add"

                            ElseIf LabResult = "Y" Then
                                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = True
                                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).CssClass = "NewButton clsViewResultIP"
                                CType(e.Item.FindControl("btnViewResultIP"), ImageButton).ToolTip = "View Result"


                            End If
                        End If
                    End If
                Next
            ElseIf lab = "N" Then
                If LabResult = "Y" Then
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = True
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).CssClass = "NewButton clsViewResultIP"
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).ToolTip = "View Result"

                Else
                    CType(e.Item.FindControl("btnViewResultIP"), ImageButton).Visible = False

                End If
            End If

            ' The CPT box is enabled and its inline border removed only when both flags are "Y".
            ' Otherwise the box keeps the settings it has in the markup.
            Dim DRGproc As String = CType(e.Item.FindControl("hdnDrg"), HtmlInputHidden).Value
            Dim encounter As String = CType(e.Item.FindControl("hdnencounter"), HtmlInputHidden).Value
            If DRGproc = "Y" And encounter = "Y" Then
                CType(e.Item.FindControl("txtCptcode"), TextBox).Enabled = True
                CType(e.Item.FindControl("txtCptcode"), TextBox).Style("border") = ""
            End If
        End If

        If (e.Item.ItemType = ListItemType.Header) Then

            If hdnreqdoctor.Value <> "Y" Then
                e.Item.FindControl("threqdoctor").Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same Print handling as the OP list, using the IP controls. The LAB URL puts Pdcode before
    ''' BmcSlno, and the RADIOLOGY URL reads the serial from hdnIPSerial again instead of using
    ''' SerialNo.
    ''' </summary>
    Protected Sub RptrIPDiagnoRemarks_ItemCommand(source As Object, e As RepeaterCommandEventArgs) Handles RptrIPDiagnoRemarks.ItemCommand
        Dim ItemIndex As Integer = e.Item.ItemIndex
        ViewState("Added") = ""

        Select Case e.CommandName

            Case "Print"
                Dim SerialNo As String
                Dim ItemCode As String
                Dim Url As String
                Dim modes As String

                With RptrIPDiagnoRemarks
                    SerialNo = DirectCast(.Items(ItemIndex).FindControl("hdnIPSerial"), HtmlInputHidden).Value
                    ItemCode = DirectCast(.Items(ItemIndex).FindControl("hdnIPItem"), HtmlInputHidden).Value
                End With
                modes = "P"
                If DirectCast(RptrIPDiagnoRemarks.Items(ItemIndex).FindControl("hdnIPProcType"), HtmlInputHidden).Value = "LAB" Then
                    Url = "../Labresult/ResultPrintPreview.aspx?Page=ResultPreview&Pdcode=" + System.Web.HttpUtility.UrlEncode(ItemCode) + "&BmcSlno=" + System.Web.HttpUtility.UrlEncode(SerialNo) + ""
                    Url = Url + "&PrintStat=N&Mode=" & modes
                    _genFun.RunScript(Me, "PrintPreview('" & System.Web.HttpUtility.JavaScriptStringEncode(Url) & "');", True)

                ElseIf DirectCast(RptrIPDiagnoRemarks.Items(ItemIndex).FindControl("hdnIPProcType"), HtmlInputHidden).Value = "RADIOLOGY" Then

                    Url = "../Radiology/RadiologyResultPrintPreview.aspx?BmcSlno=" + System.Web.HttpUtility.UrlEncode(DirectCast(RptrIPDiagnoRemarks.Items(ItemIndex).FindControl("hdnIPSerial"), HtmlInputHidden).Value) + "&BmcCnt=" & System.Web.HttpUtility.UrlEncode(DirectCast(RptrIPDiagnoRemarks.Items(ItemIndex).FindControl("hdnBmccnt"), HtmlInputHidden).Value) & "&Page=ResultPreview"

                    _genFun.RunScript(Me, "PrintPreview('" & System.Web.HttpUtility.JavaScriptStringEncode(Url) & "');", True)

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Copies the header doctor choice to every row whose doctor type is "P". It sets both the
    ''' row's hidden field, which the save reads, and the row dropdown, so the screen matches what
    ''' will be saved.
    ''' </summary>
    Protected Sub btnrefdoctor_ServerClick(sender As Object, e As EventArgs) Handles btnrefdoctor.ServerClick
        Dim obj As New DiagnoLinkBLL
        Dim hdndoc As String
        If Request("CallEntry") = "OPRemarks" Then
            ' Client script blocks apply only to the response that registers them, so the ceiling
            ' div must be shown again on this postback.
            Me.RunScript("$('#DivCeil').css('display','block');", True)

            For i As Integer = 0 To RptrOPDiagnoRemarks.Items.Count - 1
                hdndoc = DirectCast(RptrOPDiagnoRemarks.Items(i).FindControl("hdndoctor"), HtmlInputHidden).Value
                Dim dptype As String = obj.GetReqDoctordptype(hdndoc)
                If dptype = "P" Then
                    ' If the header picker is on "Select", that value is copied too. The row
                    ' dropdown's items come back from view state, and the value must be among
                    ' them, since setting SelectedValue to a value outside the list raises an
                    ' exception.
                    DirectCast(RptrOPDiagnoRemarks.Items(i).FindControl("hdnreqdoctor"), HtmlInputHidden).Value = ddlreqdoctor.SelectedValue
                    DirectCast(RptrOPDiagnoRemarks.Items(i).FindControl("ddlreqdoc"), DropDownList).SelectedValue = ddlreqdoctor.SelectedValue
                    ' SelectedItem.ToString gives the item's text, so the tooltip shows the
                    ' doctor's name and not the code.
                    DirectCast(RptrOPDiagnoRemarks.Items(i).FindControl("ddlreqdoc"), DropDownList).ToolTip = ddlreqdoctor.SelectedItem.ToString()
                End If

            Next

        ElseIf Request("CallEntry") = "IPRemarks" Then

            For i As Integer = 0 To RptrIPDiagnoRemarks.Items.Count - 1
                hdndoc = DirectCast(RptrIPDiagnoRemarks.Items(i).FindControl("hdndoctor"), HtmlInputHidden).Value
                Dim dptype As String = obj.GetReqDoctordptype(hdndoc)
                If dptype = "P" Then
                    DirectCast(RptrIPDiagnoRemarks.Items(i).FindControl("hdnreqdoctor"), HtmlInputHidden).Value = ddlreqdoctor.SelectedValue
                    DirectCast(RptrIPDiagnoRemarks.Items(i).FindControl("ddlreqdoc"), DropDownList).SelectedValue = ddlreqdoctor.SelectedValue
                    DirectCast(RptrIPDiagnoRemarks.Items(i).FindControl("ddlreqdoc"), DropDownList).ToolTip = ddlreqdoctor.SelectedItem.ToString()
                End If
            Next

        End If
    End Sub
End Class
