Namespace Cylaza.Sysatro.CAS.Core
    Public Class PatientBLL
        ' Patient numbers are stored in capitals.
        Public Function PatientNumberConvert(ByVal number As String) As String
            Return number.Trim().ToUpperInvariant()
        End Function
    End Class
End Namespace
