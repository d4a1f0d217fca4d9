' The page's jobs and the branches they rest on, driven over HTTP against the started site.
Public Class PackagePageTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test starts from freshly seeded rows; clearing
    ''' first removes rows left by a run that never reached Dispose.
    ''' </summary>
    Public Sub New()
        TestData.Run(TestData.Clear)
        TestData.Run(TestData.Seed, TestData.BirthDate)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TestData.Run(TestData.Clear)
    End Sub

    ''' <summary>
    ''' Each search signs in anew and posts btSearch with the given text in the patient box.
    ''' </summary>
    Private Function Search(ByVal patientNumber As String) As PageSession
        Dim s As PageSession = PageSession.SignedIn()
        s.PostBack("__EVENTTARGET", "btSearch", "txtPatientID", patientNumber)
        Return s
    End Function

    ' What a click on the package row does: its hidden values into the page's, then btnDetailView.
    Private Function OpenPackage(ByVal billNo As String) As PageSession
        Dim s As PageSession = Search("TS00000001")
        ' The row index is found by matching a bill number among the hdnbmno inputs; the other
        ' hidden values are read at the same index.
        Dim row As Integer = s.Inputs("hdnbmno").FindIndex(Function(tag) PageSession.Attribute(tag, "value") = billNo)
        Dim rowValue = Function(name As String) PageSession.Attribute(s.Inputs(name)(row), "value")
        s.PostBack("__EVENTTARGET", "btnDetailView", "hidbmcslno", rowValue("hdnbmcslno"), "hidbillno", billNo,
                   "hidpatid", rowValue("hdnPatientNo"), "hidpatname", rowValue("hdnPatName"), "hidsalutation", rowValue("hdnalias"))
        Return s
    End Function

    Private Function ProcedureBoxes(ByVal s As PageSession) As List(Of String)
        Return s.Inputs("chkclose")
    End Function

    ''' <summary>
    ''' Each ticked row adds its checkbox name with "on". Unticked boxes are left out, because
    ''' PostBack never sends checkboxes by itself.
    ''' </summary>
    Private Function SaveTicking(ByVal s As PageSession, ByVal ParamArray rows() As Integer) As String
        Dim fields As New List(Of String) From {"btSave", "Save [Alt+S]"}
        For Each row As Integer In rows
            fields.AddRange({PageSession.Attribute(ProcedureBoxes(s)(row), "name"), "on"})
        Next
        Return s.PostBack(fields.ToArray())
    End Function

    Private Function Status(ByVal count As Integer) As Data.DataRow
        Return TestData.Query("SELECT * FROM billprocedure WHERE bmc_slno = 900001 AND bmc_cnt = @p0", count).Rows(0)
    End Function

    <Fact>
    Public Sub UnsignedRequestsGoToSignInAndRunNoJob()
        ' The signed-in session only supplies a genuine form for the stranger to post.
        Dim signedIn As PageSession = PageSession.SignedIn()
        Dim stranger As New PageSession
        stranger.Open(PageSession.PageUrl)
        Assert.Equal("/Login.aspx?ReturnUrl=%2fIP%2fIPPackageDetails.aspx", stranger.Location)
        ' Even with a valid form copied in, the unsigned post must redirect and show none of the
        ' patient's data.
        stranger.Html = signedIn.Html
        stranger.PostBack("__EVENTTARGET", "btSearch", "txtPatientID", "TS00000001")
        Assert.StartsWith("/Login.aspx", stranger.Location)
        Assert.DoesNotContain("TEST PATIENT ONE", stranger.Html)
        Assert.Contains("name=""UserCode""", stranger.Open(stranger.Location))
    End Sub

    <Fact>
    Public Sub OpenShowsTheWholePageAndTakesPatientNumberFromQuery()
        Dim s As PageSession = PageSession.SignedIn()
        Assert.Null(s.Location)
        Assert.StartsWith("<!DOCTYPE html>", s.Html)
        For Each text As String In {"<title>Package Verification</title>", "jquery-1.10.2.min.js", "function ShowError(", "function SetDatatable(", "</head>",
                                    ">Patient ID</td>", ">Name</td>", ">Sex</td>", ">Date of birth</td>", ">Age</td>", "id=""DivRightCloseButton""", "</html>"}
            Assert.Contains(text, s.Html)
        Next
        Assert.Contains("jQuery v1.10.2", s.Open("/Scripts/jquery-1.10.2.min.js"))
        s.Open(PageSession.PageUrl & "?PT_NO=TS00000001")
        Assert.Equal("TS00000001", s.Value("txtPatientID"))
        Assert.Contains("$('#DivRightCloseButton').hide();", s.Html)
    End Sub

    <Fact>
    Public Sub SearchFillsThePatientAndListsPackagesWithAmountsAndStatus()
        ' " ts1 " is trimmed and upper-cased to TS1; its digits are then padded to 10 - 2 = 8,
        ' giving TS00000001.
        Dim s As PageSession = Search(" ts1 ")
        Assert.Equal("TS00000001", s.Value("txtPatientID"))
        Assert.Equal("Mr.", s.Value("txtTitle"))
        Assert.Equal("TEST PATIENT ONE", s.Value("txtPatientName"))
        Assert.Equal(TestData.BirthDate.ToString("dd/MM/yyyy"), s.Value("txtDate"))
        Assert.Equal("Male", s.Value("txtSex"))
        ' BirthDate is 30 years, 2 months and 5 days back, so the page shows 30 and 2.
        Assert.Equal("30", s.Value("txtYear"))
        Assert.Equal("2", s.Value("txtMonth"))
        ' Stepping back by days, then months, then years need not come out as exactly 5 days under
        ' the SQL count, hence the range.
        Assert.InRange(CInt(s.Value("txtDays")), 5, 8)
        Assert.Equal({"TSB1", "TSB2"}, s.Inputs("hdnbmno").Select(Function(tag) PageSession.Attribute(tag, "value")))
        Assert.Contains(">4,500.000</span>", s.Html)
        Assert.Contains(">1,200.500</span>", s.Html)
        ' TSB1 has two procedures still 'P', so its count is nonzero (Pending); TSB2 has only a
        ' 'U' procedure, so its count is 0 (Completed).
        Assert.Matches("(?s)TEST CARDIAC PACKAGE.*class=""spanclass"">Pending<.*TEST SCAN PACKAGE.*class=""spanclass1"">Completed<", s.Html)
    End Sub

    <Fact>
    Public Sub SearchRefusesMissingUnknownDeadAndPackagelessPatients()
        Assert.Contains("ShowError('Warning','Please enter patient ID');", Search("").Html)
        ' An unknown number and a dead patient are stopped before any listing.
        Assert.Contains("ShowError('Warning','No such patient.');", Search("TS99999999").Html)
        Assert.Contains("ShowError('Warning','Patient already declared dead.');", Search("TS00000002").Html)
        ' TS00000003 exists but has no bills.
        Dim s As PageSession = Search("TS00000003")
        Assert.Contains("ShowError('Warning','No records found');", s.Html)
        Assert.Empty(s.Inputs("hdnbmno"))
    End Sub

    <Fact>
    Public Sub SearchWarnsOfPharmacyDueAndStillListsPackages()
        ' Only the due at 0TS, the signed-in hospital, is summed: the page reports 150.50 and
        ' leaves out the 99 due elsewhere.
        TestData.Run("INSERT INTO pharmacydue VALUES ('TS00000001', '0TS', 150.50), ('TS00000001', 'OTHER', 99)")
        Dim s As PageSession = Search("TS00000001")
        Assert.Contains("ShowError('Warning','The patient already have a due of Rs.150.50');", s.Html)
        ' The due warning does not stop the listing of both bills.
        Assert.Equal(2, s.Inputs("hdnbmno").Count)
    End Sub

    <Fact>
    Public Sub SearchOfBlockedPatientAsksFirstAndListsPackagesOnceConfirmed()
        TestData.Run("INSERT INTO patientblock VALUES ('TS00000001', 'Y', 'Unpaid bills')")
        Dim s As PageSession = Search("TS00000001")
        Assert.Contains("if (confirm('This patient already blocked, Do you want to continue'))", s.Html)
        ' Until the user confirms, no packages are listed.
        Assert.Empty(s.Inputs("hdnbmno"))
        ' What Yes does in the browser: the patient number into patidvalidate, then btSearch again.
        s.PostBack("__EVENTTARGET", "btSearch", "patidvalidate", "TS00000001")
        Assert.DoesNotContain("confirm(", s.Html)
        Assert.Equal(2, s.Inputs("hdnbmno").Count)
    End Sub

    <Fact>
    Public Sub DetailViewShowsTheLineAndItsProcedures()
        Dim s As PageSession = OpenPackage("TSB1")
        Assert.Equal("TSB1", s.LabelText("lblBillNo"))
        Assert.Equal("TS00000001", s.LabelText("lblid"))
        Assert.Equal("Mr.", s.LabelText("lblsalutation"))
        Assert.Equal("TEST PATIENT ONE", s.LabelText("lblPatient"))
        ' The doctor's name, with its prefix, appears after the first procedure; the procedures
        ' follow in bmc_cnt order.
        Assert.Matches("(?s)TEST ECG.*Dr .TEST DOCTOR.*TEST X-RAY.*TEST SCAN", s.Html)
        Dim boxes As List(Of String) = ProcedureBoxes(s)
        ' Only the third procedure is 'U', so only its box is ticked and locked.
        Assert.Equal({False, False, True}, boxes.Select(Function(tag) tag.Contains("checked=")))
        Assert.Equal({False, False, True}, boxes.Select(Function(tag) tag.Contains("disabled=")))
    End Sub

    <Fact>
    Public Sub VerifyStoresTheTickedProcedureForTheSignedInUser()
        Dim s As PageSession = OpenPackage("TSB1")
        ' Ticking the first box saves bmc_cnt 1 with the signed-in user and hospital taken from
        ' the session.
        Assert.Contains("ShowError('Info','Data saved successfully')", SaveTicking(s, 0))
        Dim saved As Data.DataRow = Status(1)
        Assert.Equal({"U", "Y", "TESTER", "0TS"}, {saved("pkc_status"), saved("pkc_billstatus"), saved("closed_uscode"), saved("mh_code")})
        Assert.Equal(Today, CDate(saved("closed_date")).Date)
        ' The unticked second procedure keeps its 'P'.
        Assert.Equal("P", Status(2)("pkc_status"))
        ' The reply re-lists the procedures, with the saved one now ticked.
        Assert.Equal({True, False, True}, ProcedureBoxes(s).Select(Function(tag) tag.Contains("checked=")))
    End Sub

    <Fact>
    Public Sub SaveRefusesMissingPatientNoTickAndVerifiedLine()
        Dim s As PageSession = OpenPackage("TSB1")
        Dim box As String = PageSession.Attribute(ProcedureBoxes(s)(0), "name")
        ' A blank patient box is refused even though a procedure is ticked.
        Assert.Contains("ShowError('Warning' , 'Please enter patient ID')", s.PostBack("btSave", "Save [Alt+S]", "txtPatientID", "", box, "on"))
        Assert.Contains("ShowError('Warning',' Please select any procedure')", SaveTicking(OpenPackage("TSB1")))
        ' Every procedure of TSB2 is already 'U'.
        Assert.Contains("ShowError('Warning','Already verified')", SaveTicking(OpenPackage("TSB2")))
        ' None of the refused saves changed the first procedure.
        Assert.Equal("P", Status(1)("pkc_status"))
    End Sub

    <Fact>
    Public Sub SaveKeepsNothingWhenAnEntryFindsNoRow()
        Dim s As PageSession = OpenPackage("TSB1")
        ' Deleted after the page loaded, so the form still offers the second box while its row is
        ' gone.
        TestData.Run("DELETE FROM billprocedure WHERE bmc_slno = 900001 AND bmc_cnt = 2")
        ' The first update succeeds and the second matches no row; the rollback must undo the
        ' first.
        Assert.Contains("ShowError('Error','Data cannot be saved')", SaveTicking(s, 0, 1))
        Assert.Equal("P", Status(1)("pkc_status"))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndBothLists()
        Dim s As PageSession = OpenPackage("TSB1")
        s.PostBack("__EVENTTARGET", "btnClear")
        For Each box As String In {"txtPatientID", "txtTitle", "txtPatientName", "txtSex", "txtDate", "txtYear", "txtMonth", "txtDays", "hidbmcslno", "hidbillno"}
            ' Value returns Nothing for an input without a value attribute, so that case counts as
            ' empty.
            Assert.Equal("", If(s.Value(box), ""))
        Next
        Assert.Empty(s.Inputs("hdnbmno"))
        Assert.Empty(ProcedureBoxes(s))
    End Sub
End Class
