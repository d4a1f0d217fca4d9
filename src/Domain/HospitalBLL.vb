Namespace Cylaza.Mediware.CAS.Domain
    Public Class HospitalBLL
        ''' <summary>
        ''' Returns every hospital row in mh_code order; a failed query yields an empty list.
        ''' </summary>
        Public Function Retrieve(ByVal criteria As Core.Criteria) As List(Of Core.HospitalDto)
            Dim erString As String = ""
            Dim hospitals As New List(Of Core.HospitalDto)
            For Each row As DataRow In New ClassDbFunctions().DatasetFill("hospital", "SELECT mh_decimal FROM hospital ORDER BY mh_code", erString).Tables(0).Rows
                ' The cell is converted to Integer implicitly, so a DBNull in mh_decimal throws
                ' here.
                hospitals.Add(New Core.HospitalDto With {.HospitalDecimal = row("mh_decimal")})
            Next
            Return hospitals
        End Function
    End Class
End Namespace
