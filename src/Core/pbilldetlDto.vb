Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One line of a pharmacy bill that the OP bill transfer moves onto the IP bill.
    ''' </summary>
    Public Class pbilldetlDto
        ''' <summary>
        ''' Each property becomes a column of the same name in IPPBILLDETL when SaveOpBillTransfer
        ''' inserts the line through DataAccess.Insert, after IBM_SLNO. Every property name must
        ''' therefore be a column of that table, and a String left Nothing is written as NULL.
        ''' </summary>
        Public Property BDC_CANCEL As String
        Public Property ITC_DOCTYPE As String
        Public Property IT_CODE As String
        Public Property ITC_SLNO As String
        Public Property ITC_DOCNO As String
        Public Property ITC_BATCHNO As String
        ''' <summary>
        ''' Quantities, rates and amounts are held as text and bound as text parameters, so the
        ''' column's type affinity in SQLite decides how they are stored.
        ''' </summary>
        Public Property BDN_QTY As String
        Public Property BDN_LOOSE As String
        Public Property ITN_MRP As String
        ''' <summary>
        ''' Dates are value types, so an unset ITD_EXPDATE or ITD_DOCDT is written as Date.MinValue
        ''' rather than NULL.
        ''' </summary>
        Public Property ITD_EXPDATE As Date
        Public Property ITD_DOCDT As Date
        Public Property ITN_PRATE As String
        Public Property ITN_STRIP As String
        Public Property SU_CODE As String
        Public Property ITN_PACK As String
        Public Property TX_CODE As String
        Public Property MCC_STOCKABLE As String
        Public Property MCC_BATCHRQD As String
        Public Property TXN_SALPER As String
        Public Property BDN_AMOUNT As String
        Public Property BDN_QOH As String
        Public Property BDN_LQOH As String
        Public Property ITC_PURTYPE As String
        Public Property ITC_MRPTYPE As String
        Public Property BDN_RETQTY As String
        Public Property BDN_RETLOS As String
        Public Property ITN_ACTMRP As String
        Public Property BDN_SLNO As String
        Public Property ITN_ORIGINALMRP As String
        Public Property RPN_COPAYMENTPER As String
        Public Property RPN_COPAYMENT As String
        Public Property RPC_SCHEME As String
        Public Property BMN_DISAMT As String
        Public Property BMN_DISPER As String
        Public Property PBC_ACTTXCODE As String
        ''' <summary>
        ''' BMN_SALETAX and the two GST percentages are Decimal, so unset ones are written as 0, not
        ''' NULL.
        ''' </summary>
        Public Property BMN_SALETAX As Decimal
        Public Property BDC_TAXONNET As String
        Public Property BDN_CGSTPER As Decimal
        Public Property BDN_SGSTPER As Decimal
    End Class

End Namespace
