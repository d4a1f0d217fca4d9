Namespace Cylaza.Mediware.CAS.Domain
    Public Class RegistrationBLL
        Private classobj As New ClassDbFunctions

        ''' <summary>
        ''' Three outcomes as text: the stored pt_no when the patient exists, "0" when not, and
        ''' "False" when the query failed.
        ''' </summary>
        Public Function CheckValidOpNumber(ByVal patientNumber As String) As String
            Dim erString As String = ""
            Dim dt As DataTable = classobj.DatasetFill("patient", "SELECT pt_no FROM patient WHERE pt_no = @p0", erString, patientNumber).Tables(0)
            If erString <> "" Then
                Return "False"
            End If
            Return If(dt.Rows.Count > 0, dt.Rows(0)("pt_no").ToString(), "0")
        End Function

        ''' <summary>
        ''' erString is not checked here, so a failed query reports "0", the same as a living
        ''' patient.
        ''' </summary>
        Public Function CheckDeathOfPatient(ByVal patientNumber As String, ByVal mode As Integer) As String
            Dim erString As String = ""
            Dim dt As DataTable = classobj.DatasetFill("patient", "SELECT pt_no FROM patient WHERE pt_no = @p0 AND ptc_dead = 'Y'", erString, patientNumber).Tables(0)
            Return If(dt.Rows.Count > 0, "1", "0")
        End Function

        Public Function CheckPharmacyDuePatient(ByVal patientNumber As String, ByVal hospitalCode As String) As String
            Dim erString As String = ""
            ' SUM without GROUP BY always yields exactly one row, which is NULL when the patient
            ' has no due at this hospital.
            Dim dt As DataTable = classobj.DatasetFill("due", "SELECT SUM(pdn_dueamt) AS due FROM pharmacydue WHERE pt_no = @p0 AND mh_code = @p1", erString, patientNumber, hospitalCode).Tables(0)
            If erString <> "" Then
                Return "False"
            End If
            ' A NULL or zero total gives "0"; otherwise the amount is returned as text, e.g.
            ' "150.50".
            If IsDBNull(dt.Rows(0)("due")) OrElse dt.Rows(0)("due") = 0 Then
                Return "0"
            End If
            Return dt.Rows(0)("due").ToString()
        End Function

        Public Function CheckBlockPatient(ByVal patientNumber As String) As DataTable
            Dim erString As String = ""
            ' LIMIT 1 gives at most one row; an empty table means no block row or a failed query.
            Return classobj.DatasetFill("block", "SELECT ptc_msg AS PtMsg, ptc_stop AS PTC_STOP FROM patientblock WHERE pt_no = @p0 LIMIT 1", erString, patientNumber).Tables(0)
        End Function
    End Class
End Namespace
