Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL
        ''' <summary>
        ''' Reads the hospital settings from the database.
        ''' </summary>
        Public Function GetHospitalSettings() As HospitalSettingsDto
            ' With no settings row ExecuteScalar returns Nothing, and Convert.ToString turns that,
            ' or a null HS_HMSPATH, into an empty string, so HmsPath is never Nothing.
            Using con = OpenConnection(), cmd As New SqliteCommand("SELECT HS_HMSPATH FROM HOSPITAL_SETTINGS LIMIT 1", con)
                Return New HospitalSettingsDto With {.HmsPath = Convert.ToString(cmd.ExecuteScalar())}
            End Using
        End Function
    End Class
End Namespace
