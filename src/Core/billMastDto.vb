Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One lab bill as the OP bill transfer hands it on: the OP bill's values and its lines.
    ''' </summary>
    Public Class billMastDto
        ''' <summary>
        ''' Every member is an unchecked auto-property, so the object holds whatever the caller
        ''' assigned, including Nothing for any string.
        ''' </summary>
        Public Property PT_NO As String
        Public Property SA_CODE As String
        Public Property PTC_NAME As String
        Public Property BMN_DISAMT As String
        Public Property OU_CODE As String
        Public Property BMD_DATE As Date
        Public Property BM_NO As String
        Public Property BMC_SLNO As String
        ''' <summary>
        ''' Gross, net, discount, collected and the other amounts are strings; only BMN_TOTTAX below
        ''' is a number.
        ''' </summary>
        Public Property BMN_GROAMT As String
        Public Property BMN_NETAMT As String
        Public Property BMN_CANCEL As String
        Public Property US_CODE As String
        Public Property IP_NO As String
        Public Property BMC_FINYEAR As String
        ''' <summary>
        ''' The cancel date, like the other Date properties, cannot be Nothing and holds the Date
        ''' default when it was not assigned.
        ''' </summary>
        Public Property BMD_CANDATE As Date
        Public Property DMC_SLNO As String
        Public Property BMC_CASHTYPE As String
        Public Property BMC_NAME As String
        Public Property BMC_ACCNO As String
        Public Property BMD_CHQDATE As Date
        Public Property BMC_NO As String
        Public Property BMN_ADVAMOUNT As String
        Public Property BMN_REFUNDOP As String
        Public Property RPN_TOTCOPAYMENT As String
        Public Property RPN_PTPAYABLE As String
        Public Property INS_SLNO As String
        Public Property SC_CODE As String
        Public Property BMN_ROUND As String
        Public Property BMN_COLLECTED As String
        Public Property SC_APPLICABLE As String
        Public Property BMD_EDDATE As Date
        Public Property BMN_CREDIT As String
        Public Property BMC_TRANSFER As String
        Public Property BMC_IPOP As String
        Public Property BD_NO As String
        Public Property RC_CODE As String
        Public Property CU_CODE As String
        Public Property DO_CODE As String
        ''' <summary>
        ''' Age is held as three separate string parts, for years, months and days. Code that needs
        ''' one age value must combine them itself.
        ''' </summary>
        Public Property PTN_YEARAGE As String
        Public Property PTN_MONTHAGE As String
        Public Property PTN_DAYAGE As String
        Public Property BMC_DOCODE As String
        Public Property PK_CODE As String
        Public Property PTC_SEX As String
        Public Property BMN_ADJPAID As String
        Public Property BMN_ADJRECV As String
        Public Property BMN_BALANCE As String
        Public Property BMN_OUTSTAND As String
        Public Property BMC_PATIENT As String
        Public Property BMN_OUTNETAMT As String
        Public Property RH_CODE As String
        Public Property CO_CODE As String
        Public Property PR_CODE As String
        Public Property CN_CODE As String
        Public Property BMC_CANUSCODE As String
        Public Property BMC_WESTBILL As String
        Public Property BMC_REMARKS As String
        Public Property BMN_OUTCOLL As String
        Public Property BMC_COLLPRINT As String
        ''' <summary>
        ''' The cash, cheque and card parts are separate strings, and nothing in the class makes
        ''' them add up to the collected amount.
        ''' </summary>
        Public Property BMN_CASH As String
        Public Property BMN_CHEQUE As String
        Public Property BMN_CARD As String
        Public Property BMC_CHQNO As String
        ''' <summary>
        ''' Holds the Date default when no card expiry is assigned, like the other dates.
        ''' </summary>
        Public Property BMD_EXPDATE As Date
        Public Property BMC_CARDNO As String
        Public Property BMC_CARDNAME As String
        Public Property BMC_SAMPLENO As String
        Public Property BMC_CONVSLNO As String
        Public Property BMC_PTCODE As String
        Public Property BMC_MACHINE As String
        Public Property BMC_OSUSER As String
        Public Property BMC_MODULE As String
        Public Property MH_CODE As String
        Public Property BMC_NATIONALITY As String
        Public Property BMC_INHOUSE As String
        Public Property BMC_MOBILENO As String
        ''' <summary>
        ''' BMN_TOTTAX is the only Decimal amount, so it can be used in arithmetic without parsing
        ''' and is 0 when never set. BMC_TAXONNET beside it is a string.
        ''' </summary>
        Public Property BMN_TOTTAX As Decimal
        Public Property BMC_TAXONNET As String
        ''' <summary>
        ''' The lines list starts as Nothing because the class never creates it. Callers must create
        ''' it before adding lab lines and must allow for Nothing when reading it.
        ''' </summary>
        Public Property billDetlList As List(Of billdetlDto)
    End Class

End Namespace
