<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The served site (SITE_URL) and its database, as the tests set them up and read them.</summary>
Public Module Site
    Public ReadOnly Root As String = FindRoot()
    Public ReadOnly PageUrl As String = Environment.GetEnvironmentVariable("SITE_URL") & "/FAInterface/SaleAndTaxMarking.aspx"
    Public ReadOnly LogFile As String = IO.Path.Combine(Root, "src", "App_Data", "FAInterface.log")

    Private Function FindRoot() As String
        Dim dir As String = AppContext.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(dir, "src", "web.config"))
            dir = IO.Path.GetDirectoryName(dir)
        Loop
        Return dir
    End Function

    Private Function Connection() As NpgsqlConnection
        Dim config = XDocument.Load(IO.Path.Combine(Root, "src", "web.config"))
        Dim conn As New NpgsqlConnection(config...<connectionStrings>.<add>.@connectionString)
        conn.Open()
        Return conn
    End Function

    ''' <summary>Runs the SQL and returns the first column of every row.</summary>
    Public Function Sql(ByVal text As String) As List(Of Object)
        Dim values As New List(Of Object)
        Using conn = Connection(), cmd As New NpgsqlCommand(text, conn), reader = cmd.ExecuteReader()
            Do
                While reader.Read()
                    values.Add(reader.GetValue(0))
                End While
            Loop While reader.NextResult()
        End Using
        Return values
    End Function

    ''' <summary>Puts the sample rows back, and nothing else.</summary>
    Public Sub ResetData()
        Sql("TRUNCATE store_tax_marking, store_category_marking, tax_master, item_category, account_master, store_master;" &
            IO.File.ReadAllText(IO.Path.Combine(Root, "src", "App_Data", "sample.sql")))
    End Sub
End Module

''' <summary>
''' A browser on the page: it keeps the session cookie and the form's fields, and posts them back as the page's
''' script does, in full or as the UpdatePanel's asynchronous postback.
''' </summary>
Public Class Browser
    Public ReadOnly Http As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
    Public ReadOnly Fields As New Dictionary(Of String, String)

    Public Sub New(Optional ByVal signIn As Boolean = True)
        If signIn Then Http.GetAsync(Environment.GetEnvironmentVariable("SITE_URL") & "/SignIn.ashx?user=tester&ho=1").Result.Dispose()
    End Sub

    Public Function Open() As String
        Dim html As String = Http.GetStringAsync(PageUrl).Result
        ReadForm(html)
        Return html
    End Function

    ''' <summary>The asynchronous postback of the control, with the form's fields and the given ones; returns the delta.</summary>
    Public Function Post(ByVal target As String, ParamArray values As String()) As String
        Dim form As New Dictionary(Of String, String)(Fields)
        For i As Integer = 0 To values.Length - 1 Step 2
            form(values(i)) = values(i + 1)
        Next
        form("__EVENTTARGET") = target.Split("|"c)(0)
        form("__EVENTARGUMENT") = If(target.Contains("|"c), target.Split("|"c)(1), "")
        form("ScriptManager1") = "UpdatePanel1|" & form("__EVENTTARGET")
        form("__ASYNCPOST") = "true"
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl) With {.Content = New FormUrlEncodedContent(form)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim delta As String = Http.SendAsync(request).Result.Content.ReadAsStringAsync().Result
        ReadDelta(delta)
        Return delta
    End Function

    ''' <summary>The page method LoadAjax, as the account look-up calls it.</summary>
    Public Function LoadAjax(ByVal type As String, ByVal filter As String, ByVal ctrlId As String) As String
        Dim body As String = Text.Json.JsonSerializer.Serialize(New With {.paramData = New With {.Type = type, .sFilter = filter, .CtrlId = ctrlId}})
        Dim answer = Http.PostAsync(PageUrl & "/LoadAjax", New StringContent(body, Text.Encoding.UTF8, "application/json")).Result
        Return Text.Json.JsonDocument.Parse(answer.Content.ReadAsStringAsync().Result).RootElement.GetProperty("d").GetString()
    End Function

    ''' <summary>Takes the fields a browser would post: inputs other than buttons, and the Store list's choice.</summary>
    Private Sub ReadForm(ByVal html As String)
        For Each key In Fields.Keys.Where(Function(k) Not k.StartsWith("__")).ToList()
            Fields.Remove(key)
        Next
        For Each input As Match In Regex.Matches(html, "<input[^>]*>")
            Dim name = Regex.Match(input.Value, "name=""([^""]*)""").Groups(1).Value
            If name = "" OrElse Regex.IsMatch(input.Value, "type=""(button|submit)""") Then Continue For
            Fields(name) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        Fields("cmbStore") = Regex.Match(html, "<option selected=""selected"" value=""([^""]*)""").Groups(1).Value
    End Sub

    ''' <summary>Reads the delta's pieces (length|type|id|content|): the panel's new content and the hidden fields.</summary>
    Private Sub ReadDelta(ByVal delta As String)
        Dim at As Integer = 0
        While at < delta.Length
            Dim parts = delta.Substring(at).Split("|"c, 4)
            Dim content = parts(3).Substring(0, CInt(parts(0)))
            If parts(1) = "updatePanel" Then ReadForm(content)
            If parts(1) = "hiddenField" Then Fields(parts(2)) = content
            at += parts(0).Length + parts(1).Length + parts(2).Length + content.Length + 4
        End While
    End Sub
End Class
