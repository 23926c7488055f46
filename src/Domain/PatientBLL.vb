Namespace Cylaza.Mediware.CAS.Domain

    Public Class PatientBLL

        ''' <summary>
        ''' The stored form of a typed patient number: trimmed, upper case.
        ''' </summary>
        Public Function PatientNumberConvert(ByVal ptNo As String) As String
            Return ptNo.Trim.ToUpper
        End Function

    End Class

End Namespace
