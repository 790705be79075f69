Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>The page's jobs, driven through its host as a browser drives them.</summary>
Public Class PageTests
    Implements IClassFixture(Of SiteFixture)

    ''' <summary>
    ''' The class fixture starts one site and one signed-in client, shared by every test here.
    ''' </summary>
    Private ReadOnly site As SiteFixture

    Public Sub New(site As SiteFixture)
        Me.site = site
    End Sub

    ' OP bill B1 (module OPC) and IP bill M1 of admission IP1; doctors D1, D2 of type P, D3 of type C.
    Private Const PageRows As String =
        "INSERT INTO hospital_settings VALUES (2, 'Y', 'N');" &
        "INSERT INTO doctors VALUES ('D1', 'Dr A', 'P'), ('D2', 'Dr B', 'P'), ('D3', 'Dr C', 'C');" &
        "INSERT INTO op_lines (module_name, module_no, slno, type, activity_id, item_code, item_desc, proc_type, bmc_cnt, lab, docode, reqdocode, sccode, claim, lab_result, radio_result, op_ceiling) VALUES" &
        " ('OPC', 'B1', 1, 'BIL', 'A1', 'I1', 'Consultation', 'PROCEDURE', 1, NULL, 'D1', 'D1', 'SC1', 1150.5, NULL, NULL, 120.5)," &
        " ('OPC', 'B1', 2, 'BIL', 'A2', 'LAB1', 'Blood count', 'LAB', 1, 'Y', 'D3', 'D3', 'SC2', 45, 'Y', NULL, 1500)," &
        " ('OPC', 'B1', 3, 'RAD', 'A3', 'RAD1', 'Chest X-ray', 'RADIOLOGY', 2, NULL, 'D2', 'D2', 'SC2', 80, NULL, 'Y', 0)," &
        " ('OPC', 'B1', 4, 'PHR', 'A4', 'PH1', 'Paracetamol', 'TREATMENT', 1, NULL, 'D1', 'D1', 'SC3', 0, NULL, NULL, 0);" &
        "INSERT INTO ip_lines (bm_no, ip_no, slno, type, activity_id, item_code, item_desc, proc_type, bmc_cnt, lab, docode, reqdocode, drg_proc, encounter, claim, lab_result, radio_result) VALUES" &
        " ('M1', 'IP1', 1, 'BIL', 'A11', 'LAB2', 'Blood culture', 'LAB', 1, 'Y', 'D3', 'D3', 'N', NULL, 80, 'Y', NULL)," &
        " ('M1', 'IP1', 2, 'BIL', 'A12', 'DRG1', 'Hip replacement', 'PROCEDURE', 1, NULL, 'D1', 'D1', 'Y', 'Y', 2000, NULL, NULL)," &
        " ('M1', 'IP1', 3, 'RAD', 'A13', 'RAD2', 'Hip X-ray', 'RADIOLOGY', 3, NULL, 'D2', 'D2', 'N', NULL, 120, NULL, 'Y')," &
        " ('M1', 'IP1', 4, 'BIL', 'A14', 'DRG2', 'Anaesthesia', 'PROCEDURE', 1, NULL, 'D2', 'D2', 'Y', 'N', 0, NULL, NULL)," &
        " ('M1', 'IP1', 5, 'PHR', 'A15', 'PH2', 'Dressing kit', 'TREATMENT', 1, NULL, 'D1', 'D1', 'N', NULL, 0, NULL, NULL);" &
        "INSERT INTO approval_required VALUES ('SC1', 'I1');"

    ''' <summary>
    ''' The OP page for bill B1 of module OPC. Here exzero=N keeps rows whose claim is zero; the
    ''' test at the end of the OP list test sets it to Y.
    ''' </summary>
    Private Const OPPage As String = "/Insurance/DLRemarksEntry.aspx?CallEntry=OPRemarks&Module=OPC&ModuleNo=B1&Page=SecReview&exzero=N&pt_no=P1"
    ''' <summary>
    ''' The IP page for bill M1 of admission IP1, with exzero=Y.
    ''' </summary>
    Private Const IPPage As String = "/Insurance/DLRemarksEntry.aspx?CallEntry=IPRemarks&ModuleNo=M1&Page=SecReview&exzero=Y&pt_no=P1&IpNo=IP1&VisitNo=V1"

    <Fact>
    Public Sub WithoutASessionThePageSendsToSignInAndBackAfterwards()
        Reset(PageRows)
        ' A new client starts with an empty cookie container and so has no session, unlike
        ' site.Client.
        Dim client = SiteFixture.NewClient()
        Dim toSignIn = SiteFixture.Fetch(client, OPPage)
        Assert.Equal(HttpStatusCode.Redirect, toSignIn.StatusCode)
        ' Case is ignored in the comparison because the page's encoding of ReturnUrl may use other
        ' hex case than WebUtility.UrlEncode.
        Assert.Equal("/stubs/SignIn.axd?ReturnUrl=" & WebUtility.UrlEncode(OPPage), toSignIn.Headers.Location.OriginalString, ignoreCase:=True)
        Dim back = SiteFixture.Fetch(client, toSignIn.Headers.Location.OriginalString & "&UserId=u1&HoCode=H1")
        Assert.Equal(OPPage, back.Headers.Location.OriginalString)
        ' The same client now sends the session cookie, so the page lists the bill.
        Dim page As String = SiteFixture.Body(SiteFixture.Fetch(client, OPPage))
        Assert.Contains("Blood count", page)
        Assert.Contains("Paracetamol", page)
    End Sub

    Private Function Open(url As String) As String
        Return SiteFixture.Body(SiteFixture.Fetch(site.Client, url))
    End Function

    ''' <summary>Posts page back to url with the event target and the fields given as name, value, name, value, ...</summary>
    Private Function PostBack(url As String, page As String, target As String, ParamArray fields() As String) As String
        ' __EVENTTARGET names the control whose postback event the page raises. The given fields
        ' then override the values that Fetch harvests from the page.
        Dim form As New Dictionary(Of String, String) From {{"__EVENTTARGET", target}}
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Return SiteFixture.Body(SiteFixture.Fetch(site.Client, url, page, form))
    End Function

    ''' <summary>The values of the inputs of the rows whose name ends with $field, in page order.</summary>
    Private Shared Function Values(page As String, field As String) As String
        ' Repeater controls render names like Rptr...$ctl01$field. The value attribute of each
        ' matching input is collected, with "" where it has none.
        Return String.Join(",", Regex.Matches(page, "<input[^>]*name=""[^""]*\$" & field & """[^>]*>").Cast(Of Match)().
            Select(Function(m) Regex.Match(m.Value, "value=""([^""]*)""").Groups(1).Value))
    End Function

    <Fact>
    Public Sub OPListShowsTheBillsRowsWithTheHospitalsDecimalsAndCeiling()
        Reset(PageRows)
        Dim page As String = Open(OPPage)
        Assert.Equal("1,2,3,4", Values(page, "hdnOPSerial"))
        ' Claims are shown with two decimals, as the settings row of PageRows gives, so 1150.5
        ' appears as 1150.50.
        Assert.Equal("1150.50,45.00,80.00,0.00", Values(page, "hdnClaim"))
        Assert.Matches(">\s*1,500.00\s*</label>", page)
        ' With exzero=Y the zero-claim serial 4 drops out.
        Assert.Equal("1,2,3", Values(Open(OPPage.Replace("exzero=N", "exzero=Y")), "hdnOPSerial"))
    End Sub

    <Fact>
    Public Sub IPListWithoutZeroClaimsPutsDrgRowsFirstAndEnablesCptCodeOnDrgEncounterRows()
        Reset(PageRows)
        Dim page As String = Open(IPPage)
        ' DRG rows 2 and 4 come first, then 1 and 3 in serial order. Serial 4 stays despite its
        ' zero claim, while non-DRG serial 5, also zero, is dropped.
        Assert.Equal("2,4,1,3", Values(page, "hdnIPSerial"))
        Dim enabled = Regex.Matches(page, "<input[^>]*\$txtCptcode""[^>]*>").Cast(Of Match)().Select(Function(m) Not m.Value.Contains("disabled"))
        ' Only the first row (serial 2, drg Y, encounter Y) has an enabled CPT box. Serial 4 has
        ' encounter N.
        Assert.Equal({True, False, False, False}, enabled)
    End Sub

    <Fact>
    Public Sub SaveOPStoresTheRowsEntriesAndSaysDataSaved()
        Reset(PageRows)
        ' ctl01 is the first repeater row, serial 1. The other rows post back with the values the
        ' page rendered.
        Dim answer As String = PostBack(OPPage, Open(OPPage), "btnSettingSave",
            "RptrOPDiagnoRemarks$ctl01$txtOPRemarks", "seen", "RptrOPDiagnoRemarks$ctl01$txtOPModifier", "25",
            "RptrOPDiagnoRemarks$ctl01$txtOPToothNo", "11", "RptrOPDiagnoRemarks$ctl01$txtOPApprovalCode", "APP1")
        Assert.Contains("Data Saved", answer)
        Assert.Equal("seen|25|APP1|11", Run("SELECT concat_ws('|', remarks, modifier, approval_code, tooth_no) FROM op_lines WHERE slno = 1"))
        ' Row 1 saves, row 2's approval code is longer than its column: the user is told, not "Data Saved".
        Dim failed As String = PostBack(OPPage, answer, "btnSettingSave", "RptrOPDiagnoRemarks$ctl01$txtOPRemarks", "again",
            "RptrOPDiagnoRemarks$ctl02$txtOPApprovalCode", New String("A"c, 30))
        ' The posted page is the previous answer, so its hidden fields still identify the rows.
        Assert.DoesNotContain("Data Saved", failed)
        Assert.Contains("ShowError('Error','Not all rows were saved');", failed)
    End Sub

    <Fact>
    Public Sub SaveIPStoresTheRowsEntriesWithTheCptCode()
        Reset(PageRows)
        Dim answer As String = PostBack(IPPage, Open(IPPage), "btnSettingSave",
            "RptrIPDiagnoRemarks$ctl01$txtIPRemarks", "seen", "RptrIPDiagnoRemarks$ctl01$txtIPModifier", "25",
            "RptrIPDiagnoRemarks$ctl01$txtIPToothNo", "11", "RptrIPDiagnoRemarks$ctl01$txtIPApprovalCode", "APP1",
            "RptrIPDiagnoRemarks$ctl01$txtCptcode", "27130")
        Assert.Contains("Data Saved", answer)
        ' IP row ctl01 is serial 2, because DRG rows are listed first.
        Assert.Equal("seen|25|APP1|11|27130", Run("SELECT concat_ws('|', remarks, modifier, approval_code, tooth_no, cpt_code) FROM ip_lines WHERE slno = 2"))
        Dim failed As String = PostBack(IPPage, answer, "btnSettingSave", "RptrIPDiagnoRemarks$ctl01$txtIPRemarks", "again",
            "RptrIPDiagnoRemarks$ctl02$txtIPApprovalCode", New String("A"c, 30))
        Assert.DoesNotContain("Data Saved", failed)
        Assert.Contains("ShowError('Error','Not all rows were saved');", failed)
    End Sub

    <Theory>
    <InlineData(OPPage, "op_lines", "D2,D3,D2,D2")>
    <InlineData(IPPage, "ip_lines", "D3,D2,D2,D2,D1")>
    Public Sub ApplyToAllGivesTheHeaderDoctorToRowsOfTypePDoctorsAndSaveStoresIt(url As String, table As String, doctors As String)
        Reset(PageRows)
        Dim applied As String = PostBack(url, Open(url), "btnrefdoctor", "ddlreqdoctor", "D2")
        ' Applying changes only the page; the save posted from it is what writes the column.
        PostBack(url, applied, "btnSettingSave")
        Assert.Equal(doctors, Run("SELECT string_agg(reqdocode, ',' ORDER BY slno) FROM " & table))
    End Sub

    <Theory>
    <InlineData(OPPage, "RptrOPDiagnoRemarks$ctl02$btnViewResultOP", "../Labresult/ResultPrintPreview.aspx?Page=ResultPreview&BmcSlno=2&PdCode=LAB1&PrintStat=N&Mode=P")>
    <InlineData(OPPage, "RptrOPDiagnoRemarks$ctl03$btnViewResultOP", "../Radiology/RadiologyResultPrintPreview.aspx?BmcSlno=3&BmcCnt=2&Page=ResultPreview")>
    <InlineData(IPPage, "RptrIPDiagnoRemarks$ctl03$btnViewResultIP", "../Labresult/ResultPrintPreview.aspx?Page=ResultPreview&Pdcode=LAB2&BmcSlno=1&PrintStat=N&Mode=P")>
    <InlineData(IPPage, "RptrIPDiagnoRemarks$ctl04$btnViewResultIP", "../Radiology/RadiologyResultPrintPreview.aspx?BmcSlno=3&BmcCnt=3&Page=ResultPreview")>
    Public Sub ViewResultRegistersThePreviewOfTheRowsResult(url As String, button As String, preview As String)
        Reset(PageRows)
        ' An image button posts name.x and name.y, which is how the page learns which button was
        ' clicked when no event target is given.
        Dim answer As String = PostBack(url, Open(url), "", button & ".x", "5", button & ".y", "5")
        ' The preview is matched JavaScript-encoded, as it appears inside the registered script.
        Assert.Contains("PrintPreview('" & System.Web.HttpUtility.JavaScriptStringEncode(preview) & "');", answer)
    End Sub

    <Fact>
    Public Sub AMissingRequiredValueIsLoggedAndThePageStillAnswers()
        Reset(PageRows)
        Dim log As String = Path.Combine(RepoRoot, "App_Data", "DLRemarksEntry.log")
        ' The log's length before the request is recorded, so that only text written by this
        ' request is searched.
        Dim before As Long = If(File.Exists(log), New FileInfo(log).Length, 0)
        ' Without exzero the page still renders form1, lists no rows and logs the failing step.
        Dim page As String = Open(OPPage.Replace("&exzero=N", ""))
        Assert.Contains("id=""form1""", page)
        Assert.Equal("", Values(page, "hdnOPSerial"))
        Assert.Contains("GetOPRemarksEntry", File.ReadAllText(log).Substring(CInt(before)))
    End Sub

    ''' <summary>The rows (ctl01, ...) that render control, counting only its tags that contain text.</summary>
    Private Shared Function RowsWith(page As String, control As String, Optional text As String = "") As String
        ' Matches name or id attributes, whose separators are $ or _, and captures the row's ctl
        ' index. The text filter then keeps only tags containing it.
        Return String.Join(",", Regex.Matches(page, "<[^>]*(?:name|id)=""Rptr\w+[$_](ctl\d+)[$_]" & control & "[""_][^>]*>").Cast(Of Match)().
            Where(Function(m) m.Value.Contains(text)).Select(Function(m) m.Groups(1).Value))
    End Function

    <Theory>
    <InlineData(OPPage)>
    <InlineData(IPPage)>
    Public Sub RequestingDoctorSettingOtherThanYHidesTheSelectorAndTheDoctorCells(url As String)
        ' Any value but "Y" should hide the selector and the doctor column.
        Reset(PageRows, "UPDATE hospital_settings SET req_doctor_flag = 'N'")
        Dim page As String = Open(url)
        Assert.Matches("id=""divrefdoctor""[^>]*display:none", page)
        Assert.DoesNotContain("threqdoctor", page)
        Assert.DoesNotContain("tdreqdoctor", page)
    End Sub

    <Fact>
    Public Sub ViewResultButtonFollowsTheLabFlagTheResultAndTheListedDiagnosesOfTheSessionsHospital()
        ' Five OP rows: lab Y with no result; lab N with a result; a LAB row with neither; and two
        ' lab "B" rows, of which only P4 is listed. Visit V1 has J01 for D1 at H1. The IP DRG1 row
        ' is listed, but its listed diagnosis J01 is of hospital H2.
        Reset(PageRows, "DELETE FROM op_lines; UPDATE hospital_settings SET multi_hosp = 'Y';" &
            "INSERT INTO op_lines (module_name, module_no, slno, type, item_code, proc_type, lab, lab_result, claim) VALUES" &
            " ('OPC', 'B1', 1, 'BIL', 'P1', 'PROCEDURE', 'Y', 'N', 1), ('OPC', 'B1', 2, 'BIL', 'P2', 'PROCEDURE', 'N', 'Y', 1)," &
            " ('OPC', 'B1', 3, 'BIL', 'P3', 'LAB', 'N', 'N', 1), ('OPC', 'B1', 4, 'BIL', 'P4', 'PROCEDURE', 'B', 'Y', 1)," &
            " ('OPC', 'B1', 5, 'BIL', 'P5', 'PROCEDURE', 'B', 'Y', 1);" &
            "UPDATE ip_lines SET lab = 'B', lab_result = 'Y' WHERE slno = 2;" &
            "INSERT INTO visit_diagnoses VALUES ('V1', 'D1', 'H1', 'J01'); INSERT INTO result_icd_codes VALUES ('J01');" &
            "INSERT INTO admission_diagnoses VALUES ('V1', 'H1', 'J02'), ('V1', 'H2', 'J01');" &
            "INSERT INTO result_procedure_codes VALUES ('P4'), ('DRG1')")
        Dim page As String = Open(OPPage & "&DoCode=D1&VisitNo=V1")
        ' The button shows on rows 1, 2 and 4, and not on row 3 or the unlisted row 5.
        Assert.Equal("ctl01,ctl02,ctl04", RowsWith(page, "btnViewResultOP"))
        ' Only row 1, lab Y without a result, reads "Result Not Add".
        Assert.Equal("ctl01", RowsWith(page, "btnViewResultOP", "Result Not Add"))
        ' IP row ctl01 (DRG1, lab "B"): its listed diagnosis is of hospital H2, not the session's H1.
        Assert.DoesNotContain("ctl01", RowsWith(Open(IPPage), "btnViewResultIP"))
    End Sub

    <Fact>
    Public Sub OPRowsShowTheApprovalBoxForBilPblOprTheMarkerWhereRequiredAndTheDoctorListForTypeP()
        ' After the changes the types are BIL, PBL, RAD and OPR for serials 1 to 4.
        Reset(PageRows, "UPDATE op_lines SET type = 'PBL' WHERE slno = 2; UPDATE op_lines SET type = 'OPR' WHERE slno = 4")
        Dim page As String = Open(OPPage)
        ' The approval box is on the BIL, PBL and OPR rows, not on the RAD row.
        Assert.Equal("ctl01,ctl02,ctl04", RowsWith(page, "txtOPApprovalCode"))
        ' The marker is visible only on serial 1, whose SC1 and I1 are in approval_required.
        Assert.Equal("ctl01", RowsWith(page, "lblappreq", "display:normal"))
        ' The doctor list is on rows whose doctor is of type P (D1 on 1 and 4, D2 on 3); row 2's
        ' D3 is of type C.
        Assert.Equal("ctl01,ctl03,ctl04", RowsWith(page, "ddlreqdoc"))
    End Sub
End Class
