Namespace Cylaza.Mediware.CAS.Domain
    Public Class BillingBLL
        Private classobj As New ClassDbFunctions

        ' One row per package line billed to the patient; status is the count of its procedures still pending.
        Public Function GetPackageDetailsByPatientID(ByVal patientNumber As String) As DataTable
            ' erString is not read, so a failed query and a patient without packages both come
            ' back as an empty table.
            Dim erString As String = ""
            ' The age columns split the time since birth. For a birth on 15 Jan 2000 and today 20
            ' Mar 2030: whole years give 30; whole months give 362, and 362 mod 12 gives 2; days
            ' run from 15 Mar 2030 (birth plus 362 months) to today, giving 5. A status of 0 means
            ' every procedure on the line is 'U'.
            Return classobj.DatasetFill("package",
                "SELECT p.sac_alias AS SAC_ALIAS, p.ptc_ptname, DATE_FORMAT(p.ptd_dob, '%d/%m/%Y') AS ptd_dob, p.ptc_sex," &
                " TIMESTAMPDIFF(YEAR, p.ptd_dob, CURDATE()) AS ptn_yearage, TIMESTAMPDIFF(MONTH, p.ptd_dob, CURDATE()) % 12 AS ptn_monthage," &
                " DATEDIFF(CURDATE(), p.ptd_dob + INTERVAL TIMESTAMPDIFF(MONTH, p.ptd_dob, CURDATE()) MONTH) AS ptn_dayage," &
                " p.pt_no, bm.bm_no, DATE_FORMAT(bm.bmd_date, '%d/%m/%Y') AS bmd_date, pk.pkc_desc, bc.bmn_netamt, bc.bmc_slno," &
                " (SELECT COUNT(*) FROM billprocedure bp WHERE bp.bmc_slno = bc.bmc_slno AND bp.pkc_status <> 'U') AS status" &
                " FROM patient p JOIN billmast bm ON bm.pt_no = p.pt_no JOIN billpackage bc ON bc.bm_no = bm.bm_no" &
                " JOIN package pk ON pk.pkc_code = bc.pkc_code WHERE p.pt_no = @p0 ORDER BY bm.bmd_date, bc.bmc_slno", erString, patientNumber).Tables(0)
        End Function

        ''' <summary>
        ''' Takes a package line's bmc_slno, not a patient number. The LEFT JOIN keeps procedures
        ''' that have no doctor, with DOC_NAME as ''. Dates come back as dd/MM/yyyy text, or '' when
        ''' unset.
        ''' </summary>
        Public Function GetProcedureDetailsByPatientID(ByVal bmcSlno As String) As DataTable
            Dim erString As String = ""
            Return classobj.DatasetFill("procedure",
                "SELECT pr.pdc_desc AS PDC_DESC, bp.pd_code AS PD_CODE, IFNULL(d.doc_name, '') AS DOC_NAME," &
                " IFNULL(DATE_FORMAT(bp.pkd_schdate, '%d/%m/%Y'), '') AS PKD_SCHDATE, IFNULL(DATE_FORMAT(bp.closed_date, '%d/%m/%Y'), '') AS PKD_APPROVEDDT," &
                " bp.pkc_status AS PKC_STATUS, bp.bmc_cnt, bp.bmc_slno FROM billprocedure bp JOIN procedures pr ON pr.pd_code = bp.pd_code" &
                " LEFT JOIN doctor d ON d.doc_code = bp.doc_code WHERE bp.bmc_slno = @p0 ORDER BY bp.bmc_cnt", erString, bmcSlno).Tables(0)
        End Function

        ' Marks each procedure verified in one transaction; keeps nothing unless every entry finds its row.
        Public Function SavePackageUpdateEntry(ByVal entries As List(Of Core.PackageUpdateDto)) As Boolean
            ' All updates share one connection and transaction, so a later failure undoes earlier
            ' entries.
            Using con As New MySqlConnection(ClassDbFunctions.ConnectionString)
                con.Open()
                Using trans As MySqlTransaction = con.BeginTransaction()
                    For Each entry As Core.PackageUpdateDto In entries
                        ' Joining billmast lets the pt_no test tie each procedure to the patient.
                        ' A row that matches on slno, count and code but belongs to another
                        ' patient updates nothing.
                        Using cmd As New MySqlCommand("UPDATE billprocedure bp JOIN billpackage bc ON bc.bmc_slno = bp.bmc_slno JOIN billmast bm ON bm.bm_no = bc.bm_no" &
                            " SET bp.pkc_status = @status, bp.pkc_billstatus = @billstatus, bp.closed_uscode = @user, bp.closed_date = @date, bp.closed_ip = @ip, bp.mh_code = @hospital" &
                            " WHERE bp.bmc_slno = @slno AND bp.bmc_cnt = @cnt AND bp.pd_code = @pdcode AND bm.pt_no = @ptno", con, trans)
                            cmd.Parameters.AddWithValue("@status", entry.pkcstatusforpackage)
                            cmd.Parameters.AddWithValue("@billstatus", entry.pkcstatusforbilling)
                            cmd.Parameters.AddWithValue("@user", entry.CLOSEDUSCODE)
                            ' hh with tt reads a 12-hour clock. A parse failure throws out of the
                            ' Using blocks, and disposing the uncommitted transaction rolls it
                            ' back.
                            cmd.Parameters.AddWithValue("@date", Date.ParseExact(entry.CLOSEDDATE, "dd/MM/yyyy hh:mm:ss tt", Globalization.CultureInfo.CurrentCulture))
                            cmd.Parameters.AddWithValue("@ip", entry.IP)
                            cmd.Parameters.AddWithValue("@hospital", entry.MhCode)
                            cmd.Parameters.AddWithValue("@slno", entry.bmcpk_bmcslno)
                            cmd.Parameters.AddWithValue("@cnt", entry.bmccount)
                            cmd.Parameters.AddWithValue("@pdcode", entry.pdcode)
                            cmd.Parameters.AddWithValue("@ptno", entry.pt_no)
                            ' Zero rows reported counts as a missing entry: the rollback discards
                            ' every update made so far in this call.
                            If cmd.ExecuteNonQuery() = 0 Then
                                trans.Rollback()
                                Return False
                            End If
                        End Using
                    Next
                    ' Reached only after every entry has updated a row. An empty list commits
                    ' nothing and still returns True.
                    trans.Commit()
                End Using
            End Using
            Return True
        End Function
    End Class
End Namespace
