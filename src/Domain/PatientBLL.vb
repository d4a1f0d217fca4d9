Namespace Cylaza.Mediware.CAS.Domain
    Public Class PatientBLL
        ' The stored form of a patient number: upper case, the digits after the letter prefix padded with zeros to 10 characters.
        Public Function PatientNumberConvert(ByVal patientNumber As String) As String
            Dim number As String = patientNumber.Trim().ToUpper()
            Dim prefix As String = New String(number.TakeWhile(AddressOf Char.IsLetter).ToArray())
            Dim digits As String = number.Substring(prefix.Length)
            If digits.Length = 0 OrElse number.Length >= 10 Then
                Return number
            End If
            Return prefix & digits.PadLeft(10 - prefix.Length, "0"c)
        End Function
    End Class
End Namespace
