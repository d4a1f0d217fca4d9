' Rows the tests put into the site's database (read from src/web.config), all under TS / 0TS codes.
Public Module TestData
    ''' <summary>
    ''' Reads the add element named hospital from src/web.config, two folders above the test
    ''' binaries, so the tests use the same database as the site.
    ''' </summary>
    Private ReadOnly ConnectionString As String = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "src", "web.config")).Descendants("add").First(Function(e) e.@name = "hospital").@connectionString

    Public Const Seed As String =
        "INSERT INTO hospital VALUES ('0TS', 'Test Hospital', 3);" &
        "INSERT INTO patient VALUES ('TS00000001', 'Mr.', 'TEST PATIENT ONE', @p0, 'M', 'N'), ('TS00000002', 'Mrs.', 'TEST PATIENT TWO', '1950-03-01', 'F', 'Y'), ('TS00000003', 'Ms.', 'TEST PATIENT THREE', '2000-07-09', 'F', 'N');" &
        "INSERT INTO doctor VALUES ('TSD1', 'TEST DOCTOR');" &
        "INSERT INTO procedures VALUES ('TSP1', 'TEST ECG'), ('TSP2', 'TEST X-RAY'), ('TSP3', 'TEST SCAN');" &
        "INSERT INTO package VALUES ('TSK1', 'TEST CARDIAC PACKAGE'), ('TSK2', 'TEST SCAN PACKAGE');" &
        "INSERT INTO billmast VALUES ('TSB1', 'TS00000001', '0TS', '2026-01-10'), ('TSB2', 'TS00000001', '0TS', '2026-01-11');" &
        "INSERT INTO billpackage VALUES (900001, 'TSB1', 'TSK1', 4500), (900002, 'TSB2', 'TSK2', 1200.5);" &
        "INSERT INTO billprocedure (bmc_slno, bmc_cnt, pd_code, doc_code, pkc_status) VALUES (900001, 1, 'TSP1', 'TSD1', 'P'), (900001, 2, 'TSP2', 'TSD1', 'P'), (900001, 3, 'TSP3', 'TSD1', 'U'), (900002, 1, 'TSP3', 'TSD1', 'U');"

    ''' <summary>
    ''' Child tables are emptied before their parents, the reverse of the seed's order. Every filter
    ''' matches only the TS, TSB, 900001/900002 and 0TS codes the seed uses.
    ''' </summary>
    Public Const Clear As String =
        "DELETE FROM billprocedure WHERE bmc_slno IN (900001, 900002); DELETE FROM billpackage WHERE bm_no LIKE 'TSB%'; DELETE FROM billmast WHERE bm_no LIKE 'TSB%';" &
        "DELETE FROM patient WHERE pt_no LIKE 'TS%'; DELETE FROM patientblock WHERE pt_no LIKE 'TS%'; DELETE FROM pharmacydue WHERE pt_no LIKE 'TS%';" &
        "DELETE FROM doctor WHERE doc_code LIKE 'TS%'; DELETE FROM procedures WHERE pd_code LIKE 'TS%'; DELETE FROM package WHERE pkc_code LIKE 'TS%'; DELETE FROM hospital WHERE mh_code = '0TS';"

    ' Patient one is 30 years, 2 months and at least 5 days old today.
    Public ReadOnly BirthDate As Date = Today.AddDays(-5).AddMonths(-2).AddYears(-30)

    ''' <summary>
    ''' Same as Query, with the result table discarded.
    ''' </summary>
    Public Sub Run(ByVal sql As String, ByVal ParamArray values() As Object)
        Query(sql, values)
    End Sub

    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As Data.DataTable
        ' One command can carry several semicolon-separated statements; statements that return no
        ' rows leave the table empty.
        Using con As New MySqlConnection(ConnectionString), cmd As New MySqlCommand(sql, con), adapter As New MySqlDataAdapter(cmd)
            For i As Integer = 0 To values.Length - 1
                ' Parameters take the same @p0, @p1 names that DatasetFill uses.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New Data.DataTable
            adapter.Fill(table)
            Return table
        End Using
    End Function
End Module
