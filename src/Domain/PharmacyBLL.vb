Namespace Cylaza.Mediware.CAS.Domain

    Public Class PharmacyBLL

        ''' <summary>
        ''' The hospital's row, with its inpatient tax mode and nil tax code.
        ''' </summary>
        Public Function GetHospital(ByVal hoCode As String) As DataTable
            Return DataAccess.GetTable("SELECT * FROM HOSPITAL WHERE MH_CODE = @hoCode", "@hoCode", hoCode)
        End Function

    End Class

End Namespace
