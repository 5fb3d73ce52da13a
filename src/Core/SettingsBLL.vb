Namespace Cylaza.Sysatro.CAS.Core
    Public Class SettingsBLL
        ' The settings of the signed-in hospital.
        Public Function GetHospitalSettings() As Domain.HospitalSettingsDto
            Dim settings As New Domain.HospitalSettingsDto
            Dim tbl As DataTable = DbHelper.GetTable("SELECT * FROM HOSPITALSETTINGS WHERE MH_CODE = @p0", HttpContext.Current.Session("HoCode"))
            ' With no settings row, the DTO keeps its defaults: HospitalDecimal 0 and WebImagePath
            ' Nothing. When rows exist, only the first is read.
            If tbl.Rows.Count > 0 Then
                ' A NULL HSN_DECIMAL makes Convert.ToInt32 throw InvalidCastException.
                settings.HospitalDecimal = Convert.ToInt32(tbl.Rows(0)("HSN_DECIMAL"))
                settings.WebImagePath = tbl.Rows(0)("HSC_WEBIMAGEPATH").ToString()
            End If
            Return settings
        End Function
    End Class
End Namespace
