Imports System.Net

''' <summary>The page's jobs, driven through its host as a browser drives them.</summary>
Public Class PageTests
    Implements IClassFixture(Of SiteFixture)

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

    Private Const OPPage As String = "/Insurance/DLRemarksEntry.aspx?CallEntry=OPRemarks&Module=OPC&ModuleNo=B1&Page=SecReview&exzero=N&pt_no=P1"
    Private Const IPPage As String = "/Insurance/DLRemarksEntry.aspx?CallEntry=IPRemarks&ModuleNo=M1&Page=SecReview&exzero=Y&pt_no=P1&IpNo=IP1&VisitNo=V1"

    <Fact>
    Public Sub WithoutASessionThePageSendsToSignInAndBackAfterwards()
        Reset(PageRows)
        Dim client = SiteFixture.NewClient()
        Dim toSignIn = SiteFixture.Fetch(client, OPPage)
        Assert.Equal(HttpStatusCode.Redirect, toSignIn.StatusCode)
        Assert.Equal("/stubs/SignIn.axd?ReturnUrl=" & WebUtility.UrlEncode(OPPage), toSignIn.Headers.Location.OriginalString, ignoreCase:=True)
        Dim back = SiteFixture.Fetch(client, toSignIn.Headers.Location.OriginalString & "&UserId=u1&HoCode=H1")
        Assert.Equal(OPPage, back.Headers.Location.OriginalString)
        Dim page As String = SiteFixture.Body(SiteFixture.Fetch(client, OPPage))
        Assert.Contains("Blood count", page)
        Assert.Contains("Paracetamol", page)
    End Sub
End Class
