Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Data access for inpatient admission, reading settings from the connection string named CAS.
    ''' </summary>
    Public Class IPAdmissionBLL
        ''' <summary>
        ''' Returns the OuCode of the OutletMaster row matching HoCode, or Nothing when no row
        ''' matches because ExecuteScalar then gives null.
        ''' </summary>
        Public Function GetOuCode(ByVal HoCode As String) As String
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                Dim command As New NpgsqlCommand("SELECT OuCode FROM OutletMaster WHERE HoCode = @HoCode", connection)
                command.Parameters.AddWithValue("HoCode", HoCode)
                connection.Open()
                ' When several rows share the HoCode, ExecuteScalar returns only the first row's
                ' OuCode.
                Return command.ExecuteScalar()
            End Using
        End Function
    End Class
End Namespace
