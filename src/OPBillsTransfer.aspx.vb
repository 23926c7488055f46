Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web

''' <summary>
''' Page on which an admitted patient is looked up by number. The patient's lab bills, pharmacy
''' bills, advances and consultations are listed in repeaters. The rows the user checks are gathered
''' into DTO lists and passed to IPAdmissionBLL.SaveOpBillTransfer together with the patient's IP
''' number.
''' </summary>
Public Class IP_OPBillsTransfer
    Inherits System.Web.UI.Page

    Protected WithEvents ScriptManager1 As System.Web.UI.ScriptManager
    Protected WithEvents hdnTaxRqd As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidPatNo As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtPatientID As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents btnPatientSearch As System.Web.UI.WebControls.Button
    Protected WithEvents btnChangeInsurance As System.Web.UI.WebControls.Button
    Protected WithEvents txtsaltn As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtname As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtsex As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtage As System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' These HiddenField and HtmlInputHidden controls carry state between postbacks. The search
    ''' handler fills them and the transfer handlers read them back. This is needed because the
    ''' plain Dim fields further down start over on every request.
    ''' </summary>
    Protected WithEvents hdnIpno As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdnPatNo As System.Web.UI.WebControls.HiddenField
    ''' <summary>
    ''' Holds the quoted, comma-separated visit list built during the search. The save call receives
    ''' it only when chkAllReq is checked.
    ''' </summary>
    Protected WithEvents hdnVisitNumbers As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdPhBillSlno As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdBedCode As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdScCode As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdRcCode As System.Web.UI.WebControls.HiddenField
    ''' <summary>
    ''' hdInsSlno comes from the admission row and hdOpInsSlno from the visit rows.
    ''' btnTransfer_Click asks for confirmation when either one is non-empty.
    ''' </summary>
    Protected WithEvents hdInsSlno As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdOpInsSlno As System.Web.UI.WebControls.HiddenField
    Protected WithEvents hdBdcNo As System.Web.UI.WebControls.HiddenField
    ''' <summary>
    ''' hidDecimalcount is refreshed on every request from the hospital record. hdnIPTaxMode and
    ''' hdnNillTaxCode are filled on the first request only, and they post back with the form so the
    ''' pharmacy transfer can read them.
    ''' </summary>
    Protected WithEvents hidDecimalcount As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnIPTaxMode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnNillTaxCode As System.Web.UI.HtmlControls.HtmlInputHidden
    ''' <summary>
    ''' Each area has a pair of repeaters. The top repeater lists bills or receipts with checkboxes
    ''' and hidden per-row values, and the bottom one shows the detail lines of a single selected
    ''' bill.
    ''' </summary>
    Protected WithEvents rptLabTop As System.Web.UI.WebControls.Repeater
    Protected WithEvents rptLabbottom As System.Web.UI.WebControls.Repeater
    Protected WithEvents rptPharmTop As System.Web.UI.WebControls.Repeater
    Protected WithEvents rptPharmBottom As System.Web.UI.WebControls.Repeater
    Protected WithEvents rptAdv As System.Web.UI.WebControls.Repeater
    Protected WithEvents rptConsultation As System.Web.UI.WebControls.Repeater
    Protected WithEvents rptBotConsulation As System.Web.UI.WebControls.Repeater
    ''' <summary>
    ''' When checked, hdnVisitNumbers is passed to SaveOpBillTransfer. Otherwise an empty string is
    ''' passed in its place.
    ''' </summary>
    Protected WithEvents chkAllReq As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents btnTransfer As System.Web.UI.WebControls.Button
    Protected WithEvents btnLabDetail As System.Web.UI.WebControls.Button
    Protected WithEvents btnPharmDetail As System.Web.UI.WebControls.Button
    Protected WithEvents btnConsulationDetail As System.Web.UI.WebControls.Button
    ''' <summary>
    ''' Holds the serial number that btnLabDetail, btnPharmDetail and btnConsulationDetail each use
    ''' to reload their bottom repeater.
    ''' </summary>
    Protected WithEvents hidSlno As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents btnclose As System.Web.UI.HtmlControls.HtmlInputSubmit
    Protected WithEvents UpdatePanel1 As System.Web.UI.UpdatePanel
    Protected WithEvents form1 As System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' ASP.NET builds a new page object for every request, so these fields hold values only within
    ''' one postback. For example, CheckedCount is 0 again at the start of each transfer, and Ptno
    ''' or ipno from an earlier search are not available here.
    ''' </summary>
    Dim _genFun As New GenFunction
    ''' <summary>
    ''' Shared scratch table. Each data call in the handlers replaces it, so the rows it holds
    ''' always belong to the most recent call.
    ''' </summary>
    Dim dt As New DataTable
    Dim visitDt As New DataTable
    Dim _ipAdmissionBLL As New Cylaza.Mediware.CAS.Domain.IPAdmissionBLL
    Dim _BillBLL As New Cylaza.Mediware.CAS.Domain.BillingBLL
    Dim Ptno As String = ""
    Dim PtName As String = ""
    Dim ipno As String = ""
    Dim Count As Integer = 0
    Dim Due As String = ""
    ''' <summary>
    ''' Starts with a single quote so the search loop can build a quoted list. For visits 101 and
    ''' 102 the loop gives "'101" and then "'101','102", and the closing quote makes it
    ''' "'101','102'". With no visits the result is "''".
    ''' </summary>
    Dim VisitNumbers As String = "'"
    Dim LabBillSlNo As String = ""
    Dim PhBillSlNo As String = ""
    Dim admDate As Date
    Dim bmcSlNo As String = ""
    ''' <summary>
    ''' Incremented once for every checked row in all four top repeaters. The save is attempted only
    ''' when this count is above zero.
    ''' </summary>
    Dim CheckedCount As Integer = 0
    Dim decimalCount As Decimal
    ''' <summary>
    ''' Runs on every request, postbacks included. It checks the session, queues the client scripts
    ''' for tabs, loading indicator and paging, and refreshes the decimal setting. It clears the
    ''' grids only on the first request.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _genFun.CheckSession()
        _genFun.RunScript(Me, "Tabsetting();", False)
        _genFun.RunScript(Me, "$('#Loading').css('display', 'none');", True)
        _genFun.RunScript(Me, " setPageNation();ApplyClass();", False)
        Dim hospitalBLL As New HospitalBLL
        Dim criteria As New Criteria
        ' Takes the first record returned for a new, empty Criteria. Its HospitalDecimal is
        ' converted to Decimal and copied to a hidden input for the client side.
        Dim _hospitalDto As HospitalDto = hospitalBLL.Retrieve(criteria)(0)
        decimalCount = Convert.ToDecimal(_hospitalDto.HospitalDecimal)
        hidDecimalcount.Value = decimalCount
        ' Only on the first GET. On a postback the repeaters, hidden fields and tax settings must
        ' keep their values, or the checked rows would be lost before the transfer handler reads
        ' them.
        If Not IsPostBack Then
            Dim _PharmacyBLL As New PharmacyBLL
            Dim dtHsptl As DataTable = _PharmacyBLL.GetHospital(Session("HoCode"))
            ' If no hospital row is returned, both tax hidden inputs stay empty. The pharmacy
            ' transfer then takes the non-"N" branch and copies each line's own tax values.
            If dtHsptl.Rows.Count > 0 Then
                hdnIPTaxMode.Value = dtHsptl.Rows(0)("MHC_PHTAXCALCINPATIENTMODE").ToString()
                hdnNillTaxCode.Value = dtHsptl.Rows(0)("MHC_NILTXCODE").ToString()
            End If

            LoadData()

        End If

    End Sub

    ''' <summary>
    ''' Binds the same new, empty DataTable to all seven repeaters so that no rows remain on screen,
    ''' then moves focus to the patient number box. It is called on first load and again after a
    ''' successful transfer.
    ''' </summary>
    Public Sub LoadData()
        ' This local table shadows the page-level dt, so the shared scratch table is not touched
        ' here.
        Dim dt As New DataTable
        rptLabTop.DataSource = dt
        rptLabbottom.DataSource = dt
        rptPharmTop.DataSource = dt
        rptPharmBottom.DataSource = dt
        rptAdv.DataSource = dt
        rptLabTop.DataBind()
        rptLabbottom.DataBind()
        rptPharmTop.DataBind()
        rptPharmBottom.DataBind()
        rptAdv.DataBind()
        rptConsultation.DataSource = dt
        rptConsultation.DataBind()
        rptBotConsulation.DataSource = dt
        rptBotConsulation.DataBind()
        txtPatientID.Focus()
    End Sub

    ''' <summary>
    ''' Runs checks in a fixed order: patient exists, patient is admitted, admission data, death
    ''' register, blocked status and the optional due alert. Any failing check except the due alert
    ''' shows a warning and stops before the repeaters are bound. Once all checks pass, it fills the
    ''' hidden fields and binds the four top repeaters and three bottom repeaters. Any exception is
    ''' only written to the log file.
    ''' </summary>
    Protected Sub btnPatientSearch_Click(sender As Object, e As EventArgs) Handles btnPatientSearch.Click
        Try

            Ptno = txtPatientID.Value
            'to convert pt number
            Dim _PatientBLL As New PatientBLL
            ' The typed number is trimmed and normalised by PatientNumberConvert. The converted
            ' value is written back to the textbox and to hdnPatNo, and btnTransfer_Click later
            ' compares those two values.
            Ptno = _PatientBLL.PatientNumberConvert(Ptno.Trim)
            txtPatientID.Value = Ptno
            hdnPatNo.Value = Ptno

            PtName = _ipAdmissionBLL.GetPatientName(Ptno)
            ' An empty name is treated as an unknown patient. The displayed name, sex and age are
            ' cleared so details from an earlier search do not stay beside the new number.
            If PtName = "" Then
                _genFun.RunScript(Me, "ShowError('Warning','No such patient number is available')", True)
                txtPatientID.Focus()
                txtname.InnerText = ""
                txtsex.InnerText = ""
                txtage.InnerText = ""
                Exit Sub
            End If

            ' The code treats the return value "N" as not admitted. Any other value is kept as the
            ' IP number in hdnIpno, and every transfer DTO built later reads it from there.
            ipno = _BillBLL.CheckPatientAdmittedStatus(Ptno)
            hdnIpno.Value = ipno

            If ipno = "N" Then
                _genFun.RunScript(Me, "ShowError('Warning','Patient not admitted')", True)
                txtPatientID.Focus()
                txtname.InnerText = ""
                txtsex.InnerText = ""
                txtage.InnerText = ""
                Exit Sub
            End If

            'to get admission date
            dt = _ipAdmissionBLL.GetOPTransferData(ipno)
            ' Uses only the first admission row. Bed, scheme, rate, insurance and bed-charge
            ' codes, along with the tax-required flag, go into hidden fields because the transfer
            ' handler needs them on a later postback. The admission date is parsed as dd/MM/yyyy
            ' into admDate for the visit lookup.
            If dt.Rows.Count > 0 Then

                _genFun.ConvertToDate(dt.Rows(0)("IPD_DATE").ToString, admDate, "dd/MM/yyyy")
                hdBedCode.Value = dt.Rows(0)("bd_code").ToString
                hdScCode.Value = dt.Rows(0)("sc_code").ToString
                hdRcCode.Value = dt.Rows(0)("rc_code").ToString
                hdInsSlno.Value = dt.Rows(0)("ins_slno").ToString
                hdBdcNo.Value = dt.Rows(0)("BDC_NO").ToString
                hdnTaxRqd.Value = dt.Rows(0)("IPC_TAXREQ").ToString

            Else
                ' With no admission row, tax is treated as not required, so the lab transfer
                ' writes zero tax. admDate also keeps its default Date value, and that value is
                ' what GetVisitNumbers receives.
                hdnTaxRqd.Value = "N"
            End If

            'death register check
            Count = _ipAdmissionBLL.RmBlockCheckDeath(Ptno)
            ' A count above zero means the patient is already in the death register. The search
            ' stops here.
            If Count > 0 Then
                _genFun.RunScript(Me, "ShowError('Warning','Already entered in death register cannot enter')", True)
                txtPatientID.Focus()
                txtname.InnerText = ""
                txtsex.InnerText = ""
                txtage.InnerText = ""
                Exit Sub
            End If

            'blocked patient check
            dt = _ipAdmissionBLL.CheckBlockedPatient(Ptno)
            ' Any row means the patient is blocked. The first row's reason is passed through
            ' JavaScriptStringEncode so that quotes or line breaks in it cannot break the
            ' ShowError string literal. Unlike the other stops, this one leaves the name, sex and
            ' age text as it was.
            If dt.Rows.Count > 0 Then
                _genFun.RunScript(Me, "ShowError('Warning','" & HttpUtility.JavaScriptStringEncode(dt.Rows(0)("reason").ToString) & "')", True)
                txtPatientID.Focus()
                Exit Sub
            End If

            'Due alert
            Dim _OPBillBLL As New OPBillBLL
            Dim DueAlert As String = _OPBillBLL.DueAlertParameter

            ' The due check runs only when the parameter is exactly "Y". A due other than "0"
            ' raises a warning, but the search continues because there is no Exit Sub here.
            If DueAlert = "Y" Then

                'check the due patient
                Due = _ipAdmissionBLL.CheckPharmacyDuePatient(Ptno, Session("HoCode").ToString)
                If Due <> "0" Then
                    _genFun.RunScript(Me, "ShowError('Warning','This patient already having a due of " & Due & "' )", True)
                End If

            End If

            'to bind patient data on load
            dt = _ipAdmissionBLL.GetPatientDataOpTransfer(Ptno)
            If dt.Rows.Count > 0 Then
                ' Joins alias and name with a dot, then collapses a double dot. For example, "Mr."
                ' and "Ravi" first give "Mr..Ravi", which becomes "Mr.Ravi".
                txtname.InnerText = Replace(dt.Rows(0)("SAC_ALIAS").ToString + "." + dt.Rows(0)("ptc_ptname").ToString, "..", ".")
                ' Maps the codes M, F, T and O to words. Any other code assigns no sex text at
                ' this point.
                If dt.Rows(0)("ptc_sex").ToString = "M" Then
                    txtsex.InnerText = "Male"
                ElseIf dt.Rows(0)("ptc_sex").ToString = "F" Then
                    txtsex.InnerText = "Female"
                ElseIf dt.Rows(0)("ptc_sex") = "T" Then
                    txtsex.InnerText = "Transgender"
                ElseIf dt.Rows(0)("PTC_SEX") = "O" Then
                    txtsex.InnerText = "Others"
                End If
                txtage.InnerText = dt.Rows(0)("age").ToString
            Else
                _genFun.RunScript(Me, "ShowError('Warning','Data not found')", True)
                txtPatientID.Focus()
                txtname.InnerText = ""
                txtsex.InnerText = ""
                txtage.InnerText = ""
                Exit Sub
            End If

            'to get visit numbers
            Dim insSno As String = ""
            ' Gets the patient's visits using the admission date. The loop builds the quoted list
            ' described at VisitNumbers, and every visit row is appended in order.
            visitDt = _ipAdmissionBLL.GetVisitNumbers(Ptno, admDate)
            If visitDt.Rows.Count > 0 Then
                For i As Integer = 0 To visitDt.Rows.Count - 1
                    If i = 0 Then
                        VisitNumbers = VisitNumbers + visitDt.Rows(i)("vsc_slno").ToString
                    Else
                        VisitNumbers = VisitNumbers & "','" & visitDt.Rows(i)("vsc_slno").ToString
                    End If
                    ' Each non-null Ins_Slno overwrites the previous one. hdOpInsSlno therefore
                    ' ends up holding the value from the last visit row that has one, or "" if
                    ' none do.
                    If Not IsDBNull(visitDt.Rows(i)("Ins_Slno")) Then
                        insSno = visitDt.Rows(i)("Ins_Slno").ToString
                    End If
                Next
                ' Both branches close the list with a quote. An empty visit list becomes "''"
                ' rather than a lone quote.
                VisitNumbers = VisitNumbers & "'"
            Else
                VisitNumbers = VisitNumbers & "'"
            End If
            hdnVisitNumbers.Value = VisitNumbers
            hdOpInsSlno.Value = insSno

            'to bind lab bill data on page load
            dt = _ipAdmissionBLL.GetLabDataOpTransfer(Ptno, ipno, VisitNumbers)
            rptLabTop.DataSource = dt
            rptLabTop.DataBind()
            If dt.Rows.Count > 0 Then
                ' The bottom lab repeater initially shows the first listed bill. With no lab rows,
                ' LabBillSlNo stays "" and the detail lookup below is called with an empty serial.
                LabBillSlNo = dt.Rows(0)("BMC_SLNO").ToString
            End If

            dt = _ipAdmissionBLL.GetLabBillDetlOpTransfer(LabBillSlNo)
            rptLabbottom.DataSource = dt
            rptLabbottom.DataBind()

            'to bind pharmacy data on page load
            dt = _ipAdmissionBLL.GetPharmacyDataOpTransfer(Ptno, ipno, VisitNumbers)
            rptPharmTop.DataSource = dt
            rptPharmTop.DataBind()
            If dt.Rows.Count > 0 Then
                ' Same pattern as the lab area: the first pharmacy bill's serial drives the
                ' initial pharmacy detail list, and "" is used when there are no rows.
                PhBillSlNo = dt.Rows(0)("BMC_SLNO").ToString
            End If

            dt = _ipAdmissionBLL.GetPharmacyBillDetlOpTransfer(PhBillSlNo)
            rptPharmBottom.DataSource = dt
            rptPharmBottom.DataBind()

            'to bind consultation data on page load
            Dim Pd_Code As String = ""
            dt = _ipAdmissionBLL.GetConsultationDataOpTransfer(Ptno, ipno, VisitNumbers)
            rptConsultation.DataSource = dt
            rptConsultation.DataBind()
            If dt.Rows.Count > 0 Then
                ' For consultations the first row's Rpc_Slno is the key for the detail lookup,
                ' even though the variable is named Pd_Code.
                Pd_Code = dt.Rows(0)("Rpc_Slno").ToString
            End If
            dt = _ipAdmissionBLL.GetConsultationDetlOpTransfer(Pd_Code)
            rptBotConsulation.DataSource = dt
            rptBotConsulation.DataBind()

            'to bind deposit data on page load
            dt = _ipAdmissionBLL.GetAdvanceDataOpTransfer(Ptno)
            rptAdv.DataSource = dt
            rptAdv.DataBind()

            _genFun.RunScript(Me, "setPageNation();", False)

        Catch ex As Exception
            ' Every failure in the search is logged with the method name, message and raw request
            ' URL. No message is shown to the user, and the controls keep whatever was bound
            ' before the exception.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Validates the request before the save. The box must not be empty, and the typed number must
    ''' equal the one stored by the last search. This stops the rows on screen from being
    ''' transferred under a different number typed afterwards.
    ''' </summary>
    Protected Sub btnTransfer_Click(sender As Object, e As EventArgs) Handles btnTransfer.Click
        Try
            If txtPatientID.Value = "" Then
                _genFun.RunScript(Me, "ShowError('Warning', 'Please enter patient number');", False)
                txtPatientID.Focus()
                Exit Sub
            End If

            ' hdnPatNo holds the converted number from the search. A number typed in another
            ' format therefore also fails this check until the search is run again.
            If hdnPatNo.Value <> txtPatientID.Value Then
                _genFun.RunScript(Me, "ShowError('Warning', 'Patient details does not match with patient ID');", False)
                txtPatientID.Focus()
                Exit Sub
            End If

            ' When either the admission or the visit insurance serial is set, only the client-side
            ' confirmation dialog is queued and nothing is saved in this request. Otherwise
            ' btnChangeInsurance_Click is called directly with the same sender and arguments.
            If hdOpInsSlno.Value <> "" Or hdInsSlno.Value <> "" Then
                _genFun.RunScript(Me, "ShowConfirmationDialog();", False)
            Else
                btnChangeInsurance_Click(sender, e)
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the lab detail repeater for the bill serial in hidSlno, then reapplies the lab
    ''' styling and paging scripts. Nothing else on the page is reloaded.
    ''' </summary>
    Protected Sub btnLabDetail_Click(sender As Object, e As EventArgs) Handles btnLabDetail.Click
        dt = _ipAdmissionBLL.GetLabBillDetlOpTransfer(hidSlno.Value)
        rptLabbottom.DataSource = dt
        rptLabbottom.DataBind()
        _genFun.RunScript(Me, "ApplyClassLab(); setPageNation();", False)
    End Sub

    ''' <summary>
    ''' Same as the lab detail handler but for pharmacy. It also clicks tab2 so the pharmacy tab
    ''' stays in view after the postback.
    ''' </summary>
    Protected Sub btnPharmDetail_Click(sender As Object, e As EventArgs) Handles btnPharmDetail.Click
        dt = _ipAdmissionBLL.GetPharmacyBillDetlOpTransfer(hidSlno.Value)
        rptPharmBottom.DataSource = dt
        rptPharmBottom.DataBind()
        _genFun.RunScript(Me, "$('#tab2').click();ApplyClassPharm();", False)
    End Sub

    ''' <summary>
    ''' Reloads consultation detail for the serial in hidSlno and clicks tab4 to return to the
    ''' consultation tab.
    ''' </summary>
    Protected Sub btnConsulationDetail_Click(sender As Object, e As EventArgs) Handles btnConsulationDetail.Click
        dt = _ipAdmissionBLL.GetConsultationDetlOpTransfer(hidSlno.Value)
        rptBotConsulation.DataSource = dt
        rptBotConsulation.DataBind()
        _genFun.RunScript(Me, "$('#tab4').click();ApplyClassConsultation();", False)
    End Sub

    ''' <summary>
    ''' Builds four lists from the checked rows: lab bill masters with detail lines, pharmacy bills
    ''' with detail lines, advances and consultation receipts. All four are sent in a single
    ''' SaveOpBillTransfer call. Row values come from hidden inputs inside each repeater item.
    ''' Detail lines are read fresh from the database per bill, and admission-level codes come from
    ''' the page's hidden fields.
    ''' </summary>
    Protected Sub btnChangeInsurance_Click(sender As Object, e As EventArgs) Handles btnChangeInsurance.Click
        Try
            Dim _OpBillList As New List(Of OPBillTransferDto)
            Dim _AdvanceDTOList As New List(Of IPAdvanceDTO)
            Dim _receiptDTOList As New List(Of ReceiptDTO)
            Dim _billMastList As New List(Of billMastDto)
            Dim dtPharm As DataTable

            ' Rows are read from the repeater items posted back with the form. This works only
            ' because Page_Load does not rebind the repeaters on a postback.
            For i As Integer = 0 To rptLabTop.Items.Count - 1
                If CType(rptLabTop.Items(i).FindControl("cbRptLabTopMark"), CheckBox).Checked Then

                    CheckedCount = CheckedCount + 1

                    Dim _billMastDto As New billMastDto
                    Dim _billDetlList As New List(Of billdetlDto)
                    ' The bill serial is kept in a page field because it is used twice: as the
                    ' master's BMC_SLNO and as the key for re-reading that bill's detail lines
                    ' below.
                    bmcSlNo = CType(rptLabTop.Items(i).FindControl("hdBmcSlNo"), HiddenField).Value

                    'to insert data into billMast table
                    _billMastDto.PT_NO = CType(rptLabTop.Items(i).FindControl("hdLabTopPT_NO"), HtmlInputHidden).Value
                    _billMastDto.SA_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopSA_CODE"), HtmlInputHidden).Value
                    _billMastDto.PTC_NAME = CType(rptLabTop.Items(i).FindControl("hdLabTopPTC_NAME"), HtmlInputHidden).Value
                    _billMastDto.BMN_DISAMT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_DISAMT"), HtmlInputHidden).Value
                    _billMastDto.OU_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopOU_CODE"), HtmlInputHidden).Value
                    ' The bill date is set to the server's current time, not the date carried in
                    ' the row.
                    _billMastDto.BMD_DATE = System.DateTime.Now
                    _billMastDto.BM_NO = CType(rptLabTop.Items(i).FindControl("hdBmNo"), HiddenField).Value
                    _billMastDto.BMC_SLNO = bmcSlNo
                    _billMastDto.BMN_GROAMT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_GROAMT"), HtmlInputHidden).Value
                    _billMastDto.BMN_NETAMT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_NETAMT"), HtmlInputHidden).Value
                    _billMastDto.BMN_CANCEL = ""
                    ' The user comes from the session, and the IP number, insurance, scheme, bed
                    ' and rate codes come from the hidden fields set during the search. These
                    ' values are the same for every transferred bill.
                    _billMastDto.US_CODE = Session("UserCode").ToString
                    _billMastDto.IP_NO = hdnIpno.Value
                    _billMastDto.BMC_FINYEAR = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_FINYEAR"), HtmlInputHidden).Value
                    ' Optional dates are converted only when the hidden value is non-empty, using
                    ' dd/MM/yyyy. If a value is empty, the DTO's date property is not assigned.
                    If CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_CANDATE"), HtmlInputHidden).Value <> "" Then
                        Dim Bmdcandate As Date
                        _genFun.ConvertToDate(CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_CANDATE"), HtmlInputHidden).Value, Bmdcandate, "dd/MM/yyyy")
                        _billMastDto.BMD_CANDATE = Bmdcandate
                    End If
                    _billMastDto.DMC_SLNO = CType(rptLabTop.Items(i).FindControl("hdLabTopDMC_SLNO"), HtmlInputHidden).Value
                    _billMastDto.BMC_CASHTYPE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_CASHTYPE"), HtmlInputHidden).Value
                    _billMastDto.BMC_NAME = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_NAME"), HtmlInputHidden).Value
                    _billMastDto.BMC_ACCNO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_ACCNO"), HtmlInputHidden).Value
                    If CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_CHQDATE"), HtmlInputHidden).Value <> "" Then
                        Dim Bmdchqdate As Date
                        _genFun.ConvertToDate(CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_CHQDATE"), HtmlInputHidden).Value, Bmdchqdate, "dd/MM/yyyy")
                        _billMastDto.BMD_CHQDATE = Bmdchqdate
                    End If
                    _billMastDto.BMC_NO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_NO"), HtmlInputHidden).Value
                    _billMastDto.BMN_ADVAMOUNT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_ADVAMOUNT"), HtmlInputHidden).Value
                    _billMastDto.BMN_REFUNDOP = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_REFUNDOP"), HtmlInputHidden).Value
                    _billMastDto.RPN_TOTCOPAYMENT = CType(rptLabTop.Items(i).FindControl("hdLabTopRPN_TOTCOPAYMENT"), HtmlInputHidden).Value
                    _billMastDto.RPN_PTPAYABLE = CType(rptLabTop.Items(i).FindControl("hdLabTopRPN_PTPAYABLE"), HtmlInputHidden).Value
                    _billMastDto.INS_SLNO = hdInsSlno.Value
                    _billMastDto.SC_CODE = hdScCode.Value
                    _billMastDto.BMN_ROUND = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_ROUND"), HtmlInputHidden).Value
                    _billMastDto.BMN_COLLECTED = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_COLLECTED"), HtmlInputHidden).Value
                    _billMastDto.SC_APPLICABLE = CType(rptLabTop.Items(i).FindControl("hdLabTopSC_APPLICABLE"), HtmlInputHidden).Value
                    If CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_EDDATE"), HtmlInputHidden).Value <> "" Then
                        Dim bmdeddate As Date
                        _genFun.ConvertToDate(CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_EDDATE"), HtmlInputHidden).Value, bmdeddate, "dd/MM/yyyy")
                        _billMastDto.BMD_EDDATE = bmdeddate
                    End If
                    _billMastDto.BMN_CREDIT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_CREDIT"), HtmlInputHidden).Value
                    _billMastDto.BMC_TRANSFER = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_TRANSFER"), HtmlInputHidden).Value
                    _billMastDto.BMC_IPOP = CType(rptLabTop.Items(i).FindControl("hdLabTopBD_NO"), HtmlInputHidden).Value
                    _billMastDto.BD_NO = hdBedCode.Value
                    _billMastDto.RC_CODE = hdRcCode.Value
                    _billMastDto.CU_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopCU_CODE"), HtmlInputHidden).Value
                    _billMastDto.DO_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopDO_CODE"), HtmlInputHidden).Value
                    _billMastDto.PTN_YEARAGE = CType(rptLabTop.Items(i).FindControl("hdLabTopPTN_YEARAGE"), HtmlInputHidden).Value
                    _billMastDto.PTN_MONTHAGE = CType(rptLabTop.Items(i).FindControl("hdLabTopPTN_MONTHAGE"), HtmlInputHidden).Value
                    _billMastDto.PTN_DAYAGE = CType(rptLabTop.Items(i).FindControl("hdLabTopPTN_DAYAGE"), HtmlInputHidden).Value
                    _billMastDto.BMC_DOCODE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_DOCODE"), HtmlInputHidden).Value
                    _billMastDto.PK_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopPK_CODE"), HtmlInputHidden).Value
                    _billMastDto.PTC_SEX = CType(rptLabTop.Items(i).FindControl("hdLabTopPTC_SEX"), HtmlInputHidden).Value
                    _billMastDto.BMN_ADJPAID = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_ADJPAID"), HtmlInputHidden).Value
                    _billMastDto.BMN_ADJRECV = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_ADJRECV"), HtmlInputHidden).Value
                    _billMastDto.BMN_BALANCE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_BALANCE"), HtmlInputHidden).Value
                    _billMastDto.BMN_OUTSTAND = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_OUTSTAND"), HtmlInputHidden).Value
                    _billMastDto.BMC_PATIENT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_PATIENT"), HtmlInputHidden).Value
                    _billMastDto.BMN_OUTNETAMT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_OUTNETAMT"), HtmlInputHidden).Value
                    _billMastDto.RH_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopRH_CODE"), HtmlInputHidden).Value
                    _billMastDto.CO_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopCO_CODE"), HtmlInputHidden).Value
                    _billMastDto.PR_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopPR_CODE"), HtmlInputHidden).Value
                    _billMastDto.CN_CODE = CType(rptLabTop.Items(i).FindControl("hdLabTopCN_CODE"), HtmlInputHidden).Value
                    _billMastDto.BMC_CANUSCODE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_CANUSCODE"), HtmlInputHidden).Value
                    _billMastDto.BMC_WESTBILL = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_WESTBILL"), HtmlInputHidden).Value
                    _billMastDto.BMC_REMARKS = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_REMARKS"), HtmlInputHidden).Value
                    _billMastDto.BMN_OUTCOLL = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_OUTCOLL"), HtmlInputHidden).Value
                    _billMastDto.BMC_COLLPRINT = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_COLLPRINT"), HtmlInputHidden).Value
                    _billMastDto.BMN_CASH = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_CASH"), HtmlInputHidden).Value
                    _billMastDto.BMN_CHEQUE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_CHEQUE"), HtmlInputHidden).Value
                    _billMastDto.BMN_CARD = CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_CARD"), HtmlInputHidden).Value
                    _billMastDto.BMC_CHQNO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_CHQNO"), HtmlInputHidden).Value
                    If CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_EXPDATE"), HtmlInputHidden).Value <> "" Then
                        Dim bm_expdate As Date
                        _genFun.ConvertToDate(CType(rptLabTop.Items(i).FindControl("hdLabTopBMD_EXPDATE"), HtmlInputHidden).Value, bm_expdate, "dd/MM/yyyy")
                        _billMastDto.BMD_EXPDATE = bm_expdate
                    End If
                    _billMastDto.BMC_CARDNO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_CARDNO"), HtmlInputHidden).Value
                    _billMastDto.BMC_CARDNAME = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_CARDNAME"), HtmlInputHidden).Value
                    _billMastDto.BMC_SAMPLENO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_SAMPLENO"), HtmlInputHidden).Value
                    _billMastDto.BMC_CONVSLNO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_CONVSLNO"), HtmlInputHidden).Value
                    _billMastDto.BMC_PTCODE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_PTCODE"), HtmlInputHidden).Value
                    _billMastDto.BMC_MACHINE = _genFun.GetClientIPAddress
                    ' Environment.UserName is the account the server process runs as, not the web
                    ' user. Single quotes in it are doubled before storing.
                    _billMastDto.BMC_OSUSER = Environment.UserName.Replace("'", "''")
                    _billMastDto.BMC_MODULE = "WEBIP"
                    _billMastDto.MH_CODE = Session("HoCode").ToString
                    _billMastDto.BMC_NATIONALITY = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_NATIONALITY"), HtmlInputHidden).Value
                    _billMastDto.BMC_INHOUSE = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_INHOUSE"), HtmlInputHidden).Value
                    _billMastDto.BMC_MOBILENO = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_MOBILENO"), HtmlInputHidden).Value
                    ' Row tax is kept only when the admission row marked tax as required ("Y").
                    ' Convert.ToDecimal throws on an empty string, and that exception reaches the
                    ' catch block, which reports that the data cannot be saved.
                    If hdnTaxRqd.Value = "Y" Then
                        _billMastDto.BMN_TOTTAX = Convert.ToDecimal(CType(rptLabTop.Items(i).FindControl("hdLabTopBMN_TOTTAX"), HtmlInputHidden).Value)
                    Else
                        _billMastDto.BMN_TOTTAX = 0
                    End If
                    _billMastDto.BMC_TAXONNET = CType(rptLabTop.Items(i).FindControl("hdLabTopBMC_TAXONNET"), HtmlInputHidden).Value

                    ' The detail lines are re-read from the database for this bill. They do not
                    ' come from the bottom repeater, which may be showing a different bill.
                    dt = _ipAdmissionBLL.GetLabBillDetlOpTransfer(bmcSlNo)
                    If dt.Rows.Count > 0 Then
                        For ii As Integer = 0 To dt.Rows.Count - 1


                            'to insert data into billDetl table
                            Dim _billDetlDto As New billdetlDto
                            _billDetlDto.PD_CODE = dt.Rows(ii)("PD_CODE").ToString
                            _billDetlDto.PDN_QTY = dt.Rows(ii)("PDN_QTY").ToString
                            _billDetlDto.PDN_RATE = dt.Rows(ii)("PDN_RATE").ToString
                            _billDetlDto.BDN_REFUNDOP = dt.Rows(ii)("BDN_REFUNDOP").ToString
                            _billDetlDto.RPC_SCHEME = dt.Rows(ii)("RPC_SCHEME").ToString
                            _billDetlDto.BMC_CNT = dt.Rows(ii)("BMC_CNT").ToString
                            _billDetlDto.BDN_REFUND = dt.Rows(ii)("BDN_REFUND").ToString
                            _billDetlDto.RPN_COPAYMENTPER = dt.Rows(ii)("RPN_COPAYMENTPER").ToString
                            _billDetlDto.BMN_DISPER = dt.Rows(ii)("BMN_DISPER").ToString
                            _billDetlDto.LB_CODE = dt.Rows(ii)("LB_CODE").ToString
                            _billDetlDto.DA_CODE = dt.Rows(ii)("DA_CODE").ToString
                            _billDetlDto.DC_CODE = dt.Rows(ii)("DC_CODE").ToString
                            _billDetlDto.BMC_COLL = dt.Rows(ii)("BMC_COLL").ToString
                            _billDetlDto.BMC_SCOLL = dt.Rows(ii)("BMC_SCOLL").ToString
                            _billDetlDto.BDN_ACTUAL = dt.Rows(ii)("BDN_ACTUAL").ToString
                            _billDetlDto.BDN_REFUNDAMT = dt.Rows(ii)("BDN_REFUNDAMT").ToString
                            ' DBNull.ToString returns "", so a null collection date leaves
                            ' BMD_COLL unassigned. Otherwise the raw column value is assigned.
                            If dt.Rows(ii)("BMD_COLL").ToString <> "" Then
                                _billDetlDto.BMD_COLL = dt.Rows(ii)("BMD_COLL")
                            End If
                            _billDetlDto.BMC_DO_CODE = dt.Rows(ii)("BMC_DO_CODE").ToString
                            _billDetlDto.BMN_NETAMT = dt.Rows(ii)("BMN_NETAMT").ToString
                            _billDetlDto.BMN_DISAMT = dt.Rows(ii)("BMN_DISAMT").ToString
                            _billDetlDto.BMC_PATIENT = dt.Rows(ii)("BMC_PATIENT").ToString
                            _billDetlDto.BMC_CANCEL = dt.Rows(ii)("BMC_CANCEL").ToString
                            _billDetlDto.RPN_TOTCOPAYMENT = dt.Rows(ii)("RPN_COPAYMENT").ToString
                            _billDetlDto.BMC_SLNO = bmcSlNo
                            ' Every lab detail line is marked "I".
                            _billDetlDto.BMC_CACR = "I"
                            _billDetlDto.PK_CODE = dt.Rows(ii)("PK_CODE").ToString

                            If hdnTaxRqd.Value = "Y" Then
                                ' With tax required, a null tax code becomes "" and the three
                                ' percentages or amounts are converted to Decimal. Without tax,
                                ' all four are cleared to "" or 0 so no tax is carried over.
                                _billDetlDto.BDC_TAXCODE = IIf(IsDBNull(dt.Rows(ii)("BDC_TAXCODE")), "", dt.Rows(ii)("BDC_TAXCODE").ToString)
                                _billDetlDto.BDN_TAXPER = Convert.ToDecimal(dt.Rows(ii)("BDN_TAXPER").ToString)
                                _billDetlDto.BDN_TOTTAX = Convert.ToDecimal(dt.Rows(ii)("BDN_TOTTAX").ToString)
                                _billDetlDto.BDN_TAXSPLITPER = Convert.ToDecimal(dt.Rows(ii)("BDN_TAXSPLITPER").ToString)
                            Else
                                _billDetlDto.BDC_TAXCODE = ""
                                _billDetlDto.BDN_TAXPER = 0
                                _billDetlDto.BDN_TOTTAX = 0
                                _billDetlDto.BDN_TAXSPLITPER = 0
                            End If
                            _billDetlList.Add(_billDetlDto)
                        Next
                    End If

                    ' The detail list is attached even when empty, so a checked bill with no
                    ' detail rows is still sent with an empty list.
                    _billMastDto.billDetlList = _billDetlList
                    _billMastList.Add(_billMastDto)
                End If
            Next

            'pharmacy transfer
            For i As Integer = 0 To rptPharmTop.Items.Count - 1
                If CType(rptPharmTop.Items(i).FindControl("cbRptPharmacyTop"), CheckBox).Checked Then

                    CheckedCount = CheckedCount + 1

                    Dim _OPBillTransferDto As New OPBillTransferDto
                    ' Each pharmacy bill is marked "I" and "IP". The bed code and IP number come
                    ' from the search's hidden fields, not from the row.
                    _OPBillTransferDto.BMC_CACR = "I"
                    _OPBillTransferDto.BMC_IPOP = "IP"
                    _OPBillTransferDto.PT_NO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopPT_NO"), HtmlInputHidden).Value
                    _OPBillTransferDto.SA_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopSA_CODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.HOC_PTNAME = CType(rptPharmTop.Items(i).FindControl("hdPharmTopHOC_PTNAME"), HtmlInputHidden).Value
                    _OPBillTransferDto.DO_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopDO_CODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.CU_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopCU_CODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_DISPER = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_DISPER"), HtmlInputHidden).Value
                    _OPBillTransferDto.OU_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopOU_CODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BD_CODE = hdBedCode.Value
                    _OPBillTransferDto.BMD_DATE = System.DateTime.Now
                    _OPBillTransferDto.BM_NO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBM_NO"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_SLNO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_SLNO"), HtmlInputHidden).Value
                    _OPBillTransferDto.PC_CNTRCODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopPC_CNTRCODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_GRAMT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_GRAMT"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_NETAMT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_NETAMT"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_CANCEL = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_CANCEL"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_CLOSE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_CLOSE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_COLLECTED = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_COLLECTED"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_BALANCE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_BALANCE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_ADJPAID = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_ADJPAID"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_ADJRECV = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_ADJRECV"), HtmlInputHidden).Value
                    _OPBillTransferDto.US_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopUS_CODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_DISAMT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_DISAMT"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_PATIENT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_PATIENT"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_OUTSTAND = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_OUTSTAND"), HtmlInputHidden).Value
                    _OPBillTransferDto.IP_NO = hdnIpno.Value
                    _OPBillTransferDto.BMC_FINYEAR = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_FINYEAR"), HtmlInputHidden).Value
                    _OPBillTransferDto.MRC_SLNO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopMRC_SLNO"), HtmlInputHidden).Value
                    If CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMD_CANDATE"), HtmlInputHidden).Value <> "" Then
                        Dim bmdCandate As Date
                        _genFun.ConvertToDate(CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMD_CANDATE"), HtmlInputHidden).Value, bmdCandate, "dd/MM/yyyy")
                        _OPBillTransferDto.BMD_CANDATE = bmdCandate
                    End If
                    _OPBillTransferDto.DMC_SLNO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopDMC_SLNO"), HtmlInputHidden).Value
                    _OPBillTransferDto.DA_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopDA_CODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_CASHTYPE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_CASHTYPE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_NAME = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_NAME"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_ACCNO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_ACCNO"), HtmlInputHidden).Value
                    If CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMD_CHQDATE"), HtmlInputHidden).Value <> "" Then
                        Dim bmdChqdate As Date
                        _genFun.ConvertToDate(CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMD_CHQDATE"), HtmlInputHidden).Value, bmdChqdate, "dd/MM/yyyy")
                        _OPBillTransferDto.BMD_CHQDATE = bmdChqdate
                    End If
                    _OPBillTransferDto.BMC_NO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_NO"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_ADVAMOUNT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_ADVAMOUNT"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_MRETAMTOP = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_MRETAMTOP"), HtmlInputHidden).Value
                    _OPBillTransferDto.INS_SLNO = hdInsSlno.Value
                    _OPBillTransferDto.SC_CODE = hdScCode.Value
                    _OPBillTransferDto.RPN_PTPAYABLE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopRPN_PTPAYABLE"), HtmlInputHidden).Value
                    _OPBillTransferDto.RPN_FIANLPTPAYABLE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopRPN_FINALPTPAYABLE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMN_CREDIT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMN_CREDIT"), HtmlInputHidden).Value
                    _OPBillTransferDto.RPN_TOTCOPAYMENT = CType(rptPharmTop.Items(i).FindControl("hdPharmTopRPN_TOTCOPAYMENT"), HtmlInputHidden).Value
                    If CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMD_EDDATE"), HtmlInputHidden).Value <> "" Then
                        Dim bmdEddate As Date
                        ' Unlike the other dates, this edit date is parsed with a time part in the
                        ' format dd/MM/yyyy hh:mm:ss tt.
                        _genFun.ConvertToDate(CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMD_EDDATE"), HtmlInputHidden).Value, bmdEddate, "dd/MM/yyyy hh:mm:ss tt")
                        _OPBillTransferDto.BMD_EDDATE = bmdEddate
                    End If
                    _OPBillTransferDto.BMC_TRANSFER = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_TRANSFER"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_CONVSLNO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_CONVSLNO"), HtmlInputHidden).Value
                    _OPBillTransferDto.MH_CODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopMH_CODE"), HtmlInputHidden).Value
                    ' This replaces the row's user code read earlier, so the saved US_CODE is the
                    ' session user.
                    _OPBillTransferDto.US_CODE = Session("UserCode").ToString
                    _OPBillTransferDto.BMC_MACHINE = _genFun.GetClientIPAddress()
                    _OPBillTransferDto.BMC_OSUSER = Environment.UserName.Replace("'", "''")
                    _OPBillTransferDto.BMC_MODULE = "WEBIP"
                    _OPBillTransferDto.PTC_SEX = CType(rptPharmTop.Items(i).FindControl("hdPharmTopPTC_SEX"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_NATIONALITY = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_NATIONALITY"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_PTCODE = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_PTCODE"), HtmlInputHidden).Value
                    _OPBillTransferDto.BMC_MOBILENO = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_MOBILENO"), HtmlInputHidden).Value

                    Dim phBmcSlNo As String
                    phBmcSlNo = CType(rptPharmTop.Items(i).FindControl("hdPharmTopBMC_SLNO"), HtmlInputHidden).Value
                    ' The pharmacy detail lines are re-read from the database for this bill
                    ' serial, independent of what the bottom pharmacy repeater shows.
                    dtPharm = _ipAdmissionBLL.GetPharmacyBillDetlOpTransfer(phBmcSlNo)

                    Dim _pharmacyDetlList As New List(Of pbilldetlDto)
                    If dtPharm.Rows.Count > 0 Then
                        For j As Integer = 0 To dtPharm.Rows.Count - 1
                            Dim _pharmacyDetlDto As New pbilldetlDto
                            _pharmacyDetlDto.BDC_CANCEL = dtPharm.Rows(j)("BDC_CANCEL").ToString
                            _pharmacyDetlDto.ITC_DOCTYPE = dtPharm.Rows(j)("ITC_DOCTYPE").ToString
                            _pharmacyDetlDto.IT_CODE = dtPharm.Rows(j)("IT_CODE").ToString
                            _pharmacyDetlDto.ITC_SLNO = dtPharm.Rows(j)("ITC_SLNO").ToString
                            _pharmacyDetlDto.ITC_DOCNO = dtPharm.Rows(j)("ITC_DOCNO").ToString
                            _pharmacyDetlDto.ITC_BATCHNO = dtPharm.Rows(j)("ITC_BATCHNO").ToString
                            _pharmacyDetlDto.BDN_QTY = dtPharm.Rows(j)("BDN_QTY").ToString
                            _pharmacyDetlDto.BDN_LOOSE = dtPharm.Rows(j)("BDN_LOOSE").ToString
                            _pharmacyDetlDto.ITN_MRP = dtPharm.Rows(j)("ITN_MRP").ToString
                            ' Expiry and document dates are copied only when not DBNull. Null
                            ' dates leave the DTO property unassigned.
                            If Not IsDBNull(dtPharm.Rows(j)("ITD_EXPDATE")) Then
                                _pharmacyDetlDto.ITD_EXPDATE = dtPharm.Rows(j)("ITD_EXPDATE")
                            End If
                            If Not IsDBNull(dtPharm.Rows(j)("ITD_DOCDT")) Then
                                _pharmacyDetlDto.ITD_DOCDT = dtPharm.Rows(j)("ITD_DOCDT")
                            End If
                            _pharmacyDetlDto.ITN_PRATE = dtPharm.Rows(j)("ITN_PRATE").ToString
                            _pharmacyDetlDto.ITN_STRIP = dtPharm.Rows(j)("ITN_STRIP").ToString
                            _pharmacyDetlDto.SU_CODE = dtPharm.Rows(j)("SU_CODE").ToString
                            _pharmacyDetlDto.ITN_PACK = dtPharm.Rows(j)("ITN_PACK").ToString
                            _pharmacyDetlDto.TX_CODE = dtPharm.Rows(j)("TX_CODE").ToString
                            _pharmacyDetlDto.MCC_STOCKABLE = dtPharm.Rows(j)("MCC_STOCKABLE").ToString
                            _pharmacyDetlDto.MCC_BATCHRQD = dtPharm.Rows(j)("MCC_BATCHRQD").ToString
                            _pharmacyDetlDto.TXN_SALPER = dtPharm.Rows(j)("TXN_SALPER").ToString
                            _pharmacyDetlDto.BDN_AMOUNT = dtPharm.Rows(j)("BDN_AMOUNT").ToString
                            _pharmacyDetlDto.BDN_QOH = dtPharm.Rows(j)("BDN_QOH").ToString
                            _pharmacyDetlDto.BDN_LQOH = dtPharm.Rows(j)("BDN_LQOH").ToString
                            _pharmacyDetlDto.ITC_PURTYPE = dtPharm.Rows(j)("ITC_PURTYPE").ToString
                            _pharmacyDetlDto.ITC_MRPTYPE = dtPharm.Rows(j)("ITC_MRPTYPE").ToString
                            _pharmacyDetlDto.BDN_RETQTY = dtPharm.Rows(j)("BDN_RETQTY").ToString
                            _pharmacyDetlDto.BDN_RETLOS = dtPharm.Rows(j)("BDN_RETLOS").ToString
                            _pharmacyDetlDto.ITN_ACTMRP = dtPharm.Rows(j)("ITN_ACTMRP").ToString
                            _pharmacyDetlDto.BDN_SLNO = dtPharm.Rows(j)("BDN_SLNO").ToString
                            _pharmacyDetlDto.ITN_ORIGINALMRP = dtPharm.Rows(j)("ITN_ORIGINALMRP").ToString
                            _pharmacyDetlDto.RPN_COPAYMENTPER = dtPharm.Rows(j)("RPN_COPAYMENTPER").ToString
                            _pharmacyDetlDto.RPN_COPAYMENT = dtPharm.Rows(j)("RPN_COPAYMENT").ToString
                            _pharmacyDetlDto.RPC_SCHEME = dtPharm.Rows(j)("RPC_SCHEME").ToString
                            _pharmacyDetlDto.BMN_DISAMT = dtPharm.Rows(j)("BMN_DISAMT").ToString
                            _pharmacyDetlDto.BMN_DISPER = dtPharm.Rows(j)("bmn_disper").ToString

                            ' In mode "N", each line is saved under the hospital's nil tax code
                            ' with a zero rate and zero sale tax, and the line's real code is kept
                            ' in PBC_ACTTXCODE. Any other mode copies the line's own code, rate
                            ' and sale tax.
                            If hdnIPTaxMode.Value = "N" Then
                                _pharmacyDetlDto.TX_CODE = hdnNillTaxCode.Value
                                _pharmacyDetlDto.TXN_SALPER = 0
                                _pharmacyDetlDto.PBC_ACTTXCODE = dtPharm.Rows(j)("TX_CODE").ToString
                                _pharmacyDetlDto.BMN_SALETAX = 0
                            Else
                                _pharmacyDetlDto.TX_CODE = dtPharm.Rows(j)("TX_CODE").ToString
                                _pharmacyDetlDto.TXN_SALPER = dtPharm.Rows(j)("TXN_SALPER").ToString
                                _pharmacyDetlDto.BMN_SALETAX = Convert.ToDecimal(dtPharm.Rows(j)("BMN_SALETAX").ToString)
                            End If

                            _pharmacyDetlDto.BDC_TAXONNET = dtPharm.Rows(j)("BDC_TAXONNET").ToString
                            ' The CGST and SGST percentages are copied in both tax modes. A null
                            ' value gives "" here, which Convert.ToDecimal rejects, so the whole
                            ' save fails into the catch block.
                            _pharmacyDetlDto.BDN_CGSTPER = Convert.ToDecimal(dtPharm.Rows(j)("BDN_CGSTPER").ToString)
                            _pharmacyDetlDto.BDN_SGSTPER = Convert.ToDecimal(dtPharm.Rows(j)("BDN_SGSTPER").ToString)
                            _pharmacyDetlList.Add(_pharmacyDetlDto)
                        Next

                    End If
                    _OPBillTransferDto.pbilldetlDtoList = _pharmacyDetlList
                    _OpBillList.Add(_OPBillTransferDto)
                End If
            Next
            'advance transfer
            For i As Integer = 0 To rptAdv.Items.Count - 1

                If CType(rptAdv.Items(i).FindControl("cbAdvanceOpTransfer"), CheckBox).Checked Then

                    CheckedCount = CheckedCount + 1

                    Dim _IPAdvanceDto As New IPAdvanceDTO
                    _IPAdvanceDto.ARN_AMOUNT = CType(rptAdv.Items(i).FindControl("hdAdvARN_AMOUNT"), HtmlInputHidden).Value
                    ' Fields with no source on this page, such as the credit code, cancel flag,
                    ' bill-only flag and exchange rate, are sent as empty strings.
                    _IPAdvanceDto.ARC_CRCODE = ""
                    _IPAdvanceDto.AdvType = CType(rptAdv.Items(i).FindControl("hdAdvARC_TYPE"), HtmlInputHidden).Value
                    _IPAdvanceDto.CheqNo = CType(rptAdv.Items(i).FindControl("hdAdvARC_CHEQUNO"), HtmlInputHidden).Value
                    ' A blank cheque date or advance date is sent as Date.MinValue instead of
                    ' being left unset.
                    If CType(rptAdv.Items(i).FindControl("hdAdvARC_CHEQDATE"), HtmlInputHidden).Value <> "" Then
                        Dim advChqdate As Date
                        _genFun.ConvertToDate(CType(rptAdv.Items(i).FindControl("hdAdvARC_CHEQDATE"), HtmlInputHidden).Value, advChqdate, "dd/MM/yyyy")
                        _IPAdvanceDto.CheqDate = advChqdate
                    Else
                        _IPAdvanceDto.CheqDate = Date.MinValue
                    End If
                    _IPAdvanceDto.Bank = CType(rptAdv.Items(i).FindControl("hdAdvARC_BANK"), HtmlInputHidden).Value
                    _IPAdvanceDto.Chqref = ""
                    _IPAdvanceDto.AdvDescription = CType(rptAdv.Items(i).FindControl("hdAdvARC_DESCRIPTION"), HtmlInputHidden).Value
                    _IPAdvanceDto.AdvNO = CType(rptAdv.Items(i).FindControl("hdAdvAR_no"), HtmlInputHidden).Value
                    _IPAdvanceDto.FinYear = CType(rptAdv.Items(i).FindControl("hdAdvARc_finyear"), HtmlInputHidden).Value
                    _IPAdvanceDto.IPNO = hdnIpno.Value
                    If CType(rptAdv.Items(i).FindControl("hdAdvARD_DATE"), HtmlInputHidden).Value <> "" Then
                        Dim advDate As Date
                        _genFun.ConvertToDate(CType(rptAdv.Items(i).FindControl("hdAdvARD_DATE"), HtmlInputHidden).Value, advDate, "dd/MM/yyyy")
                        _IPAdvanceDto.AdvDate = advDate
                    Else
                        _IPAdvanceDto.AdvDate = Date.MinValue
                    End If
                    _IPAdvanceDto.AdvRefund = CType(rptAdv.Items(i).FindControl("hdAdvARN_REFUND"), HtmlInputHidden).Value
                    _IPAdvanceDto.SLNO = CType(rptAdv.Items(i).FindControl("hdAdvAR_SLNO"), HtmlInputHidden).Value
                    _IPAdvanceDto.ARC_CANCEL = ""
                    _IPAdvanceDto.US_CODE = Session("UserCode").ToString
                    _IPAdvanceDto.ARC_DISBILLONLY = ""
                    _IPAdvanceDto.ARN_EXRATE = ""
                    _IPAdvanceDto.ARC_ENT = CType(rptAdv.Items(i).FindControl("hdAdvARC_ENT"), HtmlInputHidden).Value
                    ' The counter code comes from Session("IpCounter"). Like the other
                    ' Session(...).ToString calls, it fails with an exception if the key is
                    ' absent, and the save is then reported as failed.
                    _IPAdvanceDto.CN_CODE = Session("IpCounter").ToString
                    _IPAdvanceDto.ARC_TRANSFER = CType(rptAdv.Items(i).FindControl("hdAdvArc_transfer"), HtmlInputHidden).Value
                    _IPAdvanceDto.MH_CODE = Session("HoCode").ToString
                    _IPAdvanceDto.Balance = CType(rptAdv.Items(i).FindControl("hdAdvBalance"), HtmlInputHidden).Value
                    _IPAdvanceDto.Arn_cash = CType(rptAdv.Items(i).FindControl("hdArn_cash"), HtmlInputHidden).Value
                    _IPAdvanceDto.Arn_cheque = CType(rptAdv.Items(i).FindControl("hdArn_cheque"), HtmlInputHidden).Value
                    ' Chqref was set to "" above and is overwritten here with the row's reference
                    ' value.
                    _IPAdvanceDto.Chqref = CType(rptAdv.Items(i).FindControl("hdarc_ref"), HtmlInputHidden).Value
                    _IPAdvanceDto.Arn_card = CType(rptAdv.Items(i).FindControl("hdArn_card"), HtmlInputHidden).Value
                    _IPAdvanceDto.Opc_cardno = CType(rptAdv.Items(i).FindControl("hdopc_cardno"), HtmlInputHidden).Value
                    _IPAdvanceDto.opc_cardname = CType(rptAdv.Items(i).FindControl("hdopc_cardname"), HtmlInputHidden).Value
                    _IPAdvanceDto.opc_cardappcode = CType(rptAdv.Items(i).FindControl("hdopc_cardappcode"), HtmlInputHidden).Value

                    ' A non-empty expiry value is assigned straight from the hidden string without
                    ' an explicit parse. A blank one becomes Date.MinValue.
                    If CType(rptAdv.Items(i).FindControl("hdopd_expdate"), HtmlInputHidden).Value <> "" Then
                        _IPAdvanceDto.opd_expdate = CType(rptAdv.Items(i).FindControl("hdopd_expdate"), HtmlInputHidden).Value

                    Else
                        _IPAdvanceDto.opd_expdate = Date.MinValue

                    End If
                    _IPAdvanceDto.sw_code = CType(rptAdv.Items(i).FindControl("hdSw_Code"), HtmlInputHidden).Value
                    _IPAdvanceDto.BKC_code = CType(rptAdv.Items(i).FindControl("hdBKC_Code"), HtmlInputHidden).Value

                    _AdvanceDTOList.Add(_IPAdvanceDto)
                End If
            Next

            'consultation transfer
            For i As Integer = 0 To rptConsultation.Items.Count - 1
                ' A receipt object is created on every iteration, but only checked rows are added
                ' to the list.
                Dim objrcptDTO As New ReceiptDTO
                If CType(rptConsultation.Items(i).FindControl("cbRptConsultationTop"), CheckBox).Checked Then

                    CheckedCount = CheckedCount + 1

                    ' Only the receipt serial comes from the row. The other three properties are
                    ' filled from the search's hidden fields (rate code, bed code and IP number)
                    ' and are the same for every consultation row.
                    objrcptDTO.Rpc_SlNo = CType(rptConsultation.Items(i).FindControl("hidTopRpc_Slno"), HtmlInputHidden).Value
                    objrcptDTO.Pd_Code = hdRcCode.Value
                    objrcptDTO.Sw_Code = hdBedCode.Value
                    objrcptDTO.Vsc_SlNo = hdnIpno.Value
                    _receiptDTOList.Add(objrcptDTO)
                End If
            Next

            ' The save is attempted only when at least one row in any of the four areas was
            ' checked. The BLL decides success through its Boolean result.
            If CheckedCount > 0 Then
                ' The visit list is passed only when chkAllReq is checked. Otherwise an empty
                ' string is passed.
                If _ipAdmissionBLL.SaveOpBillTransfer(_billMastList, _OpBillList, _AdvanceDTOList, _receiptDTOList, hdnIpno.Value, hdnTaxRqd.Value, If(chkAllReq.Checked, hdnVisitNumbers.Value, "")) Then
                    _genFun.RunScript(Me, "ShowError('Info','Data transferred successfully');", True)
                    ' After a successful save, all repeaters are emptied and the patient text is
                    ' cleared. The hidden fields from the search keep their values, so the
                    ' transfer button's match check still compares against the old patient number.
                    LoadData()
                    _genFun.CheckSession()
                    _genFun.RunScript(Me, "Tabsetting();", False)
                    _genFun.RunScript(Me, "setPageNation();", False)
                    txtPatientID.Value = ""
                    txtname.InnerText = ""
                    txtsex.InnerText = ""
                    txtage.InnerText = ""
                Else
                    ' On failure, the grids and checkboxes are left as they were so the user can
                    ' retry. Only the session check and tab and paging scripts are run again.
                    _genFun.RunScript(Me, "ShowError('Error','Data cannot be saved');", True)
                    _genFun.CheckSession()
                    _genFun.RunScript(Me, "Tabsetting();", False)
                    _genFun.RunScript(Me, "setPageNation();", False)
                End If
            Else
                _genFun.RunScript(Me, "ShowError('Warning','Please select atleast one row');", True)
                _genFun.CheckSession()
                _genFun.RunScript(Me, "Tabsetting();", False)
                _genFun.RunScript(Me, "setPageNation();", False)
            End If

        Catch ex As Exception
            ' Any exception while building the lists or saving is logged and reported with the
            ' same message as a failed save. Whether part of the data was already written depends
            ' on SaveOpBillTransfer.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Data cannot be saved');", True)
        End Try
    End Sub

End Class
