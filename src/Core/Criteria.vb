Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' What a Retrieve call selects. An empty Criteria selects every row.
    ''' </summary>
    Public Class Criteria
    End Class

End Namespace
