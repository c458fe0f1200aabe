Namespace Cylaza.Mediware.CAS.Domain
    Public Class CASettingsBLL
        ''' <summary>The triage master row of TriageCode, or every row when TriageCode is "".</summary>
        Public Function LoadTriageMaster(ByVal TriageCode As String) As DataTable
            ' When TriageCode is "", the first condition holds for every row, so all rows come
            ' back ordered by TriageCode; otherwise only the row with that code comes back.
            Return FillTable("SELECT TriageDefault, Color, LegendName, TriageName FROM TriageMaster" &
                             " WHERE @p0 = '' OR TriageCode = @p0 ORDER BY TriageCode", TriageCode)
        End Function

        ''' <summary>The categories stored for a category, load type, screen and hospital, in their stored order.</summary>
        Public Function LoadHSCategoryList(ByVal Category As String, ByVal LoadType As String, ByVal ScreenID As String, ByVal HospCode As String) As DataTable
            ' A row must match all four values exactly; with no match the table is empty and the
            ' service answers an empty list.
            Return FillTable("SELECT CategoryName FROM HSCategoryList" &
                             " WHERE Category = @p0 AND LoadType = @p1 AND ScreenID = @p2 AND HospCode = @p3 ORDER BY SlNo",
                             Category, LoadType, ScreenID, HospCode)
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
