Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class DiagnoLinkBLL
        ''' <summary>"Y" turns the requesting-doctor column on.</summary>
        Public Function GetReqDoctorflag() As String
            Return CStr(Scalar("SELECT req_doctor_flag FROM hospital_settings LIMIT 1"))
        End Function

        Public Function GetReqDoctor() As DataTable
            Return Query("SELECT do_code AS ""Do_code"", doc_name AS ""DOC_NAME"" FROM doctors ORDER BY doc_name")
        End Function

        ''' <summary>The doctor's type code; "" for a code that is not known.</summary>
        Public Function GetReqDoctordptype(doCode As String) As String
            Return If(CStr(Scalar("SELECT dp_type FROM doctors WHERE do_code = @p0", doCode)), "")
        End Function

        ''' <summary>"Y" when the service category and procedure need an approval code.</summary>
        Public Function GetAppReq(scCode As String, pdCode As String) As String
            Dim dt As DataTable = Query("SELECT 1 FROM approval_required WHERE sc_code = @p0 AND pd_code = @p1", scCode, pdCode)
            Return If(dt.Rows.Count > 0, "Y", "N")
        End Function

        ' The filters both lists share: entry date from/to unless DateTime.MinValue, procedure type
        ' unless empty (parameters @p1 to @p3).
        Private Const LineFilters As String =
            " AND (@p1::timestamp IS NULL OR inv_date >= @p1) AND (@p2::timestamp IS NULL OR inv_date <= @p2)" &
            " AND (@p3 = '' OR proc_type = @p3) ORDER BY slno"

        Private Shared Function DateOrNothing(value As DateTime) As Object
            If value = DateTime.MinValue Then Return Nothing
            Return value
        End Function

        ''' <summary>
        ''' The OP lines of one bill. topUpBill "Y" gives the lines of its top-up bill only, anything
        ''' else the other lines.
        ''' </summary>
        Public Function GetRemarksEntry(moduleNo As String, moduleName As String, topUpBill As String, fromDate As DateTime, toDate As DateTime, category As String) As DataTable
            Return Query("SELECT activity_id AS ""ActivityID"", slno AS ""Slno"", bmc_cnt, tsc_pdcodesub, pdc_reptype, pg_code, op_no," &
                " type AS ""Type"", lab, appreq, reqdocode, docode, sccode, item_code AS ""ItemCode"", proc_type AS ""ProcType""," &
                " inv_date AS ""InvDate"", cpt_code AS ""Cptcode"", item_desc AS ""Itemdesc"", internal_code AS ""InternalCode""," &
                " claim AS ""Claim"", approval_code AS ""ApprovalCode"", lab_result AS ""LabResult"", radio_result AS ""RadioResult""," &
                " tooth_no AS ""Toothno"", lab_sample_gen AS ""LabSampleGen"", remarks AS ""Remarks"", modifier AS ""Modifier""," &
                " op_ceiling AS ""OPCEILING"" FROM op_lines WHERE module_no = @p0 AND module_name = @p4 AND top_up_bill = @p5" & LineFilters,
                moduleNo, DateOrNothing(fromDate), DateOrNothing(toDate), If(category, ""), moduleName, If(topUpBill = "Y", "Y", "N"))
        End Function

        Public Function GetIPRemarksEntry(moduleNo As String, fromDate As DateTime, toDate As DateTime, category As String) As DataTable
            Return Query("SELECT type AS ""Type"", activity_id AS ""ActivityID"", slno AS ""Slno"", bmc_cnt, tsc_pdcodesub, pdc_reptype," &
                " pg_code, bm_no AS ""BM_NO"", lab, appreq, reqdocode, docode, item_code AS ""ItemCode"", proc_type AS ""ProcType""," &
                " inv_date AS ""InvDate"", cpt_code AS ""Cptcode"", drg_proc AS ""DrgProc"", encounter AS ""Encounter""," &
                " item_desc AS ""Itemdesc"", internal_code AS ""InternalCodeIP"", claim AS ""Claim"", approval_code AS ""ApprovalCode""," &
                " lab_result AS ""LabResult"", radio_result AS ""RadioResult"", tooth_no AS ""Toothno"", lab_sample_gen AS ""LabSampleGen""," &
                " remarks AS ""Remarks"", modifier AS ""Modifier"" FROM ip_lines WHERE bm_no = @p0" & LineFilters,
                moduleNo, DateOrNothing(fromDate), DateOrNothing(toDate), If(category, ""))
        End Function

        ''' <summary>
        ''' Stores the entries of one OP line, found by module number, serial, type, activity and item
        ''' code, in trans or, when trans is Nothing, on a connection of its own. False when there is
        ''' no such line.
        ''' </summary>
        Public Function SaveOPRemarks(type As String, serial As String, remarks As String, modifier As String, activityId As String, moduleNo As String, approvalCode As String, toothNo As String, itemCode As String, trans As NpgsqlTransaction, reqDoctor As String) As Boolean
            Return Execute(trans, "UPDATE op_lines SET remarks = @p0, modifier = @p1, approval_code = @p2, tooth_no = @p3, reqdocode = @p4" &
                " WHERE module_no = @p5 AND slno = @p6::integer AND type = @p7 AND activity_id = @p8 AND item_code = @p9",
                remarks, modifier, approvalCode, toothNo, reqDoctor, moduleNo, serial, type, activityId, itemCode) > 0
        End Function

        ''' <summary>The same as SaveOPRemarks for a line of IP bill moduleNo of admission ipNo, CPT code included.</summary>
        Public Function SaveIPRemarks(type As String, serial As String, remarks As String, modifier As String, activityId As String, approvalCode As String, ipNo As String, moduleNo As String, toothNo As String, itemCode As String, trans As NpgsqlTransaction, cptCode As String, reqDoctor As String) As Boolean
            Return Execute(trans, "UPDATE ip_lines SET remarks = @p0, modifier = @p1, approval_code = @p2, tooth_no = @p3, reqdocode = @p4, cpt_code = @p5" &
                " WHERE bm_no = @p6 AND ip_no = @p7 AND slno = @p8::integer AND type = @p9 AND activity_id = @p10 AND item_code = @p11",
                remarks, modifier, approvalCode, toothNo, reqDoctor, cptCode, moduleNo, ipNo, serial, type, activityId, itemCode) > 0
        End Function
    End Class
End Namespace
