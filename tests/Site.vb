''' <summary>The site as run.sh serves it, and its database.</summary>
Module Site
    Public Const Url As String = "http://127.0.0.1:8080/"

    ''' <summary>Runs SQL on the site's database, through the connection string of src/web.config.</summary>
    Public Function Sql(ByVal strSql As String) As Object
        Dim strWebConfig = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/web.config")
        Dim strConnection = XDocument.Load(strWebConfig).Descendants("add").First().Attribute("connectionString").Value
        Using con As New NpgsqlConnection(strConnection)
            con.Open()
            Return New NpgsqlCommand(strSql, con).ExecuteScalar()
        End Using
    End Function

    ''' <summary>A browser that has signed in through the sign-in stand-in, and follows no redirect.</summary>
    Public Function SignedIn(ByVal strUserCode As String, ByVal strHoCode As String) As HttpClient
        Dim client = Browser()
        client.GetAsync(Url & "Login.aspx?UserCode=" & strUserCode & "&HoCode=" & strHoCode).Wait()
        Return client
    End Function

    Public Function Browser() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False})
    End Function

    ''' <summary>Posts paramData as JSON to a page method or script web service, as the page's scripts do; returns its answer.</summary>
    Public Function PostParamData(ByVal strPath As String, ByVal paramData As Dictionary(Of String, String)) As Object
        Dim serializer As New JavaScriptSerializer
        Dim content As New StringContent(serializer.Serialize(New With {paramData}), Text.Encoding.UTF8, "application/json")
        Dim strAnswer = Browser().PostAsync(Url & strPath, content).Result.Content.ReadAsStringAsync().Result
        Return serializer.Deserialize(Of Dictionary(Of String, Object))(strAnswer)("d")
    End Function
End Module
