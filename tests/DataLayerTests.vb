Imports Cylaza.Mediware.CAS.Core

Public Class DataLayerTests
    Private ReadOnly link As New DiagnoLinkBLL
    Private ReadOnly eclaim As New EClaimBLL

    ''' <summary>
    ''' Bill B1 of module OPC has serials 3 and 1 inserted out of order, plus top-up serial 2. The
    ''' B2 row and the PHA row share B1's number or serial, so that filtering by bill and by module
    ''' shows. The dates 01-01, 02-01 and 03-01 give the date-filter cases.
    ''' </summary>
    Private Const OpRows As String =
        "INSERT INTO op_lines (module_name, module_no, top_up_bill, slno, type, activity_id, item_code, item_desc, proc_type, inv_date, claim, op_ceiling) VALUES" &
        " ('OPC', 'B1', 'N', 3, 'BIL', 'A3', 'I3', 'three', 'LAB', '2026-03-01', 30, 100)," &
        " ('OPC', 'B1', 'N', 1, 'BIL', 'A1', 'I1', 'one', 'RADIOLOGY', '2026-01-01', 10, 50)," &
        " ('OPC', 'B1', 'Y', 2, 'PBL', 'A2', 'I2', 'top-up', 'LAB', '2026-02-01', 20, 0)," &
        " ('OPC', 'B2', 'N', 1, 'BIL', 'A9', 'I9', 'other bill', 'LAB', '2026-01-01', 5, 0)," &
        " ('PHA', 'B1', 'N', 4, 'BIL', 'A4', 'I4', 'other module', 'LAB', '2026-01-01', 5, 0)"

    ''' <summary>
    ''' Joins the Slno of each row in returned order, e.g. "1,3", so one assertion checks both which
    ''' rows come back and their order.
    ''' </summary>
    Private Shared Function Serials(dt As DataTable) As String
        Return String.Join(",", dt.Rows.Cast(Of DataRow)().Select(Function(r) r("Slno").ToString()))
    End Function

    <Fact>
    Public Sub OPLinesAreThoseOfOneBillFilteredAndInSerialOrder()
        Reset(OpRows)
        ' A Nothing topUpBill is not "Y", so it maps to "N". With MinValue dates and an empty
        ' category every optional filter is off. That leaves serials 1 and 3, sorted by slno;
        ' serial 2 is top-up, and B2 and PHA fall out.
        Dim all As DataTable = link.GetRemarksEntry("B1", "OPC", Nothing, DateTime.MinValue, DateTime.MinValue, "")
        Assert.Equal("1,3", Serials(all))
        ' The two rows carry ceilings 50 and 100, so max 100 shows that op_ceiling arrives under
        ' the alias OPCEILING.
        Assert.Equal(100D, CDec(all.Compute("max(OPCEILING)", "")))
        Assert.Equal("2", Serials(link.GetRemarksEntry("B1", "OPC", "Y", DateTime.MinValue, DateTime.MinValue, "")))
        ' From 2026-02-01 keeps serial 3 (03-01) and drops serial 1 (01-01). Serial 2, dated
        ' 02-01, is excluded by top_up_bill, not by date.
        Assert.Equal("3", Serials(link.GetRemarksEntry("B1", "OPC", "N", New DateTime(2026, 2, 1), DateTime.MinValue, "")))
        Assert.Equal("1", Serials(link.GetRemarksEntry("B1", "OPC", "N", DateTime.MinValue, New DateTime(2026, 2, 1), "")))
        Assert.Equal("1", Serials(link.GetRemarksEntry("B1", "OPC", "N", DateTime.MinValue, DateTime.MinValue, "RADIOLOGY")))
    End Sub

    <Fact>
    Public Sub IPLinesAreThoseOfOneBillWithTheirDrgFlag()
        ' Serial 2 goes in before serial 1 to test the ordering. The M2 row shares admission IP1
        ' but is left out, since only bm_no picks the bill.
        Reset("INSERT INTO ip_lines (bm_no, ip_no, slno, type, item_code, proc_type, drg_proc, encounter, claim) VALUES" &
              " ('M1', 'IP1', 2, 'BIL', 'I2', 'LAB', 'N', NULL, 0), ('M1', 'IP1', 1, 'BIL', 'I1', 'PROCEDURE', 'Y', 'Y', 10)," &
              " ('M2', 'IP1', 1, 'BIL', 'I9', 'LAB', 'N', NULL, 5)")
        Dim dt As DataTable = link.GetIPRemarksEntry("M1", DateTime.MinValue, DateTime.MinValue, "")
        Assert.Equal("1,2", Serials(dt))
        Assert.Equal("Y", dt.Rows(0)("DrgProc"))
        Assert.Equal("N", dt.Rows(1)("DrgProc"))
        ' The category matches proc_type exactly, so "LAB" keeps only serial 2.
        Assert.Equal("2", Serials(link.GetIPRemarksEntry("M1", DateTime.MinValue, DateTime.MinValue, "LAB")))
    End Sub

    <Fact>
    Public Sub SaveStoresOnTheLineItFindsAndSaysFalseWithoutOne()
        Reset(OpRows, "INSERT INTO ip_lines (bm_no, ip_no, slno, type, activity_id, item_code) VALUES ('M1', 'IP1', 1, 'BIL', 'A1', 'I1')")
        ' Matches B1 serial 1 on type, activity and item. The B2 row with serial 1 has activity
        ' A9, so it stays untouched. Nothing as trans makes the save use a connection of its own.
        Assert.True(link.SaveOPRemarks("BIL", "1", "rem", "mod", "A1", "B1", "APP1", "11", "I1", Nothing, "D1"))
        Assert.Equal("rem|mod|APP1|11|D1", Run("SELECT concat_ws('|', remarks, modifier, approval_code, tooth_no, reqdocode) FROM op_lines WHERE module_no = 'B1' AND slno = 1"))
        Assert.Equal(0L, Run("SELECT count(*) FROM op_lines WHERE remarks IS NOT NULL AND slno <> 1"))
        ' Type PBL matches no row with these keys, so zero rows update and the result is False.
        Assert.False(link.SaveOPRemarks("PBL", "1", "rem", "mod", "A1", "B1", "", "", "I1", Nothing, ""))

        Assert.True(link.SaveIPRemarks("BIL", "1", "r", "m", "A1", "APP", "IP1", "M1", "12", "I1", Nothing, "CPT9", "D2"))
        Assert.Equal("r|m|APP|12|D2|CPT9", Run("SELECT concat_ws('|', remarks, modifier, approval_code, tooth_no, reqdocode, cpt_code) FROM ip_lines"))
        ' ip_no IP2 matches no line, so nothing updates even though every other key fits.
        Assert.False(link.SaveIPRemarks("BIL", "1", "r", "m", "A1", "APP", "IP2", "M1", "12", "I1", Nothing, "", "D2"))
    End Sub

    <Fact>
    Public Sub ApprovalAndDoctorTypeLookUpListedAndUnknownCodes()
        Reset("INSERT INTO approval_required VALUES ('SC1', 'P1')",
              "INSERT INTO doctors VALUES ('D1', 'Dr One', 'P'), ('D2', 'Dr Two', 'C')")
        Assert.Equal("Y", link.GetAppReq("SC1", "P1"))
        Assert.Equal("N", link.GetAppReq("SC1", "P2"))
        Assert.Equal("P", link.GetReqDoctordptype("D1"))
        Assert.Equal("C", link.GetReqDoctordptype("D2"))
        ' An unknown code gives "" rather than Nothing.
        Assert.Equal("", link.GetReqDoctordptype("D9"))
    End Sub

    <Fact>
    Public Sub DiagnosisLookUpsKeepToTheHospitalOnlyWhenSeveralShareTheDatabase()
        Reset("INSERT INTO visit_diagnoses VALUES ('V1', 'D1', 'H1', 'J01'), ('V1', 'D1', 'H2', 'J02'), ('V1', 'D2', 'H1', 'J03')",
              "INSERT INTO admission_diagnoses VALUES ('V5', 'H1', 'K01'), ('V5', 'H2', 'K02')")
        ' With "N" the hospital is ignored: D1 has J01 (H1) and J02 (H2), and D2's J03 is excluded
        ' by doctor.
        Assert.Equal(2, eclaim.GetOPIcdCode("V1", "D1", "N", "H1").Rows.Count)
        Dim one As DataTable = eclaim.GetOPIcdCode("V1", "D1", "Y", "H1")
        Assert.Equal("J01", Assert.Single(one.Rows.Cast(Of DataRow)())("Icd_Code"))
        Assert.Equal(2, eclaim.Getipicdcode("V5", "N", "H2").Rows.Count)
        ' With "Y" only H2's K02 of admission V5 is left.
        Assert.Equal("K02", Assert.Single(eclaim.Getipicdcode("V5", "Y", "H2").Rows.Cast(Of DataRow)())("Icd_Code"))
    End Sub

    <Fact>
    Public Sub ResultListsAnswerRowsOnlyForListedCodes()
        Reset("INSERT INTO result_icd_codes VALUES ('J01')", "INSERT INTO result_procedure_codes VALUES ('P1')")
        ' One row means the code is listed; zero means it is not.
        Assert.Equal(1, eclaim.geticdcount("J01").Rows.Count)
        Assert.Equal(0, eclaim.geticdcount("J02").Rows.Count)
        Assert.Equal(1, eclaim.getprocedurecount("P1").Rows.Count)
        Assert.Equal(0, eclaim.getprocedurecount("P2").Rows.Count)
    End Sub
End Class
