Imports Cylaza.Mediware.CAS.Core
Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' The admission side of the OP bill transfer: the admitted patient, the OP bills, advances
    ''' and receipts of the visits that belong to the admission, and their lines. Dates that the
    ''' page parses back from a row come as dd/MM/yyyy text.
    ''' </summary>
    Public Class IPAdmissionBLL

        ''' <summary>
        ''' The patient's name, "" when there is no such patient.
        ''' </summary>
        Public Function GetPatientName(ByVal ptNo As String) As String
            Return Convert.ToString(DataAccess.GetValue("SELECT PTC_PTNAME FROM PATIENT WHERE PT_NO = @ptNo", "@ptNo", ptNo))
        End Function

        ''' <summary>
        ''' The admission: its date, bed, scheme, room category, insurance, bed-class number and
        ''' tax-required flag.
        ''' </summary>
        Public Function GetOPTransferData(ByVal ipNo As String) As DataTable
            Return DataAccess.GetTable("SELECT strftime('%d/%m/%Y', IPD_DATE) AS IPD_DATE, BD_CODE, SC_CODE, RC_CODE, INS_SLNO, BDC_NO, IPC_TAXREQ FROM IPADMISSION WHERE IP_NO = @ipNo", "@ipNo", ipNo)
        End Function

        ''' <summary>
        ''' How many times the patient stands in the death register.
        ''' </summary>
        Public Function RmBlockCheckDeath(ByVal ptNo As String) As Integer
            Return Convert.ToInt32(DataAccess.GetValue("SELECT COUNT(*) FROM DEATHREGISTER WHERE PT_NO = @ptNo", "@ptNo", ptNo))
        End Function

        ''' <summary>
        ''' The patient's blocks, each with its reason.
        ''' </summary>
        Public Function CheckBlockedPatient(ByVal ptNo As String) As DataTable
            Return DataAccess.GetTable("SELECT REASON AS reason FROM BLOCKEDPATIENT WHERE PT_NO = @ptNo", "@ptNo", ptNo)
        End Function

        ''' <summary>
        ''' What the patient still owes on the pharmacy bills of the hospital, "0" when nothing.
        ''' </summary>
        Public Function CheckPharmacyDuePatient(ByVal ptNo As String, ByVal hoCode As String) As String
            Dim due As Decimal = Convert.ToDecimal(DataAccess.GetValue("SELECT COALESCE(SUM(BMN_BALANCE), 0) FROM PBILLMAST WHERE PT_NO = @ptNo AND MH_CODE = @hoCode AND BMC_CANCEL <> 'Y'", "@ptNo", ptNo, "@hoCode", hoCode))
            If due = 0 Then
                Return "0"
            End If
            Return due.ToString("0.00")
        End Function

        ''' <summary>
        ''' The patient's salutation alias, name, sex and age in years as text.
        ''' </summary>
        Public Function GetPatientDataOpTransfer(ByVal ptNo As String) As DataTable
            Return DataAccess.GetTable("
                SELECT S.SAC_ALIAS, P.PTC_PTNAME, P.PTC_SEX,
                       (strftime('%Y', 'now') - strftime('%Y', P.PTD_DOB) - (strftime('%m-%d', 'now') < strftime('%m-%d', P.PTD_DOB))) || ' Y' AS age
                FROM PATIENT P LEFT JOIN SALUTATION S ON S.SA_CODE = P.SA_CODE
                WHERE P.PT_NO = @ptNo", "@ptNo", ptNo)
        End Function

        ''' <summary>
        ''' The patient's OP visits from the admission day on, with their insurance.
        ''' </summary>
        Public Function GetVisitNumbers(ByVal ptNo As String, ByVal admissionDate As Date) As DataTable
            Return DataAccess.GetTable("SELECT VSC_SLNO, INS_SLNO FROM OPVISIT WHERE PT_NO = @ptNo AND date(VSD_DATE) >= @admissionDate ORDER BY VSD_DATE, VSC_SLNO", "@ptNo", ptNo, "@admissionDate", admissionDate.ToString("yyyy-MM-dd"))
        End Function

        ''' <summary>
        ''' The patient's OP lab bills of the visits, neither cancelled nor transferred yet.
        ''' </summary>
        Public Function GetLabDataOpTransfer(ByVal ptNo As String, ByVal ipNo As String, ByVal visits As String) As DataTable
            Dim parameters As New List(Of Object)({"@ptNo", ptNo})
            Dim visitList As String = DataAccess.VisitParameters(visits, parameters)
            Return DataAccess.GetTable("
                SELECT BM_NO, BMC_SLNO, PT_NO, SA_CODE, PTC_NAME, PTC_SEX, PTN_YEARAGE, PTN_MONTHAGE, PTN_DAYAGE,
                       strftime('%d/%m/%Y', BMD_DATE) AS BMD_DATE, BMN_GROAMT, BMN_DISAMT, BMN_NETAMT, BMN_NETAMT AS NETAMT,
                       BMN_TOTTAX, BMC_TAXONNET, RPN_TOTCOPAYMENT, RPN_TOTCOPAYMENT AS copayval, RPN_PTPAYABLE, BMN_CREDIT,
                       BMN_REFUNDOP, RFN_TOTTAXCR, RFN_TOTTAXCH, BMN_ADVAMOUNT, BMN_ROUND, BMN_COLLECTED, BMN_ADJPAID,
                       BMN_ADJRECV, BMN_BALANCE, BMN_OUTSTAND, BMN_OUTNETAMT, BMN_OUTCOLL, BMN_CASH, BMN_CHEQUE, BMN_CARD,
                       IP_NO, BMC_FINYEAR, strftime('%d/%m/%Y', BMD_CANDATE) AS BMD_CANDATE, DMC_SLNO, BMC_CASHTYPE, BCC_DESC,
                       BMC_NAME, BMC_ACCNO, BMC_CHQNO, strftime('%d/%m/%Y', BMD_CHQDATE) AS BMD_CHQDATE, BMC_CARDNO,
                       BMC_CARDNAME, strftime('%d/%m/%Y', BMD_EXPDATE) AS BMD_EXPDATE, BMC_NO, OU_CODE, INS_SLNO, SC_CODE,
                       SC_APPLICABLE, strftime('%d/%m/%Y', BMD_EDDATE) AS BMD_EDDATE, BMC_TRANSFER, BMC_CONVSLNO, BD_NO,
                       RC_CODE, CU_CODE, DO_CODE, BMC_DOCODE, PK_CODE, BMC_PATIENT, RH_CODE, CO_CODE, PR_CODE, CN_CODE,
                       BMC_CANUSCODE, BMC_WESTBILL, BMC_REMARKS, BMC_COLLPRINT, BMC_SAMPLENO, BMC_PTCODE, BMC_NATIONALITY,
                       BMC_INHOUSE, BMC_MOBILENO
                FROM BILLMAST
                WHERE PT_NO = @ptNo AND VSC_SLNO IN (" & visitList & ") AND BMC_CANCEL <> 'Y' AND BMC_TRANSFER <> 'Y'
                ORDER BY BMC_SLNO", parameters.ToArray())
        End Function

        ''' <summary>
        ''' The lines of one lab bill.
        ''' </summary>
        Public Function GetLabBillDetlOpTransfer(ByVal slNo As String) As DataTable
            Return DataAccess.GetTable("
                SELECT row_number() OVER (ORDER BY BD_SLNO) AS slno, *, RPN_COPAYMENT AS copayval,
                       (PDN_QTY * PDN_RATE - BMN_DISAMT) * 1.0 AS net
                FROM BILLDETL WHERE BMC_SLNO = @slNo ORDER BY BD_SLNO", "@slNo", slNo)
        End Function

        ''' <summary>
        ''' The patient's OP pharmacy bills of the visits, neither cancelled nor transferred yet,
        ''' each with the tax of its lines.
        ''' </summary>
        Public Function GetPharmacyDataOpTransfer(ByVal ptNo As String, ByVal ipNo As String, ByVal visits As String) As DataTable
            Dim parameters As New List(Of Object)({"@ptNo", ptNo})
            Dim visitList As String = DataAccess.VisitParameters(visits, parameters)
            Return DataAccess.GetTable("
                SELECT BM_NO, BMC_SLNO, PHC_NAME, PT_NO, SA_CODE, HOC_PTNAME, PTC_SEX, strftime('%d/%m/%Y', BMD_DATE) AS BMD_DATE,
                       BMC_CACR, BMC_IPOP, BMN_GRAMT, BMN_DISPER, BMN_DISAMT, BMN_NETAMT, BMN_NETAMT AS NETAMT,
                       (SELECT COALESCE(SUM(D.BMN_SALETAX), 0) FROM PBILLDETL D WHERE D.BMC_SLNO = M.BMC_SLNO) * 1.0 AS vat,
                       RPN_TOTCOPAYMENT, RPN_PTPAYABLE, RPN_FINALPTPAYABLE, BMN_CREDIT, BMN_COLLECTED, BMN_BALANCE,
                       BMN_ADJPAID, BMN_ADJRECV, BMN_OUTSTAND, BMN_ADVAMOUNT, BMN_MRETAMTOP, MRN_SALETAXCH, MRN_SALETAXCR,
                       DO_CODE, CU_CODE, BD_CODE, PC_CNTRCODE, BMC_CANCEL, BMC_CLOSE, US_CODE, BMC_PATIENT, IP_NO,
                       BMC_FINYEAR, MRC_SLNO, strftime('%d/%m/%Y', BMD_CANDATE) AS BMD_CANDATE, DMC_SLNO, DA_CODE,
                       BMC_CASHTYPE, BMC_NAME, BMC_ACCNO, strftime('%d/%m/%Y', BMD_CHQDATE) AS BMD_CHQDATE, BMC_NO, INS_SLNO,
                       SC_CODE, strftime('%d/%m/%Y ', BMD_EDDATE) || printf('%02d', (strftime('%H', BMD_EDDATE) + 11) % 12 + 1)
                           || strftime(':%M:%S ', BMD_EDDATE) || CASE WHEN strftime('%H', BMD_EDDATE) < '12' THEN 'AM' ELSE 'PM' END AS BMD_EDDATE,
                       BMC_TRANSFER, BMC_CONVSLNO, MH_CODE, OU_CODE, BMC_PTCODE, BMC_NATIONALITY, BMC_MOBILENO
                FROM PBILLMAST M
                WHERE PT_NO = @ptNo AND VSC_SLNO IN (" & visitList & ") AND BMC_CANCEL <> 'Y' AND BMC_TRANSFER <> 'Y'
                ORDER BY BMC_SLNO", parameters.ToArray())
        End Function

        ''' <summary>
        ''' The lines of one pharmacy bill.
        ''' </summary>
        Public Function GetPharmacyBillDetlOpTransfer(ByVal slNo As String) As DataTable
            Return DataAccess.GetTable("SELECT row_number() OVER (ORDER BY BDN_SLNO) AS slno, * FROM PBILLDETL WHERE BMC_SLNO = @slNo ORDER BY BDN_SLNO", "@slNo", slNo)
        End Function

        ''' <summary>
        ''' The patient's OP consultation receipts of the visits, neither cancelled nor transferred yet.
        ''' </summary>
        Public Function GetConsultationDataOpTransfer(ByVal ptNo As String, ByVal ipNo As String, ByVal visits As String) As DataTable
            Dim parameters As New List(Of Object)({"@ptNo", ptNo})
            Dim visitList As String = DataAccess.VisitParameters(visits, parameters)
            Return DataAccess.GetTable("
                SELECT RP_NO, RPC_SLNO, RPC_TAXONNET, RPN_TOTTAX, strftime('%d/%m/%Y', RPD_DATE) AS RPD_DATE, RPN_GROAMT,
                       RPN_DISAMT, RPN_REFUNDOP, RPN_NETAMT, RPN_TOTCOPAYMENT, RPN_PTPAYABLE, RPN_CREDIT, CNC_DESC
                FROM RECEIPTMAST
                WHERE PT_NO = @ptNo AND VSC_SLNO IN (" & visitList & ") AND RPC_CANCEL <> 'Y' AND RPC_TRANSFER <> 'Y'
                ORDER BY RPC_SLNO", parameters.ToArray())
        End Function

        ''' <summary>
        ''' The lines of one consultation receipt.
        ''' </summary>
        Public Function GetConsultationDetlOpTransfer(ByVal slNo As String) As DataTable
            Return DataAccess.GetTable("SELECT row_number() OVER (ORDER BY RPD_SLNO) AS Slno, * FROM RECEIPTDETL WHERE RPC_SLNO = @slNo ORDER BY RPD_SLNO", "@slNo", slNo)
        End Function

        ''' <summary>
        ''' The patient's OP advances, neither cancelled nor transferred, that still have a balance.
        ''' </summary>
        Public Function GetAdvanceDataOpTransfer(ByVal ptNo As String) As DataTable
            Return DataAccess.GetTable("
                SELECT AR_NO, AR_SLNO, strftime('%d/%m/%Y', ARD_DATE) AS ARD_DATE, ARC_FINYEAR, ARC_TYPE, ARN_AMOUNT,
                       ARD_SETTLED, ARN_REFUND, (ARN_AMOUNT - ARD_SETTLED - ARN_REFUND) * 1.0 AS balance, ARN_CASH,
                       ARN_CHEQUE, ARN_CARD, OPC_CARDNO, OPC_CARDNAME, OPC_CARDAPPCODE,
                       strftime('%d/%m/%Y', OPD_EXPDATE) AS OPD_EXPDATE, ARC_REF, SW_CODE, BKC_CODE, ARC_CHEQUNO,
                       strftime('%d/%m/%Y', ARC_CHEQDATE) AS ARC_CHEQDATE, ARC_BANK, ARC_DESCRIPTION, IP_NO, ARC_ENT,
                       CN_CODE, ARC_TRANSFER
                FROM OPADVANCE
                WHERE PT_NO = @ptNo AND ARC_CANCEL <> 'Y' AND ARC_TRANSFER <> 'Y' AND ARN_AMOUNT - ARD_SETTLED - ARN_REFUND > 0
                ORDER BY AR_SLNO", "@ptNo", ptNo)
        End Function

        ''' <summary>
        ''' Moves the marked OP bills, advances and receipts onto the admission in one transaction:
        ''' each lab and pharmacy bill becomes an IP bill with its lines (recording taxRequired) and
        ''' the OP bill is marked transferred with the IP bill's serial number; each advance is
        ''' recorded against the IP number; each receipt is marked transferred with the codes given;
        ''' visits, when not empty, moves the pending requests of those visits. On any failure
        ''' nothing is written and the result is False.
        ''' </summary>
        Public Function SaveOpBillTransfer(ByVal labBills As List(Of billMastDto), ByVal pharmacyBills As List(Of OPBillTransferDto), ByVal advances As List(Of IPAdvanceDTO), ByVal receipts As List(Of ReceiptDTO), ByVal ipNo As String, ByVal taxRequired As String, ByVal visits As String) As Boolean
            Using connection As SqliteConnection = DataAccess.OpenConnection(), command As SqliteCommand = connection.CreateCommand()
                command.Transaction = connection.BeginTransaction()
                Try
                    For Each bill As billMastDto In labBills
                        Dim ipSlNo As Long = DataAccess.Insert(command, "IPBILLMAST", bill, "BMC_TAXREQ", taxRequired)
                        For Each line As billdetlDto In bill.billDetlList
                            DataAccess.Insert(command, "IPBILLDETL", line, "IBM_SLNO", ipSlNo)
                        Next
                        DataAccess.Execute(command, "UPDATE BILLMAST SET BMC_TRANSFER = 'Y', BMC_CONVSLNO = @ipSlNo WHERE BMC_SLNO = @slNo", "@ipSlNo", ipSlNo, "@slNo", bill.BMC_SLNO)
                    Next
                    For Each bill As OPBillTransferDto In pharmacyBills
                        Dim ipSlNo As Long = DataAccess.Insert(command, "IPPBILLMAST", bill, "BMC_TAXREQ", taxRequired)
                        For Each line As pbilldetlDto In bill.pbilldetlDtoList
                            DataAccess.Insert(command, "IPPBILLDETL", line, "IBM_SLNO", ipSlNo)
                        Next
                        DataAccess.Execute(command, "UPDATE PBILLMAST SET BMC_TRANSFER = 'Y', BMC_CONVSLNO = @ipSlNo WHERE BMC_SLNO = @slNo", "@ipSlNo", ipSlNo, "@slNo", bill.BMC_SLNO)
                    Next
                    For Each advance As IPAdvanceDTO In advances
                        DataAccess.Insert(command, "IPADVANCE", advance)
                        DataAccess.Execute(command, "UPDATE OPADVANCE SET ARC_TRANSFER = 'Y', IP_NO = @ipNo WHERE AR_SLNO = @slNo", "@ipNo", advance.IPNO, "@slNo", advance.SLNO)
                    Next
                    ' The page hands on the IP number as Vsc_SlNo, the room category as Pd_Code and the bed as Sw_Code.
                    For Each receipt As ReceiptDTO In receipts
                        DataAccess.Execute(command, "UPDATE RECEIPTMAST SET RPC_TRANSFER = 'Y', IP_NO = @ipNo, RC_CODE = @rcCode, BD_CODE = @bdCode WHERE RPC_SLNO = @slNo", "@ipNo", receipt.Vsc_SlNo, "@rcCode", receipt.Pd_Code, "@bdCode", receipt.Sw_Code, "@slNo", receipt.Rpc_SlNo)
                    Next
                    If visits <> "" Then
                        Dim parameters As New List(Of Object)({"@ipNo", ipNo})
                        Dim visitList As String = DataAccess.VisitParameters(visits, parameters)
                        DataAccess.Execute(command, "UPDATE PENDINGREQUEST SET IP_NO = @ipNo WHERE VSC_SLNO IN (" & visitList & ") AND IP_NO IS NULL", parameters.ToArray())
                    End If
                    command.Transaction.Commit()
                    Return True
                Catch ex As Exception
                    command.Transaction.Rollback()
                    Call New GenFunction().AddToLogFile("Method : SaveOpBillTransfer , Exception: " & ex.Message, ex, "", "")
                    Return False
                End Try
            End Using
        End Function

    End Class

End Namespace
