Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One hospital: how many decimals its amounts carry.
    ''' </summary>
    Public Class HospitalDto
        Public Property HospitalDecimal As Integer
    End Class

End Namespace
