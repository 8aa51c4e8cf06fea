Imports System.IO
Imports System.Net.Mail
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Data.SqlClient
Imports System.Globalization
Imports Cylaza.Sysatro.CAS
Imports Cylaza.Sysatro.CAS.Domain

Partial Class Billing_RefundRequest
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Set on every request from the HospitalDecimal value of the first hospital record returned
    ''' for an empty criteria object, before any postback handling runs.
    ''' </summary>
    Public decimalCount As Decimal

#Region "Variables"

    Dim ssql As String
    Dim sqlqury As String
    Dim erstring As String
    Dim sSessionId As String
    Dim sString As String
    Dim Qrystring As String
    ''' <summary>
    ''' Shared with CheckRights, which clears it and then replaces it with the result of each rights
    ''' query.
    ''' </summary>
    Dim cdataset As New DataSet
    Dim classobj As New ClassDbFunctions

    Dim strTo As String
    Dim strCc As String
    Dim strBcc As String
    Dim strSubject As String
    Dim strBody As String

    ''' <summary>
    ''' fromDate and todate are filled by ConvertToDate inside LoadData and then passed as the date
    ''' range to the refund query.
    ''' </summary>
    Dim fromDate As DateTime
    Dim todate As DateTime
    Dim _genfun As New GenFunction
    Dim _HospitalDto As New Core.HospitalDto
    Dim _HospitalBll As New HospitalBLL
    Dim _criteria As New Core.Criteria

#End Region

    ''' <summary>
    ''' The hospital lookup and session check run on every request, including postbacks, while the
    ''' default filter values are set only on the first load; any exception is logged and swallowed
    ''' so the page still renders.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim convertedToDate As DateTime
        Try

            ' Indexing with (0) needs Retrieve to return at least one record; an empty result
            ' throws here, which skips the session check and goes straight to the catch block.
            _HospitalDto = _HospitalBll.Retrieve(_criteria)(0)
            decimalCount = Convert.ToDecimal(_HospitalDto.HospitalDecimal)
            _genfun.CheckSession()

            RunScript("dateload();", True)
            If Not IsPostBack Then

                divPatSearch.Visible = True

                ' Len of a missing query value is 0, so the box stays empty; when a patient number
                ' is passed in, the close button is hidden as well.
                If Len(Request("PT_NO")) > 0 Then
                    txtPatientID.Value = Request("PT_NO")
                    RunScript("$('#DivRightCloseButton').hide();", True)
                End If

                txtPatientID.Focus()

                ' The invariant culture keeps the dd/MM/yyyy pattern fixed, e.g. day 5 of month 3
                ' becomes 05/03 followed by the four-digit year, which is the same format LoadData
                ' parses.
                txtTo.Value = DateTime.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

                ' Parses the date string just written as a round-trip check; a failure throws and
                ' is only logged.
                If Not _genfun.ConvertToDate(txtTo.Value, convertedToDate, "dd/MM/yyyy") Then
                    Throw New Exception("Invalid Date Conversion")
                End If
                txtFrom.Value = DateTime.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
                RunScript("dateload();", True)

            End If

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' With the patient ID, name and bill number blanked, the following LoadData call searches only
    ''' by today's date range and the session hospital code.
    ''' </summary>
    Protected Sub btnClear_ServerClick(sender As Object, e As EventArgs) Handles btnClear.ServerClick
        txtPatientID.Value = ""
        txtBillNo.Value = ""
        txtPatientName.Value = ""
        txtFrom.Value = _genfun.GetDateString(DateTime.Today.Date, "dd/MM/yyyy")
        txtTo.Value = _genfun.GetDateString(DateTime.Today.Date, "dd/MM/yyyy")
        LoadData()
    End Sub

    Protected Sub btSearch_ServerClick(sender As Object, e As EventArgs) Handles btSearch.ServerClick
        Try
            hidFrom.Value = txtFrom.Value

            If txtPatientID.Value.Trim.Length > 0 Then
                Dim _PatientBLL As New patientBLL
                ' The normalised patient number is written to the server control and also pushed
                ' to the browser field by script, so both hold the same value.
                txtPatientID.Value = _PatientBLL.PatientNumberConvert(txtPatientID.Value.Trim())
                RunScript("$('#txtPatientID').val('" + HttpUtility.JavaScriptStringEncode(txtPatientID.Value) + "');")
            End If
            LoadData()
            RunScript("dateload();", True)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Private Sub CheckRights()
        ' Single quotes in the module and submenu values are doubled, and Val turns a non-numeric
        ' group ID into 0; the aliases Word, Xls and Print map the Nadd, Nedit and Ndelete flags.
        ssql = " Select Nvl(Nadd,0) Word,Nvl(Nedit,0) Xls, Nvl(Ndelete,0) Print From  Webrights  Where Cmodule = '" & Replace(Request.QueryString("Module"), "'", "''") & "' and  Trim(Nsubmenu_id)  = '" & Replace(Qrystring, "'", "''") & "' and Grp_key = " & Val(Session("grpID"))
        cdataset.Clear()
        erstring = ""
        cdataset = classobj.DatasetFill("Urights", ssql, erstring)
        ' A non-empty error string stops the check: scheduled calls get the error wrapped in tags,
        ' while every other call is redirected to the error page.
        If erstring <> "" Then
            If Val(Request.QueryString("Schedules")) > 0 Then
                Response.Write("<ERROR>" & erstring & "</ERROR>")
                Exit Sub
            Else
                Response.Redirect("ErrorForm.aspx?ViewString=" & erstring)
            End If
        End If
        ' HideClose=Y hides the search button, but an add right (Word = 1) shows it again, so the
        ' right takes precedence over the query flag.
        If Request("HideClose") = "Y" Then
            btSearch.Visible = False
        Else
            btSearch.Visible = True
        End If

        If cdataset.Tables(0).Rows.Count > 0 Then
            If cdataset.Tables(0).Rows(0).Item("Word") = 1 Then
                btSearch.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the filters, queries refund-eligible bills and binds them to rptProcedure; it
    ''' returns False on bad dates, an empty result or an exception.
    ''' </summary>
    Private Function LoadData() As Boolean
        Dim _RefundRequestBLL As New RefundRequestBLL
        Dim dt As New DataTable
        Dim _genfun As New GenFunction
        Dim _RegistrationBLL As New RegistrationBLL

        Dim strscondition As String = ""

        Try
            Try
                rptProcedure.DataBind()

                Dim strDueCheck As String
                ' The due check runs even when the patient ID is blank; a result other than
                ' "False" or "0" only raises a warning and does not stop the search.
                strDueCheck = _RegistrationBLL.CheckPharmacyDuePatient(txtPatientID.Value, Session("HoCode"))
                If strDueCheck <> "False" AndAlso strDueCheck <> "0" Then
                    RunScript("ShowError('Warning','The patient already have a due of Rs." + strDueCheck + "');")
                    txtPatientID.Focus()
                    RunScript("dateload();", True)
                End If

                If txtPatientID.Value.Trim.Length > 0 Then

                    Dim _PatientBLL As New patientBLL
                    txtPatientID.Value = _PatientBLL.PatientNumberConvert(txtPatientID.Value.Trim())
                    RunScript("$('#txtPatientID').val('" + HttpUtility.JavaScriptStringEncode(txtPatientID.Value) + "');")
                End If
                ' OrElse short-circuits, so when the from date fails to parse, the to date is not
                ' parsed and todate keeps its earlier value; either failure ends the search before
                ' the query.
                If Not _genfun.ConvertToDate(txtFrom.Value, fromDate, "dd/MM/yyyy") OrElse Not _genfun.ConvertToDate(txtTo.Value, todate, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Enter the from and to dates as dd/mm/yyyy');")
                    txtFrom.Focus()
                    Return False
                End If
                ' Equal dates pass, so a single-day search is allowed; for example, from 10/03 to
                ' 05/03 of the same year is rejected.
                If fromDate > todate Then
                    RunScript("ShowError('Warning','From date cannot be greater than to date');")
                    _genfun.RunScript(Me, "$('#divDrugScheduleResult').attr('src','');", True)
                    txtFrom.Focus()
                    Return False
                End If
                If txtPatientID.Value.Trim.Length > 0 Then
                    Dim _PatientBLL As New patientBLL
                    txtPatientID.Value = _PatientBLL.PatientNumberConvert(txtPatientID.Value.Trim())
                    RunScript("$('#txtPatientID').val('" + HttpUtility.JavaScriptStringEncode(txtPatientID.Value) + "')")
                End If
                If txtPatientName.Value.Trim.Length > 0 Then
                    ' The name is upper-cased, its quotes are removed and it is wrapped in % for a
                    ' contains match, so o'neil becomes LIKE '%ONEIL%'; this is the only clause
                    ' ever added to strscondition.
                    strscondition = strscondition + " patient.ptc_ptname LIKE '%" & (txtPatientName.Value.Trim).ToUpper.Replace("'", "") & "%'  "
                End If
                strscondition = strscondition.Trim
                ' Pads the bill number to six digits, so 123 becomes 000123; values of six or more
                ' characters are left unchanged.
                If txtBillNo.Value <> "" Then txtBillNo.Value = txtBillNo.Value.PadLeft(6, "0"c)
                dt = _RefundRequestBLL.GetBillingDetailsForRefundApprovalByPatient(fromDate, todate, strscondition, Session("HoCode").ToString, txtPatientID.Value, txtBillNo.Value)
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    ' D_name receives "Dr." in front of DOC_NAME, so ABC becomes Dr.ABC; rows with
                    ' a null DOC_NAME keep D_name as DBNull.
                    dt.Columns.Add("D_name")
                    For intRow As Integer = 0 To dt.Rows.Count - 1
                        If Not IsDBNull(dt.Rows(intRow)("DOC_NAME")) Then
                            dt.Rows(intRow)("D_name") = "Dr." & dt.Rows(intRow)("DOC_NAME")
                        End If
                    Next
                    _genfun.RunScript(Me, "$('#divDrugScheduleResult').attr('src','');", True)
                    rptProcedure.DataSource = dt
                    rptProcedure.DataBind()
                Else
                    ' Rebinding with no source empties the repeater, so rows from an earlier
                    ' search do not stay on screen.
                    rptProcedure.DataSource = Nothing
                    rptProcedure.DataBind()
                    RunScript("ShowError('Warning','No records.');")
                    _genfun.RunScript(Me, "$('#divDrugScheduleResult').attr('src','');", True)
                    RunScript("dateload();", True)
                    Return False
                End If
                RunScript("dateload();", True)
                rptProcedure.Focus()


            Catch ex As Exception
                _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
                RunScript("ShowError('Error','Failed to Load Results');")
                RunScript("dateload();", True)
                Return False
            End Try

        Finally
            ' Runs on every exit path, including the early Returns and the caught exception, so
            ' the patient detail panel is always hidden.
            RunScript("$('#divPatientDet').hide();", True)
        End Try
    End Function

    ''' <summary>
    ''' The key combines the current second with the next Rnd value so that several scripts
    ''' registered in one request get different keys; addScriptTag wraps the script in a
    ''' document-ready handler, and the final True makes ScriptManager add the script tags itself.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, System.DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
End Class
