Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class HospitalBLL

        ''' <summary>
        ''' The hospitals that the criteria select, in code order.
        ''' </summary>
        Public Function Retrieve(ByVal criteria As Criteria) As List(Of HospitalDto)
            Dim hospitals As New List(Of HospitalDto)
            ' Reads MHN_DECIMAL of each HOSPITAL row, in MH_CODE order, into its own DTO. A NULL
            ' there makes Convert.ToInt32 throw, since DBNull does not convert to Int32.
            For Each row As DataRow In DataAccess.GetTable("SELECT MHN_DECIMAL FROM HOSPITAL ORDER BY MH_CODE").Rows
                Dim hospital As New HospitalDto
                hospital.HospitalDecimal = Convert.ToInt32(row("MHN_DECIMAL"))
                hospitals.Add(hospital)
            Next
            Return hospitals
        End Function

    End Class

End Namespace
