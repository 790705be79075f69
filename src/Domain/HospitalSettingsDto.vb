Namespace Cylaza.Mediware.CAS.Domain
    Public Class HospitalSettingsDto
        ''' <summary>The decimal places of amounts.</summary>
        Public Property HospitalDecimal As Integer
    End Class
End Namespace
