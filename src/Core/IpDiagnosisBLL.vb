Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The remarks page only creates it.</summary>
    Public Class IpDiagnosisBLL
    End Class
End Namespace
