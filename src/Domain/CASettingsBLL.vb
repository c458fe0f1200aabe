Namespace Cylaza.Mediware.CAS.Domain
    Public Class CASettingsBLL
        ''' <summary>The triage master row of TriageCode, or every row when TriageCode is "".</summary>
        Public Function LoadTriageMaster(ByVal TriageCode As String) As DataTable
            Return FillTable("SELECT TriageDefault, Color, LegendName, TriageName FROM TriageMaster" &
                             " WHERE @p0 = '' OR TriageCode = @p0 ORDER BY TriageCode", TriageCode)
        End Function

        Private Function FillTable(ByVal strSql As String, ByVal ParamArray paramValues() As String) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CASConnection").ConnectionString)
                Dim cmd As New NpgsqlCommand(strSql, con)
                For i As Integer = 0 To paramValues.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, paramValues(i))
                Next
                Dim da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function
    End Class
End Namespace
