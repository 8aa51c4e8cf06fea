Namespace Cylaza.Sysatro.CAS.Domain.Core

    Public Class HospitalDto
        ''' <summary>How many decimals the hospital shows amounts with.</summary>
        Public Property HospitalDecimal As Integer
    End Class

End Namespace
