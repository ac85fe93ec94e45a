Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The hospital settings that the pages read.
    ''' </summary>
    Public Class HospitalSettingsDto
        ''' <summary>The hospital system's address, where its reports are served.</summary>
        Public Property HmsPath As String
    End Class
End Namespace
