Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' The program's settings row: DueAlert is "Y" when a search warns of a pharmacy due.
    ''' </summary>
    Public Class HospitalSettingsDto
        Public Property DueAlert As String
    End Class

End Namespace
