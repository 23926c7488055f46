Namespace Cylaza.Mediware.CAS.Domain

    Public Class BillingBLL

        ''' <summary>
        ''' The IP number of the patient's admission that is not discharged yet, else "N".
        ''' </summary>
        Public Function CheckPatientAdmittedStatus(ByVal ptNo As String) As String
            Dim ipNo As Object = DataAccess.GetValue("SELECT IP_NO FROM IPADMISSION WHERE PT_NO = @ptNo AND IPD_DISCHARGE IS NULL ORDER BY IPD_DATE DESC LIMIT 1", "@ptNo", ptNo)
            If ipNo Is Nothing OrElse IsDBNull(ipNo) Then
                Return "N"
            End If
            Return ipNo.ToString
        End Function

    End Class

End Namespace
