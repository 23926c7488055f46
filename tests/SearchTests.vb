Imports Xunit

''' <summary>
''' Shares the served site, so each test resets the database and reloads the example before it opens
''' the page.
''' </summary>
<Collection("Site")>
Public Class SearchTests

    Private ReadOnly site As Site
    Private ReadOnly page As PageClient

    Public Sub New(ByVal site As Site)
        Me.site = site
        site.ResetDatabase()
        site.LoadExample()
        ' The page is opened only after the example data is in, so its first load already sees it.
        page = New PageClient(site)
    End Sub

    ''' <summary>A second lab bill, pharmacy bill and receipt of the example's visit, each with a line.</summary>
    Private Sub AddSecondBills()
        ' Serial 2 with visit '5001' and patient 'P1001' ties these rows to the example's visit,
        ' so one search lists them beside the example's own bill, pharmacy bill and receipt.
        site.Sql("
            INSERT INTO BILLMAST (BMC_SLNO, BM_NO, VSC_SLNO, PT_NO, BMD_DATE, BCC_DESC) VALUES (2, 'LB-0002', '5001', 'P1001', date('now'), 'Cash');
            INSERT INTO BILLDETL (BMC_SLNO, PDC_DESC, PDN_QTY, PDN_RATE) VALUES (2, 'Urine routine', 1, 90);
            INSERT INTO PBILLMAST (BMC_SLNO, BM_NO, VSC_SLNO, MH_CODE, PT_NO, BMD_DATE) VALUES (2, 'PH-0002', '5001', '01', 'P1001', date('now'));
            INSERT INTO PBILLDETL (BMC_SLNO, ITC_DESC, BDN_QTY) VALUES (2, 'Amoxicillin 250 mg', 6);
            INSERT INTO RECEIPTMAST (RPC_SLNO, RP_NO, VSC_SLNO, PT_NO, RPD_DATE) VALUES (2, 'RC-0002', '5001', 'P1001', date('now'));
            INSERT INTO RECEIPTDETL (RPC_SLNO, PDC_DESC, RPN_QTY) VALUES (2, 'Review consultation', 1);")
    End Sub

    <Fact>
    Public Sub SearchShowsThePatientHisOPBillsAndTheFirstBillsLines()
        ' A birth date 30 years and one day back is just past the 30th birthday, so the whole-year
        ' age shown is "30 Y".
        site.Sql("UPDATE PATIENT SET PTD_DOB = date('now', '-30 years', '-1 day')")
        AddSecondBills()
        ' The padded, lower-case number must still find P1001, as the upper-case ID in the next
        ' assertion shows.
        page.Search(" p1001 ")
        Assert.Empty(page.Messages())
        Assert.Equal("P1001", page.Value("txtPatientID"))
        Assert.Equal("Mr.John Mathew", page.Label("txtname"))
        Assert.Equal("Male", page.Label("txtsex"))
        Assert.Equal("30 Y", page.Label("txtage"))
        ' The top grid lists the added bill as well as the example's, with amounts shown to two
        ' decimals.
        Assert.Contains("LB-0002", page.Grid("tblLabTop"))
        Assert.Contains("600.00", page.Grid("tblLabTop"))
        ' The bottom grid opens on the example bill's lines, not those of the added serial 2 bill.
        Assert.Contains("Complete blood count", page.Grid("tblLabBottom"))
        Assert.DoesNotContain("Urine routine", page.Grid("tblLabBottom"))
        Assert.Contains("PH-0002", page.Grid("tblPharmTop"))
        Assert.Contains("Paracetamol 500 mg", page.Grid("tblPharmBottom"))
        Assert.Contains("2000.00", page.Grid("tblAdvance"))
        Assert.Contains("RC-0002", page.Grid("tblConsultationTop"))
        Assert.Contains("Consultation - General Medicine", page.Grid("tblConsultationBottom"))
        ' Two bills on one visit still give a single quoted visit number here.
        Assert.Equal("'5001'", page.Value("hdnVisitNumbers"))
    End Sub

    <Fact>
    Public Sub ClickingABillRowShowsThatBillsLines()
        AddSecondBills()
        page.Search("P1001")
        ' Posts the detail button with hidSlno set to the added bills' serial, so only serial 2's
        ' lines should be shown.
        page.Click("btnLabDetail", "hidSlno", "2")
        Assert.Contains("Urine routine", page.Grid("tblLabBottom"))
        Assert.DoesNotContain("Complete blood count", page.Grid("tblLabBottom"))
        page.Click("btnPharmDetail", "hidSlno", "2")
        Assert.Contains("Amoxicillin 250 mg", page.Grid("tblPharmBottom"))
        Assert.DoesNotContain("Paracetamol", page.Grid("tblPharmBottom"))
        page.Click("btnConsulationDetail", "hidSlno", "2")
        Assert.Contains("Review consultation", page.Grid("tblConsultationBottom"))
        Assert.DoesNotContain("General Medicine", page.Grid("tblConsultationBottom"))
    End Sub

    <Fact>
    Public Sub SearchWarnsOfPatientsThatCannotBeTransferred()
        ' Three patients each fail a different check. P2's only admission has a discharge date, P3
        ' is admitted but in the death register, and P4 is admitted but blocked. The doubled quote
        ' is SQL escaping.
        site.Sql("
            INSERT INTO PATIENT (PT_NO, PTC_PTNAME) VALUES ('P2', 'Discharged'), ('P3', 'Deceased'), ('P4', 'Blocked');
            INSERT INTO IPADMISSION (IP_NO, PT_NO, IPD_DATE, IPD_DISCHARGE) VALUES ('IP2', 'P2', '2026-01-01', '2026-01-05');
            INSERT INTO IPADMISSION (IP_NO, PT_NO, IPD_DATE) VALUES ('IP3', 'P3', date('now')), ('IP4', 'P4', date('now'));
            INSERT INTO DEATHREGISTER (PT_NO) VALUES ('P3');
            INSERT INTO BLOCKEDPATIENT (PT_NO, REASON) VALUES ('P4', 'Unpaid dues from the patient''s earlier stay');")
        ' P9 has no PATIENT row at all.
        page.Search("P9")
        Assert.Equal({"Warning: No such patient number is available"}, page.Messages())
        page.Search("P2")
        Assert.Equal({"Warning: Patient not admitted"}, page.Messages())
        page.Search("P3")
        Assert.Equal({"Warning: Already entered in death register cannot enter"}, page.Messages())
        page.Search("P4")
        ' The warning text is the BLOCKEDPATIENT reason, not a fixed message.
        Assert.Equal({"Warning: Unpaid dues from the patient's earlier stay"}, page.Messages())
        ' A refused search fills no grid rows.
        Assert.DoesNotContain("<td", page.Grid("tblLabTop"))
    End Sub

    <Fact>
    Public Sub DueAlertShowsThePharmacyDueOnlyWhenSwitchedOn()
        ' A balance of 45.5 must appear as "45.50" in the warning, and the search still fills the
        ' patient's details.
        site.Sql("UPDATE PBILLMAST SET BMN_BALANCE = 45.5")
        page.Search("P1001")
        Assert.Equal({"Warning: This patient already having a due of 45.50"}, page.Messages())
        Assert.Equal("Mr.John Mathew", page.Label("txtname"))
        ' With SEC_DUEALERT set to 'N', the same due gives no message.
        site.Sql("UPDATE SETTINGS SET SEC_DUEALERT = 'N'")
        page.Search("P1001")
        Assert.Empty(page.Messages())
    End Sub

End Class
