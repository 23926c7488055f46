Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class SettingsBLL

        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim settings As New HospitalSettingsDto
            ' Reads the first row SQLite returns. With no row or a NULL value, Convert.ToString
            ' yields an empty string, so DueAlert is never Nothing.
            settings.DueAlert = Convert.ToString(DataAccess.GetValue("SELECT SEC_DUEALERT FROM SETTINGS LIMIT 1"))
            Return settings
        End Function

    End Class

End Namespace
