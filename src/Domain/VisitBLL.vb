Namespace Cylaza.Mediware.CAS.Domain
    Public Class VisitBLL
        ''' <summary>Stores the marking of a visit for observation in a bed; answers "Success".</summary>
        Public Function CAObservationMarkingSave(ByVal VisitNo As String, ByVal DocCode As String, ByVal PtNo As String, ByVal VisitDate As DateTime,
                                                 ByVal BedCode As String, ByVal BedCodeIP As String, ByVal RoomCode As String,
                                                 ByVal HospCode As String, ByVal UserCode As String) As String
            ' One connection per call, disposed by Using even when the insert throws; the
            ' exception then reaches the caller instead of an answer.
            Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CASConnection").ConnectionString)
                Dim cmd As New NpgsqlCommand("INSERT INTO ObservationMarking (VisitNo, DocCode, PtNo, VisitDate, BedCode, BedCodeIP, RoomCode, HospCode, UserCode)" &
                                             " VALUES (@VisitNo, @DocCode, @PtNo, @VisitDate, @BedCode, @BedCodeIP, @RoomCode, @HospCode, @UserCode)", con)
                cmd.Parameters.AddWithValue("VisitNo", VisitNo)
                cmd.Parameters.AddWithValue("DocCode", DocCode)
                cmd.Parameters.AddWithValue("PtNo", PtNo)
                ' VisitDate is sent as a PostgreSQL date, so the time of day in the DateTime is
                ' not passed.
                cmd.Parameters.AddWithValue("VisitDate", NpgsqlTypes.NpgsqlDbType.Date, VisitDate)
                cmd.Parameters.AddWithValue("BedCode", BedCode)
                ' An empty BedCodeIP is sent as an empty string, not as null.
                cmd.Parameters.AddWithValue("BedCodeIP", BedCodeIP)
                cmd.Parameters.AddWithValue("RoomCode", RoomCode)
                cmd.Parameters.AddWithValue("HospCode", HospCode)
                cmd.Parameters.AddWithValue("UserCode", UserCode)
                ' The command needs an open connection itself, unlike the adapter in FillTable,
                ' which opens its own.
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' Reached only when ExecuteNonQuery returns without throwing; the count of affected
            ' rows is not checked.
            Return "Success"
        End Function
    End Class
End Namespace
