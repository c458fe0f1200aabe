''' <summary>
''' Drives CasualtyHome.aspx over HTTP against the running site: each test seeds TriageMaster
''' through Sql, signs in with SignedIn, fetches the page and picks legend elements out of its HTML
''' with Legend. The tests check the redirect before sign-in, how stored triage rows set legend
''' titles, colours and text, and the five legends shown when the table is empty.
''' </summary>
Public Class CasualtyHomeTests
    Private Const PagePath As String = "CasualtyHome.aspx?callTo=Casualty&DModule=CAS"

    ''' <summary>The opening tag and text of a triage legend, or Nothing when the page does not show it.</summary>
    Private Function Legend(ByVal strPage As String, ByVal strTriageDefault As String) As String
        ' Takes the opening div whose id ends in _divTriage plus the letter, and its text up to
        ' the next '<'.
        Dim m = Regex.Match(strPage, "<div id=""[^""]*_divTriage" & strTriageDefault & """[^>]*>[^<]*")
        Return If(m.Success, m.Value, Nothing)
    End Function

    <Fact>
    Public Sub PageBeforeSignInGoesToSignIn()
        ' Browser follows no redirect, so the 302 and its Location header stay visible.
        Dim response = Browser().GetAsync(Url & PagePath).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Login.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub PageShowsTheStoredTriageLegendsAndHidesTheOthers()
        Sql("DELETE FROM TriageMaster; INSERT INTO TriageMaster VALUES" &
            " ('T1', 'Critical', 'I', '<b>RED</b>', '#ff0000'), ('T5', 'Dying', 'E', 'BLACK', '#000000')")
        Dim client = SignedIn("U1", "H1")
        Dim strPage = client.GetStringAsync(Url & PagePath).Result

        Dim strLegendI = Legend(strPage, "I")
        Assert.Contains("title=""Triage-Critical""", strLegendI)
        Assert.Contains("background-color:#ff0000;font-weight:bold;", strLegendI)
        ' The stored legend name reaches the page HTML-encoded, so its tags show as text.
        Assert.EndsWith(">&lt;b&gt;RED&lt;/b&gt;", strLegendI)
        Dim strLegendE = Legend(strPage, "E")
        Assert.Contains("background-color:#000000;color:white;font-weight:bold;", strLegendE)
        Assert.EndsWith(">BLACK", strLegendE)
        For Each strHidden In {"O", "W", "D"}
            Assert.Null(Legend(strPage, strHidden))
        Next
        Assert.Contains("var HoCode = 'H1';", strPage)
        ' The page's ready script runs on the jQuery that the site serves itself.
        Dim strJQuery = Regex.Match(strPage, "src=""([^""]*jquery[^""]*)""").Groups(1).Value
        Assert.True(client.GetAsync(New Uri(New Uri(Url), strJQuery)).Result.IsSuccessStatusCode)
    End Sub

    <Fact>
    Public Sub PageShowsTheFiveDefaultLegendsWithNoTriageRow()
        Sql("DELETE FROM TriageMaster")
        Dim strPage = SignedIn("U1", "H1").GetStringAsync(Url & PagePath).Result
        For Each strTriageDefault In {"I", "O", "W", "D", "E"}
            Assert.Contains(" divTriage" & strTriageDefault & """", Legend(strPage, strTriageDefault))
        Next
    End Sub
End Class
