''' <summary>
''' Posts a marking for visit V1 to the CA_ObservationMarkingSave page method after emptying
''' ObservationMarking, then checks both the answer and what the table holds. A test expects
''' "Success" with all nine values stored and the dd/MM/yyyy date 15/12/2026 saved as 2026-12-15. It
''' expects "NoData" for an empty bed code and "Failed" for a date in another format, and no row
''' stored in either case.
''' </summary>
Public Class ObservationMarkingTests
    Private Function MarkingSave(ByVal strVisitdate As String, ByVal strBedCode As String) As Object
        Sql("DELETE FROM ObservationMarking")
        Dim paramData As New Dictionary(Of String, String) From {
            {"VisitNo", "V1"}, {"DocCode", "D1"}, {"PtNo", "P1"}, {"Visitdate", strVisitdate}, {"BedCode", strBedCode},
            {"BedCodeIP", ""}, {"RoomCode", "R1"}, {"HospCode", "H1"}, {"UserCode", "U1"}}
        Return PostParamData("CasualtyHome.aspx/CA_ObservationMarkingSave", paramData)
    End Function

    <Fact>
    Public Sub StoresTheMarkingWithAllNineValues()
        Assert.Equal("Success", MarkingSave("15/12/2026", "B1"))
        Assert.Equal(1L, Sql("SELECT count(*) FROM ObservationMarking WHERE VisitNo = 'V1' AND DocCode = 'D1' AND PtNo = 'P1'" &
                             " AND VisitDate = '2026-12-15' AND BedCode = 'B1' AND BedCodeIP = '' AND RoomCode = 'R1'" &
                             " AND HospCode = 'H1' AND UserCode = 'U1'"))
    End Sub

    <Fact>
    Public Sub AnswersNoDataWithNoBedAndStoresNothing()
        Assert.Equal("NoData", MarkingSave("15/12/2026", ""))
        Assert.Equal(0L, Sql("SELECT count(*) FROM ObservationMarking"))
    End Sub

    <Fact>
    Public Sub AnswersFailedForADateNotInDdMMyyyyAndStoresNothing()
        Assert.Equal("Failed", MarkingSave("2026-12-15", "B1"))
        Assert.Equal(0L, Sql("SELECT count(*) FROM ObservationMarking"))
    End Sub
End Class
