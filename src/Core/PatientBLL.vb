Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Patient numbers.
    ''' </summary>
    Public Class PatientBLL
        ''' <summary>
        ''' The typed patient number in its full form: trimmed and in upper case; digits alone get
        ''' the prefix PatientNumberPrefix and are zero-padded to PatientNumberWidth digits
        ''' (web.config's appSettings), so "123" becomes "RD000123".
        ''' </summary>
        Public Function PatientNumberConvert(ByVal patientNumber As String) As String
            Dim number As String = patientNumber.Trim.ToUpperInvariant
            If Text.RegularExpressions.Regex.IsMatch(number, "^[0-9]+$") Then
                number = ConfigurationManager.AppSettings("PatientNumberPrefix") & number.PadLeft(CInt(ConfigurationManager.AppSettings("PatientNumberWidth")), "0"c)
            End If
            Return number
        End Function
    End Class
End Namespace
