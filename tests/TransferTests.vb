Imports Xunit

<Collection("Site")>
Public Class TransferTests

    ''' <summary>
    ''' Form names of the mark checkbox in the first repeater row (ctl01) of each top grid. Posting
    ''' "on" is what a ticked HTML checkbox sends.
    ''' </summary>
    Private Const LabBill As String = "rptLabTop$ctl01$cbRptLabTopMark"
    Private Const PharmacyBill As String = "rptPharmTop$ctl01$cbRptPharmacyTop"
    Private Const Advance As String = "rptAdv$ctl01$cbAdvanceOpTransfer"
    Private Const Receipt As String = "rptConsultation$ctl01$cbRptConsultationTop"
    Private ReadOnly site As Site
    ''' <summary>
    ''' Not ReadOnly, because one test reopens the page after changing the hospital settings.
    ''' </summary>
    Private page As PageClient

    Public Sub New(ByVal site As Site)
        Me.site = site
        site.ResetDatabase()
        site.LoadExample()
        page = New PageClient(site)
    End Sub

    ''' <summary>The rows written to the IP side and the OP rows marked transferred, as one line.</summary>
    Private Function Moved() As String
        ' The sqlite3 shell prints one pipe-separated line: IP lab bills, IP pharmacy bills, IP
        ' advances, then the total of OP rows flagged 'Y' across the four OP tables. For example,
        ' one lab bill moved reads "1|0|0|1".
        Return site.Sql("SELECT (SELECT COUNT(*) FROM IPBILLMAST), (SELECT COUNT(*) FROM IPPBILLMAST), (SELECT COUNT(*) FROM IPADVANCE),
            (SELECT COUNT(*) FROM BILLMAST WHERE BMC_TRANSFER = 'Y') + (SELECT COUNT(*) FROM PBILLMAST WHERE BMC_TRANSFER = 'Y')
            + (SELECT COUNT(*) FROM OPADVANCE WHERE ARC_TRANSFER = 'Y') + (SELECT COUNT(*) FROM RECEIPTMAST WHERE RPC_TRANSFER = 'Y')")
    End Function

    <Fact>
    Public Sub SaveMovesTheMarkedBillsAdvanceAndReceiptOntoTheAdmission()
        page.Search("P1001")
        ' Marks the first row of all four grids in one post.
        page.Click("btnTransfer", LabBill, "on", PharmacyBill, "on", Advance, "on", Receipt, "on")
        Assert.Equal({"Info: Data transferred successfully"}, page.Messages())
        ' The first IP lab bill gets serial 1 on admission IP0001, and its module is WEBIP.
        Assert.Equal("1|IP0001|Y|B101|RC1|GEN|ADMIN|WEBIP", site.Sql("SELECT M.IBM_SLNO, IP_NO, BMC_TAXREQ, BD_NO, RC_CODE, SC_CODE, US_CODE, BMC_MODULE FROM IPBILLMAST M"))
        ' Both lab lines move under IP serial 1, each marked 'I', in PD_CODE order.
        Assert.Equal("CBC|I|12.5" & vbLf & "LFT|I|17.5", site.Sql("SELECT PD_CODE, BMC_CACR, BDN_TOTTAX FROM IPBILLDETL WHERE IBM_SLNO = 1 ORDER BY PD_CODE"))
        ' The OP bill is flagged and linked to IP serial 1 through BMC_CONVSLNO.
        Assert.Equal("Y|1", site.Sql("SELECT BMC_TRANSFER, BMC_CONVSLNO FROM BILLMAST"))
        Assert.Equal("IP0001|B101|I|IP", site.Sql("SELECT IP_NO, BD_CODE, BMC_CACR, BMC_IPOP FROM IPPBILLMAST"))
        ' The trailing empty field is a NULL PBC_ACTTXCODE. The tax code is kept when the tax mode
        ' is not 'N'.
        Assert.Equal("T12|12|12.86|", site.Sql("SELECT TX_CODE, TXN_SALPER, BMN_SALETAX, PBC_ACTTXCODE FROM IPPBILLDETL"))
        Assert.Equal("Y|1", site.Sql("SELECT BMC_TRANSFER, BMC_CONVSLNO FROM PBILLMAST"))
        Assert.Equal("IP0001|2000|IPC1|ADMIN", site.Sql("SELECT IPNO, ARN_AMOUNT, CN_CODE, US_CODE FROM IPADVANCE"))
        Assert.Equal("Y|IP0001", site.Sql("SELECT ARC_TRANSFER, IP_NO FROM OPADVANCE"))
        Assert.Equal("Y|IP0001|RC1|B101", site.Sql("SELECT RPC_TRANSFER, IP_NO, RC_CODE, BD_CODE FROM RECEIPTMAST"))
        ' A successful save clears the patient ID.
        Assert.Equal("", page.Value("txtPatientID"))
        ' Searching again lists no rows, since every moved row is now flagged transferred.
        page.Search("P1001")
        For Each grid As String In {"tblLabTop", "tblPharmTop", "tblAdvance", "tblConsultationTop"}
            Assert.DoesNotContain("<td", page.Grid(grid))
        Next
    End Sub

    <Fact>
    Public Sub SaveRefusesWithoutAMarkedRowOrTheSearchedPatient()
        page.Search("P1001")
        ' Nothing is marked in this post.
        page.Click("btnTransfer")
        Assert.Equal({"Warning: Please select atleast one row"}, page.Messages())
        ' A row is marked, but the patient ID is blanked.
        page.Click("btnTransfer", "txtPatientID", "", LabBill, "on")
        Assert.Equal({"Warning: Please enter patient number"}, page.Messages())
        ' The posted ID differs from the patient found by the search.
        page.Click("btnTransfer", "txtPatientID", "P2002", LabBill, "on")
        Assert.Equal({"Warning: Patient details does not match with patient ID"}, page.Messages())
        ' None of the three refused saves wrote anything.
        Assert.Equal("0|0|0|0", Moved())
    End Sub

    <Fact>
    Public Sub InsuranceAsksFirstAndConfirmingTransfers()
        ' An insurance serial on the OP visit makes the save stop at a confirmation script. Only
        ' btnChangeInsurance then moves the bill.
        site.Sql("UPDATE OPVISIT SET INS_SLNO = 'INS7'")
        page.Search("P1001")
        page.Click("btnTransfer", LabBill, "on")
        Assert.Contains("ShowConfirmationDialog();", page.Html)
        Assert.Equal("0|0|0|0", Moved())
        page.Click("btnChangeInsurance", LabBill, "on")
        Assert.Equal({"Info: Data transferred successfully"}, page.Messages())
        Assert.Equal("1|0|0|1", Moved())
        ' Insurance on the admission alone also brings up the confirmation, and the counts stay as
        ' they were.
        site.Sql("UPDATE OPVISIT SET INS_SLNO = NULL; UPDATE IPADMISSION SET INS_SLNO = 'INS8'")
        page.Search("P1001")
        page.Click("btnTransfer", PharmacyBill, "on")
        Assert.Contains("ShowConfirmationDialog();", page.Html)
        Assert.Equal("1|0|0|1", Moved())
    End Sub

    <Fact>
    Public Sub IPTaxModeNWritesTheNilTaxCodeAndKeepsTheOriginal()
        site.Sql("UPDATE HOSPITAL SET MHC_PHTAXCALCINPATIENTMODE = 'N'")
        ' Reopens the page so it loads the new tax mode, which the page reads in on load.
        page = New PageClient(site)
        page.Search("P1001")
        page.Click("btnTransfer", PharmacyBill, "on")
        ' Mode 'N' writes the NIL code with zero rate and tax, and keeps the bill's own T12 in
        ' PBC_ACTTXCODE.
        Assert.Equal("NIL|0|0|T12", site.Sql("SELECT TX_CODE, TXN_SALPER, BMN_SALETAX, PBC_ACTTXCODE FROM IPPBILLDETL"))
    End Sub

    <Fact>
    Public Sub PendingRequestsMoveOnlyWithTransferAllPendingRequests()
        page.Search("P1001")
        page.Click("btnTransfer", LabBill, "on")
        ' Without chkAllReq the pending request stays off the admission.
        Assert.Equal("", site.Sql("SELECT IP_NO FROM PENDINGREQUEST"))
        page.Search("P1001")
        page.Click("btnTransfer", PharmacyBill, "on", "chkAllReq", "on")
        Assert.Equal("IP0001", site.Sql("SELECT IP_NO FROM PENDINGREQUEST"))
    End Sub

    <Fact>
    Public Sub AFailurePartWayWritesNothing()
        ' The trigger aborts any update of RECEIPTMAST, so the save fails after the lab, pharmacy
        ' and advance steps have run. The counts after it show those earlier writes undone too.
        site.Sql("CREATE TRIGGER FAIL BEFORE UPDATE ON RECEIPTMAST BEGIN SELECT RAISE(ABORT, 'disk full'); END;")
        page.Search("P1001")
        page.Click("btnTransfer", LabBill, "on", PharmacyBill, "on", Advance, "on", Receipt, "on", "chkAllReq", "on")
        Assert.Equal({"Error: Data cannot be saved"}, page.Messages())
        Assert.Equal("0|0|0|0", Moved())
        ' Detail rows and pending requests are rolled back as well.
        Assert.Equal("0|0", site.Sql("SELECT (SELECT COUNT(*) FROM IPBILLDETL), (SELECT COUNT(IP_NO) FROM PENDINGREQUEST)"))
    End Sub

End Class
