Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' SettingsBLL fills HospitalDecimal from HSN_DECIMAL and WebImagePath from HSC_WEBIMAGEPATH.
    ''' </summary>
    Public Class HospitalSettingsDto
        Public Property HospitalDecimal As Integer
        Public Property WebImagePath As String
    End Class
End Namespace
