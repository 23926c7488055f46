Namespace Cylaza.Mediware.CAS.Domain

    Public Class OPBillBLL

        ''' <summary>
        ''' "Y" when a patient search warns of a pharmacy due, from the settings row.
        ''' </summary>
        Public ReadOnly Property DueAlertParameter As String
            Get
                Return New SettingsBLL().GetHospitalSettings().DueAlert
            End Get
        End Property

    End Class

End Namespace
