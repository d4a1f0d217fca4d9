Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Partial Class IP_IPPackageDetails
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' These query, error-text and dataset fields are used by CheckRights; ASP.NET builds a new
    ''' page instance for each request, so they carry nothing from one postback to the next.
    ''' </summary>
    Dim ssql As String, sqlqury As String, erstring As String, sSessionId As String, sString As String, Qrystring As String
    Dim cdataset As New DataSet, classobj As New ClassDbFunctions, strTo As String, strCc As String, strBcc As String, strSubject As String, strBody As String
    Private fromDate As DateTime, todate As DateTime
    ''' <summary>
    ''' Shared helper for client script registration, the session check and exception logging; the
    ''' page also has its own RunScript below, and both are used side by side.
    ''' </summary>
    Private _genfun As New GenFunction
    ''' <summary>
    ''' Runs on every request before the button handlers, so hiding divPatientDet at the end means
    ''' the detail panel is shown only when btnDetailView_ServerClick, directly or via btSave_Click,
    ''' sets it visible again later in the same request.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _genfun.RunScript(Me, "setPageNation();", False)
            _genfun.CheckSession()
            If Not IsPostBack Then
                divPatSearch.Visible = True
                Dim dtFrom As DateTime = Now.Date
                ' When the request carries a PT_NO value, the ID box is prefilled from it and the
                ' right-hand close button is hidden on the client once the document is ready.
                If Len(Request("PT_NO")) > 0 Then
                    txtPatientID.Value = Request("PT_NO")
                    RunScript("$('#DivRightCloseButton').hide();", True)
                End If
                txtPatientID.Focus()
                RunScript("dateload();", True)
            End If
            divPatientDet.Visible = False
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Search flow: normalise the typed ID, let LoadData validate the patient and fill the package
    ''' list, then empty the procedure-line repeater so lines from an earlier selection do not
    ''' remain beside the new list.
    ''' </summary>
    Protected Sub btSearch_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSearch.ServerClick
        Try
            Dim regBLL As New Cylaza.Mediware.CAS.Domain.RegistrationBLL
            Dim dttble As DataTable
            Dim sSearch As String = "", sAdmDate As String = "", sReport As String = ""

            dttble = New DataTable

            If txtPatientID.Value.Trim.Length > 0 Then
                Dim patBLL As New Cylaza.Mediware.CAS.Domain.PatientBLL
                txtPatientID.Value = patBLL.PatientNumberConvert(txtPatientID.Value.Trim())
                ' The converted number is pushed back into the browser's input;
                ' JavaScriptStringEncode keeps quotes or backslashes in the value from breaking
                ' the single-quoted script string.
                RunScript("$('#txtPatientID').val('" & System.Web.HttpUtility.JavaScriptStringEncode(txtPatientID.Value) & "');")
            End If
            ' The Boolean from LoadData is not checked here; each failing path in LoadData
            ' registers its own warning script.
            LoadData()

            rptProcedureView.DataSource = Nothing
            rptProcedureView.DataBind()
            RunScript("dateload();adjustHeight();", True)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the procedure lines of one package: the bill number, patient ID, name and salutation
    ''' come from hidden fields posted with the request, and hidbmcslno identifies the chosen
    ''' package row.
    ''' </summary>
    Protected Sub btnDetailView_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetailView.ServerClick
        Try
            Dim billBLL As New Cylaza.Mediware.CAS.Domain.BillingBLL, headerDt As DataTable, strHeader As New Text.StringBuilder, gen As New GenFunction
            lblBillNo.Text = hidbillno.Value
            lblid.Text = hidpatid.Value
            lblPatient.Text = hidpatname.Value
            lblsalutation.Text = hidsalutation.Value

            With rptProcedure
                ' Only the row whose hdnbmcslno equals hidbmcslno gets the Selected class; for
                ' example, with hidbmcslno "12" and rows "10", "12", "15", only the middle row is
                ' marked and the other two get an empty class.
                For iCount As Integer = 0 To rptProcedure.Items.Count - 1
                    If hidbmcslno.Value = (DirectCast(.Items(iCount).FindControl("hdnbmcslno"), HtmlInputHidden).Value) Then
                        DirectCast(rptProcedure.Items(iCount).FindControl("selectedrow"), HtmlTableRow).Attributes.Add("class", "Selected")
                    Else
                        DirectCast(rptProcedure.Items(iCount).FindControl("selectedrow"), HtmlTableRow).Attributes.Add("class", "")
                    End If
                Next
            End With

            ' Lines are fetched by the package serial number; when the result is null or empty,
            ' the view repeater is not rebound here and SetDatatable is not registered.
            headerDt = billBLL.GetProcedureDetailsByPatientID(hidbmcslno.Value)
            If headerDt IsNot Nothing AndAlso headerDt.Rows.Count > 0 Then
                rptProcedureView.DataSource = headerDt
                rptProcedureView.DataBind()
                gen.RunScript(Me, "SetDatatable();", True)
            End If

            ' A line that arrives checked from the data is already closed, so its box is disabled;
            ' hidcheckedcount ends as the number of such lines, e.g. 2 of 3 checked gives 2, and
            ' it keeps its previous value when none are checked.
            Dim CheckedCount As Integer = 0
            With rptProcedureView
                For i As Integer = 0 To rptProcedureView.Items.Count - 1
                    Dim chk As CheckBox = DirectCast(.Items(i).FindControl("chkclose"), CheckBox)
                    If chk.Checked = True Then
                        CheckedCount = CheckedCount + 1
                        hidcheckedcount.Value = CheckedCount
                        chk.Enabled = False
                    End If
                Next
            End With

            divPatientDet.Visible = True
            gen.RunScript(Me, "adjustHeight();", False)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genfun.RunScript(Me, "ShowError('Error','Failed to Load Results');", False)
        End Try
    End Sub
    ''' <summary>
    ''' Reads add/edit/delete rights for the Module query value, Qrystring and the session group
    ''' key, doubling single quotes in the module name; a query error writes an ERROR tag when
    ''' Schedules is above zero, otherwise redirects to ErrorForm with the message.
    ''' </summary>
    Private Sub CheckRights()
        ssql = " Select Nvl(Nadd,0) Word,Nvl(Nedit,0) Xls, Nvl(Ndelete,0) Print From  Webrights  Where Cmodule = '" & Replace(Request.QueryString("Module"), "'", "''") & "' and  Trim(Nsubmenu_id)  = '" & Qrystring & "' and Grp_key = " & Val(Session("grpID"))
        cdataset.Clear()
        erstring = ""
        cdataset = classobj.DatasetFill("Urights", ssql, erstring)
        If erstring <> "" Then
            If Val(Request.QueryString("Schedules")) > 0 Then
                Response.Write("<ERROR>" & erstring & "</ERROR>")
                Exit Sub
            Else
                Response.Redirect("ErrorForm.aspx?ViewString=" & erstring)
            End If
        End If
        ' HideClose=Y hides the search button first, but a rights row whose Word column is 1 makes
        ' it visible again; for example HideClose=Y with Word=1 leaves the button shown.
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
    ''' Validation runs in a fixed order: empty ID, unknown number, deceased patient, pharmacy due,
    ''' blocked patient; each check except the due returns False and stops before any package data
    ''' is loaded, and only after all pass is the header filled and rptProcedure bound.
    ''' </summary>
    Private Function LoadData() As Boolean
        Dim dttbl As New DataTable
        Dim gen As New GenFunction
        Dim regBLL As New Cylaza.Mediware.CAS.Domain.RegistrationBLL
        Dim billBLL As New Cylaza.Mediware.CAS.Domain.BillingBLL
        Dim sSearch As String = ""
        Dim hos As New Cylaza.Mediware.CAS.Core.HospitalDto
        Dim hospitalBll As New Cylaza.Mediware.CAS.Domain.HospitalBLL
        Dim criteria As New Cylaza.Mediware.CAS.Core.Criteria
        Try
            ' Binding before any DataSource is assigned in this request empties the package list,
            ' so an early return from a failed check leaves no packages from an earlier search on
            ' screen.
            rptProcedure.DataBind()

            Dim patid As String = ""
            If txtPatientID.Value = "" Then
                gen.RunScript(Me, "ShowError('Warning','Please enter patient ID');", False)
                txtPatientID.Focus()
                Return False
            Else
                patid = regBLL.CheckValidOpNumber(txtPatientID.Value)
                ' The registration lookup signals an unknown number with either the string "False"
                ' or "0"; both are treated as not found.
                If patid = "False" Or patid = "0" Then
                    gen.RunScript(Me, "ShowError('Warning','No such patient.');", False)
                    txtPatientID.Focus()
                    txtPatientID.Disabled = False
                    Return False
                End If
                Dim Death As String = ""
                Death = regBLL.CheckDeathOfPatient(txtPatientID.Value, 0)
                ' Any result other than "0" counts as a recorded death and ends the search.
                If Death <> "0" Then
                    gen.RunScript(Me, "ShowError('Warning','Patient already declared dead.');", False)
                    txtPatientID.Disabled = False
                    Return False
                End If
                Dim due As String
                due = regBLL.CheckPharmacyDuePatient(txtPatientID.Value, Session("HoCode"))
                ' A pharmacy due only raises a warning; the search carries on to the block check.
                If due <> "False" AndAlso due <> "0" Then
                    RunScript("ShowError('Warning','The patient already have a due of Rs." & due & "');")
                    txtPatientID.Focus()
                    RunScript("dateload();", True)
                End If
                Dim dtbl As New DataTable
                Dim stMsg As String = ""
                Dim dtmsg As String = ""
                dtbl = regBLL.CheckBlockPatient(txtPatientID.Value)
                ' A blocked patient with PTC_STOP "Y" stops the search until patidvalidate holds
                ' the same ID; e.g. ID "A1" with patidvalidate empty stops here, and after the
                ' clerk confirms, the repeated search sees "A1" = "A1" and continues.
                If dtbl.Rows.Count > 0 Then
                    stMsg = dtbl.Rows(0)("PtMsg").ToString()
                    dtmsg = dtbl.Rows(0)("PTC_STOP").ToString()
                    If dtmsg = "Y" AndAlso patidvalidate.Value <> txtPatientID.Value Then
                        ' The clerk answers in the browser: Yes marks this patient as confirmed and searches again.
                        RunScript("if (confirm('This patient already blocked, Do you want to continue')) { $('#patidvalidate').val($('#txtPatientID').val()); $('#btSearch').click(); }", True)
                        Return False
                    End If
                End If
            End If
            ' The same number conversion as in btSearch_ServerClick is applied again, and the
            ' converted value is written back to the browser input.
            If txtPatientID.Value.Trim.Length > 0 Then
                Dim patBLL As New Cylaza.Mediware.CAS.Domain.PatientBLL
                txtPatientID.Value = patBLL.PatientNumberConvert(txtPatientID.Value.Trim())
                RunScript("$('#txtPatientID').val('" & System.Web.HttpUtility.JavaScriptStringEncode(txtPatientID.Value) & "');")
            End If
            If txtPatientName.Value.Trim.Length > 0 Then
                sSearch = sSearch & " patient.ptc_ptname LIKE '%" & txtPatientName.Value.Trim().ToUpper().Replace("'", "") & "%'  "
            End If
            ' One call returns every package row for the patient; the first row also supplies the
            ' demographic header fields.
            dttbl = billBLL.GetPackageDetailsByPatientID(txtPatientID.Value)
            If dttbl IsNot Nothing AndAlso dttbl.Rows.Count > 0 Then
                txtTitle.Value = dttbl.Rows(0).Item("SAC_ALIAS").ToString()
                txtPatientName.Value = dttbl.Rows(0).Item("ptc_ptname").ToString()
                txtDate.Value = dttbl.Rows(0)("ptd_dob").ToString()
                ' Sex codes map M, F and T to words; any other value, including an empty one,
                ' shows as Others.
                If dttbl.Rows(0)("ptc_sex").ToString() = "M" Then
                    txtSex.Value = "Male"
                ElseIf dttbl.Rows(0)("ptc_sex").ToString() = "F" Then
                    txtSex.Value = "Female"
                ElseIf dttbl.Rows(0)("ptc_sex").ToString() = "T" Then
                    txtSex.Value = "Transgender"
                Else
                    txtSex.Value = "Others"
                End If
                txtYear.Value = dttbl.Rows(0)("ptn_yearage").ToString()
                txtMonth.Value = dttbl.Rows(0)("ptn_monthage").ToString()
                txtDays.Value = dttbl.Rows(0)("ptn_dayage").ToString()
                gen.RunScript(Me, "$('#divDrugScheduleResult').attr('src','');", True)
                rptProcedure.DataSource = dttbl
                rptProcedure.DataBind()
                ' Each bound row's net amount label is reformatted to the hospital's decimal
                ' setting, which is fetched on every pass; for example, a setting of 2 shows 1500
                ' with two digits after the decimal separator.
                For i As Integer = 0 To rptProcedure.Items.Count - 1
                    hos = hospitalBll.Retrieve(criteria).ElementAtOrDefault(0)
                    Dim HosPrecision As Decimal
                    HosPrecision = Convert.ToDecimal(hos.HospitalDecimal)
                    DirectCast(rptProcedure.Items(i).FindControl("bmn_netamt"), Label).Text = FormatNumber(DirectCast(rptProcedure.Items(i).FindControl("bmn_netamt"), Label).Text, Convert.ToInt32(HosPrecision))
                Next
            Else
                ' The empty or null result is still bound so the list is cleared before the "No
                ' records found" warning.
                rptProcedure.DataSource = dttbl
                rptProcedure.DataBind()
                RunScript("ShowError('Warning','No records found');", False)
                txtPatientID.Focus()
                gen.RunScript(Me, "$('#divDrugScheduleResult').attr('src','');", True)
                RunScript("dateload();", True)
                Return False
            End If
            RunScript("dateload();", True)
            rptProcedure.Focus()
        Catch ex As Exception
            gen.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Load Results');", False)
            RunScript("dateload();", True)
            Return False
        Finally
            RunScript("$('#divPatientDet').hide();", True)
        End Try
    End Function
    ''' <summary>
    ''' Builds one update record per view row that is checked and still shows Pending, all tied to
    ''' the selected package in hidbmcslno; returns the billing layer's result, or False when no row
    ''' qualifies or an exception is caught.
    ''' </summary>
    Private Function SavePackageCloseEntry() As Boolean
        Try
            Dim packUpdate As New List(Of Cylaza.Mediware.CAS.Core.PackageUpdateDto)
            Dim closeBLL As New Cylaza.Mediware.CAS.Domain.BillingBLL
            With rptProcedureView
                For l As Integer = 0 To rptProcedureView.Items.Count - 1
                    Dim packDto As New Cylaza.Mediware.CAS.Core.PackageUpdateDto, strChecked As String, lblStatus As Label
                    ' Checked is a Boolean that VB converts to the string "True" or "False", which
                    ' is why the test below compares against "True"; the non-short-circuit And
                    ' evaluates both sides.
                    strChecked = DirectCast(rptProcedureView.Items(l).FindControl("chkclose"), CheckBox).Checked
                    lblStatus = DirectCast(rptProcedureView.Items(l).FindControl("lblSlno"), Label)
                    If strChecked = "True" And lblStatus.Text = "Pending" Then
                        Dim hidbmccount As String, hidpdcode As String
                        hidbmccount = DirectCast(rptProcedureView.Items(l).FindControl("hidbmccount"), HiddenField).Value
                        hidpdcode = DirectCast(rptProcedureView.Items(l).FindControl("hidpdcode"), HiddenField).Value
                        packDto.bmcpk_bmcslno = hidbmcslno.Value
                        packDto.bmccount = hidbmccount
                        packDto.pdcode = hidpdcode
                        ' The patient number comes from lblid, which btnDetailView_ServerClick
                        ' filled, so closing works from the lines of the package last opened.
                        packDto.pt_no = lblid.Text.Trim
                        ' Y and U are the status codes written for billing and for the package
                        ' when a procedure is closed.
                        packDto.pkcstatusforbilling = "Y"
                        packDto.pkcstatusforpackage = "U"
                        packDto.MhCode = Session("HoCode")
                        packDto.IP = _genfun.GetClientIPAddress()
                        packDto.CLOSEDUSCODE = Session("UserCode")
                        ' hh is a 12-hour hour and tt the AM/PM designator, so a close at 14:05:09
                        ' is stored with the time part 02:05:09 PM.
                        packDto.CLOSEDDATE = DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt")
                        packUpdate.Add(packDto)
                    End If
                Next
            End With

            If packUpdate.Count > 0 Then
                Return closeBLL.SavePackageUpdateEntry(packUpdate)
            End If
            Return False
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' When addScriptTag is True the script is wrapped in a document-ready handler; the key joins
    ''' the current second with a random fraction from Rnd so that several blocks registered in one
    ''' request get distinct keys, since ScriptManager registers a given type and key only once.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If (addScriptTag) Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' Save flow: require a patient ID, count checked Pending rows and checked Completed rows,
    ''' refuse when every row is already Completed or none is Pending, then save and reload the
    ''' lines.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Try
            If txtPatientID.Value.Trim() = "" Then
                _genfun.RunScript(Me, "ShowError('Warning' , 'Please enter patient ID')", False)
                _genfun.RunScript(Me, "SetDatatable();", True)
                Exit Sub
            End If
            Dim chkclosecount As Integer = 0, count As Integer = 0
            With rptProcedureView
                For l As Integer = 0 To rptProcedureView.Items.Count - 1
                    Dim strChecked As String, lblStatus As Label
                    strChecked = DirectCast(rptProcedureView.Items(l).FindControl("chkclose"), CheckBox).Checked
                    lblStatus = DirectCast(rptProcedureView.Items(l).FindControl("lblSlno"), Label)
                    If strChecked = "True" And lblStatus.Text = "Pending" Then
                        chkclosecount = chkclosecount + 1
                    End If
                    If strChecked = "True" And lblStatus.Text = "Completed" Then
                        count = count + 1
                    End If
                Next
                ' For example, 3 rows all checked and Completed gives count 3 = 3 and "Already
                ' verified"; 3 rows with one Pending checked passes on to the save.
                If rptProcedureView.Items.Count > 0 Then
                    If count = rptProcedureView.Items.Count Then
                        _genfun.RunScript(Me, "ShowError('Warning','Already verified')", False)
                        _genfun.RunScript(Me, "SetDatatable();", False)
                        Exit Sub
                    End If
                End If
            End With
            ' With no Pending row checked there is nothing for SavePackageCloseEntry to send, so
            ' the save is refused with a warning.
            If chkclosecount = 0 Then
                _genfun.RunScript(Me, "ShowError('Warning',' Please select any procedure')", False)
                _genfun.RunScript(Me, "SetDatatable();", False)
                Exit Sub
            End If
            If SavePackageCloseEntry() Then
                _genfun.RunScript(Me, "ShowError('Info','Data saved successfully')", False)
                ' Reusing the detail handler rebinds the lines from the database, so newly closed
                ' rows come back checked and disabled, and the panel is made visible again.
                btnDetailView_ServerClick(sender, e)
            Else
                _genfun.RunScript(Me, "ShowError('Error','Data cannot be saved')", False)
                _genfun.RunScript(Me, "SetDatatable();", False)
            End If
            RunScript("dateload();adjustHeight();", True)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the patient inputs, the hidden selection fields and both repeaters; binding Nothing
    ''' empties each repeater.
    ''' </summary>
    Protected Sub btnclear_ServerClick(sender As Object, e As EventArgs) Handles btnClear.ServerClick
        Try
            txtPatientID.Value = ""
            txtPatientName.Value = ""
            txtTitle.Value = ""
            txtSex.Value = ""
            txtDate.Value = ""
            txtYear.Value = ""
            txtMonth.Value = ""
            txtDays.Value = ""
            txtDate.Value = ""
            _genfun.RunScript(Me, "$('#divItemSelection').text('');", False)
            divPatientDet.Visible = False
            txtPatientID.Focus()
            hidbillno.Value = ""
            hidbmcslno.Value = ""
            hidpatid.Value = ""
            hidpatname.Value = ""
            hidsalutation.Value = ""
            rptProcedure.DataSource = Nothing
            rptProcedure.DataBind()
            rptProcedureView.DataSource = Nothing
            rptProcedureView.DataBind()
            _genfun.RunScript(Me, "adjustHeight();", False)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
