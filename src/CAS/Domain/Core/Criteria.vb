Namespace Cylaza.Sysatro.CAS.Domain.Core

    ''' <summary>Selection criteria for a Retrieve; an empty criteria means all.</summary>
    Public Class Criteria
    End Class

End Namespace
