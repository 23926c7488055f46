Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One OP advance that the OP bill transfer moves onto the admission.
    ''' </summary>
    Public Class IPAdvanceDTO
        ''' <summary>
        ''' Money values such as this amount, Balance and the cash, cheque and card parts are
        ''' strings, so callers must parse them with a chosen culture before any arithmetic.
        ''' </summary>
        Public Property ARN_AMOUNT As String
        Public Property ARC_CRCODE As String
        Public Property AdvType As String
        Public Property CheqNo As String
        ''' <summary>
        ''' The Date properties here are value types. An unset cheque date holds the Date default,
        ''' not Nothing, so a missing date cannot be found with a null check.
        ''' </summary>
        Public Property CheqDate As Date
        Public Property Bank As String
        Public Property Chqref As String
        Public Property AdvDescription As String
        Public Property AdvNO As String
        Public Property FinYear As String
        Public Property IPNO As String
        Public Property AdvDate As Date
        Public Property AdvRefund As String
        Public Property SLNO As String
        Public Property ARC_CANCEL As String
        Public Property US_CODE As String
        Public Property ARC_DISBILLONLY As String
        Public Property ARN_EXRATE As String
        Public Property ARC_ENT As String
        Public Property CN_CODE As String
        Public Property ARC_TRANSFER As String
        Public Property MH_CODE As String
        Public Property Balance As String
        Public Property Arn_cash As String
        Public Property Arn_cheque As String
        Public Property Arn_card As String
        Public Property Opc_cardno As String
        Public Property opc_cardname As String
        Public Property opc_cardappcode As String
        ''' <summary>
        ''' opd_expdate follows the same rule and holds the Date default when no card expiry was
        ''' set.
        ''' </summary>
        Public Property opd_expdate As Date
        Public Property sw_code As String
        Public Property BKC_code As String
    End Class

End Namespace
