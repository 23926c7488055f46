Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One consultation receipt that the OP bill transfer marks as moved to the admission.
    ''' </summary>
    Public Class ReceiptDTO
        Public Property Rpc_SlNo As String
        Public Property Pd_Code As String
        Public Property Sw_Code As String
        Public Property Vsc_SlNo As String
    End Class

End Namespace
