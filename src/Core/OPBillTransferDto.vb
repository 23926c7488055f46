Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One pharmacy bill as the OP bill transfer hands it on: the OP bill's values and its lines.
    ''' </summary>
    Public Class OPBillTransferDto
        ''' <summary>
        ''' Every property is a plain auto-property with no checks, so the object holds whatever a
        ''' caller assigns, including Nothing for any string.
        ''' </summary>
        Public Property BMC_CACR As String
        Public Property BMC_IPOP As String
        Public Property PT_NO As String
        Public Property SA_CODE As String
        Public Property HOC_PTNAME As String
        Public Property DO_CODE As String
        Public Property CU_CODE As String
        ''' <summary>
        ''' Amounts and percentages such as this discount are strings. Totals over several bills
        ''' need each value parsed first, with the culture the values were written in.
        ''' </summary>
        Public Property BMN_DISPER As String
        Public Property OU_CODE As String
        Public Property BD_CODE As String
        ''' <summary>
        ''' The Date properties cannot be Nothing. A bill with no cancel, cheque or edit date
        ''' assigned still carries the Date default in those fields.
        ''' </summary>
        Public Property BMD_DATE As Date
        Public Property BM_NO As String
        Public Property BMC_SLNO As String
        Public Property PC_CNTRCODE As String
        Public Property BMN_GRAMT As String
        Public Property BMN_NETAMT As String
        Public Property BMC_CANCEL As String
        Public Property BMC_CLOSE As String
        Public Property BMN_COLLECTED As String
        Public Property BMN_BALANCE As String
        Public Property BMN_ADJPAID As String
        Public Property BMN_ADJRECV As String
        Public Property US_CODE As String
        Public Property BMN_DISAMT As String
        Public Property BMC_PATIENT As String
        Public Property BMN_OUTSTAND As String
        Public Property IP_NO As String
        Public Property BMC_FINYEAR As String
        Public Property MRC_SLNO As String
        Public Property BMD_CANDATE As Date
        Public Property DMC_SLNO As String
        Public Property DA_CODE As String
        Public Property BMC_CASHTYPE As String
        Public Property BMC_NAME As String
        Public Property BMC_ACCNO As String
        Public Property BMD_CHQDATE As Date
        Public Property BMC_NO As String
        Public Property BMN_ADVAMOUNT As String
        Public Property BMN_MRETAMTOP As String
        Public Property INS_SLNO As String
        Public Property SC_CODE As String
        Public Property RPN_PTPAYABLE As String
        ''' <summary>
        ''' RPN_FIANLPTPAYABLE is spelled as it stands, and any code that maps values to it must use
        ''' that same spelling.
        ''' </summary>
        Public Property RPN_FIANLPTPAYABLE As String
        Public Property BMN_CREDIT As String
        Public Property RPN_TOTCOPAYMENT As String
        Public Property BMD_EDDATE As Date
        Public Property BMC_TRANSFER As String
        Public Property BMC_CONVSLNO As String
        Public Property MH_CODE As String
        Public Property BMC_MACHINE As String
        Public Property BMC_OSUSER As String
        Public Property BMC_MODULE As String
        Public Property PTC_SEX As String
        Public Property BMC_NATIONALITY As String
        Public Property BMC_PTCODE As String
        Public Property BMC_MOBILENO As String
        ''' <summary>
        ''' The class does not create the lines list, so it is Nothing until a caller assigns one.
        ''' Code that adds a line must create the list first, and code that walks it must allow for
        ''' Nothing.
        ''' </summary>
        Public Property pbilldetlDtoList As List(Of pbilldetlDto)
    End Class

End Namespace
