Namespace Cylaza.Mediware.CAS.Core
    Public Class EClaimBLL
        ''' <summary>"Y" when several hospitals share the database.</summary>
        Public Function GetMultihosp() As String
            Return CStr(Scalar("SELECT multi_hosp FROM hospital_settings LIMIT 1"))
        End Function

        ''' <summary>The diagnoses of an OP visit by one doctor; with multiHosp "Y" only those of hospital hoCode.</summary>
        Public Function GetOPIcdCode(visitNo As String, doCode As String, multiHosp As String, hoCode As String) As DataTable
            Return Query("SELECT icd_code AS ""Icd_Code"" FROM visit_diagnoses WHERE visit_no = @p0 AND do_code = @p1" &
                " AND (@p2 <> 'Y' OR ho_code = @p3)", visitNo, doCode, If(multiHosp, ""), hoCode)
        End Function

        ''' <summary>The same for an IP admission.</summary>
        Public Function Getipicdcode(visitNo As String, multiHosp As String, hoCode As String) As DataTable
            Return Query("SELECT icd_code AS ""Icd_Code"" FROM admission_diagnoses WHERE visit_no = @p0" &
                " AND (@p1 <> 'Y' OR ho_code = @p2)", visitNo, If(multiHosp, ""), hoCode)
        End Function

        ''' <summary>A row for each entry of the code in the diagnoses whose result goes with the claim.</summary>
        Public Function geticdcount(icdCode As String) As DataTable
            Return Query("SELECT icd_code FROM result_icd_codes WHERE icd_code = @p0", icdCode)
        End Function

        ''' <summary>A row for each entry of the code in the procedures whose result goes with the claim.</summary>
        Public Function getprocedurecount(pdCode As String) As DataTable
            Return Query("SELECT pd_code FROM result_procedure_codes WHERE pd_code = @p0", pdCode)
        End Function
    End Class
End Namespace
