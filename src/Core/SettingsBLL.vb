Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL
        ''' <summary>
        ''' Only HospitalDecimal is filled, from the first row that LIMIT 1 returns; no ORDER BY
        ''' picks that row.
        ''' </summary>
        Public Function GetHospitalSettings() As HospitalSettingsDto
            Return New HospitalSettingsDto With {
                .HospitalDecimal = CInt(Scalar("SELECT hospital_decimal FROM hospital_settings LIMIT 1"))}
        End Function
    End Class
End Namespace
