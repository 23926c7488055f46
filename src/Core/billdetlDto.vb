Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One line of a lab bill that the OP bill transfer moves onto the IP bill.
    ''' </summary>
    Public Class billdetlDto
        ''' <summary>
        ''' Each property becomes a column of the same name in IPBILLDETL when SaveOpBillTransfer
        ''' inserts the line through DataAccess.Insert, after IBM_SLNO. Every property name must
        ''' therefore be a column of that table, and a String left Nothing is written as NULL.
        ''' </summary>
        Public Property PD_CODE As String
        Public Property PDN_QTY As String
        Public Property PDN_RATE As String
        Public Property BDN_REFUNDOP As String
        Public Property RPC_SCHEME As String
        Public Property BMC_CNT As String
        Public Property BDN_REFUND As String
        Public Property RPN_COPAYMENTPER As String
        Public Property BMN_DISPER As String
        Public Property LB_CODE As String
        Public Property DA_CODE As String
        Public Property DC_CODE As String
        Public Property BMC_COLL As String
        Public Property BMC_SCOLL As String
        Public Property BDN_ACTUAL As String
        Public Property BDN_REFUNDAMT As String
        ''' <summary>
        ''' Being a Date, an unset BMD_COLL is written as Date.MinValue, never as NULL.
        ''' </summary>
        Public Property BMD_COLL As Date
        Public Property BMC_DO_CODE As String
        Public Property BMN_NETAMT As String
        Public Property BMN_DISAMT As String
        Public Property BMC_PATIENT As String
        Public Property BMC_CANCEL As String
        Public Property RPN_TOTCOPAYMENT As String
        Public Property BMC_SLNO As String
        Public Property BMC_CACR As String
        Public Property PK_CODE As String
        Public Property BDC_TAXCODE As String
        ''' <summary>
        ''' The three tax figures are Decimal, so unset ones are written as 0 rather than NULL.
        ''' </summary>
        Public Property BDN_TAXPER As Decimal
        Public Property BDN_TOTTAX As Decimal
        Public Property BDN_TAXSPLITPER As Decimal
    End Class

End Namespace
