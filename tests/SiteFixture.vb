Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets
Imports AngleSharp.Dom
Imports AngleSharp.Html.Dom
Imports AngleSharp.Html.Parser
Imports Microsoft.Data.Sqlite

''' <summary>
''' Starts the site with the start command on a free port, stops it by its process ids when the tests
''' end, and reaches the site's database for setting up and reading the signed-in account.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Const PagePath As String = "/preferences/screenoptionshome.aspx"
    Public ReadOnly Root As String = AppContext.BaseDirectory
    Public ReadOnly BaseUrl As String
    Private ReadOnly Site As Process

    Public Sub New()
        While Not File.Exists(Path.Combine(Root, "start"))
            Root = Directory.GetParent(Root.TrimEnd("/"c)).FullName
        End While
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
        BaseUrl = "http://127.0.0.1:" & Port

        Dim Info As New ProcessStartInfo("bash", "start") With {.WorkingDirectory = Root}
        Info.Environment("PORT") = Port.ToString()
        Site = Process.Start(Info)
        Dim Deadline As DateTime = DateTime.Now.AddMinutes(5)
        Using Client As New HttpClient
            Do
                Try
                    If Client.GetAsync(BaseUrl & PagePath).Result.IsSuccessStatusCode Then Exit Do
                Catch ex As AggregateException
                End Try
                If Site.HasExited OrElse DateTime.Now > Deadline Then Throw New InvalidOperationException("The site did not start.")
                Threading.Thread.Sleep(500)
            Loop
        End Using
    End Sub

    ''' <summary>Runs the SQL on the site's database, with the values bound as @p0, @p1, ...</summary>
    Public Function Query(ByVal Sql As String, ParamArray Values() As Object) As List(Of Dictionary(Of String, Object))
        Dim Rows As New List(Of Dictionary(Of String, Object))
        Using Connection As New SqliteConnection("Data Source=" & Path.Combine(Root, "src", "App_Data", "screenoptions.db") & ";Pooling=False")
            Connection.Open()
            Dim Command As SqliteCommand = Connection.CreateCommand()
            Command.CommandText = Sql
            For i As Integer = 0 To Values.Length - 1
                Command.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Using Reader As SqliteDataReader = Command.ExecuteReader()
                While Reader.Read()
                    Rows.Add(Enumerable.Range(0, Reader.FieldCount).ToDictionary(Function(c) Reader.GetName(c), Function(c) Reader.GetValue(c)))
                End While
            End Using
        End Using
        Return Rows
    End Function

    ''' <summary>Gives the account the seeded options, no stored columns and no policy lock, and makes the node active.</summary>
    Public Sub ResetAccount()
        Query("UPDATE Accounts SET HomePage_Records = '20', PagerStyle = 0, Statistics_Visible = 1, StatisticsGraphType = 'area', StatisticsGraphStacked = 'False', StatisticsGraphTheme = 'default', DockSettings = '', UserAccountPolicyValues = @p0", New String("¿"c, 20))
        Query("DELETE FROM HomePageColumns")
        Query("UPDATE SystemSettings SET PassiveNode = 0")
    End Sub

    Public Function Account() As Dictionary(Of String, Object)
        Return Query("SELECT * FROM Accounts").Single()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Site.Kill(True)
        Site.WaitForExit()
    End Sub
End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class

''' <summary>
''' A browser's session on the page without script: it opens the page and posts its form back as the
''' page's links do.
''' </summary>
Public Class PageSession
    Private ReadOnly Site As SiteFixture
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})
    Public Document As IHtmlDocument
    Public Html As String

    Public Sub New(ByVal Site As SiteFixture, Optional ByVal Query As String = "")
        Me.Site = Site
        Open(Query)
    End Sub

    ''' <summary>Opens the page in this session.</summary>
    Public Sub Open(Optional ByVal Query As String = "")
        Load(Client.GetAsync(Site.BaseUrl & SiteFixture.PagePath & Query).Result)
    End Sub

    Private Sub Load(ByVal Response As HttpResponseMessage)
        Html = Response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
        Document = New HtmlParser().ParseDocument(Html)
    End Sub

    ''' <summary>Posts the form as the browser would, with the named fields changed (Nothing leaves a field out).</summary>
    Public Sub Post(ByVal Target As String, Optional ByVal Changes As Dictionary(Of String, String()) = Nothing)
        Dim Fields As New List(Of KeyValuePair(Of String, String))
        For Each Field As IElement In Document.QuerySelectorAll("input[name], select[name]")
            Dim Name As String = Field.GetAttribute("name")
            If Field.HasAttribute("disabled") OrElse (Changes IsNot Nothing AndAlso Changes.ContainsKey(Name)) Then Continue For
            If Field.LocalName = "select" Then
                Fields.Add(New KeyValuePair(Of String, String)(Name, Selected(Name)))
            ElseIf Not {"checkbox", "radio"}.Contains(Field.GetAttribute("type")) OrElse Field.HasAttribute("checked") Then
                Fields.Add(New KeyValuePair(Of String, String)(Name, If(Field.GetAttribute("value"), "on")))
            End If
        Next
        If Changes IsNot Nothing Then
            For Each Change In Changes.Where(Function(c) c.Value IsNot Nothing)
                Fields.AddRange(Change.Value.Select(Function(v) New KeyValuePair(Of String, String)(Change.Key, v)))
            Next
        End If
        Fields.RemoveAll(Function(f) f.Key = "__EVENTTARGET")
        Fields.Add(New KeyValuePair(Of String, String)("__EVENTTARGET", Target))
        Load(Client.PostAsync(Site.BaseUrl & SiteFixture.PagePath, New FormUrlEncodedContent(Fields)).Result)
    End Sub

    Public Function Element(ByVal Id As String) As IElement
        Return Document.GetElementById(Id)
    End Function

    Public Function Checked(ByVal Id As String) As Boolean
        Return Element(Id).HasAttribute("checked")
    End Function

    ''' <summary>The selected value of a select or a radio button list.</summary>
    Public Function Selected(ByVal Name As String) As String
        Dim Choice As IElement = If(Document.QuerySelector("select[name='" & Name & "'] option[selected]"), Document.QuerySelector("input[name='" & Name & "'][checked]"))
        Return Choice?.GetAttribute("value")
    End Function

    ''' <summary>Each panel as "zone it is shown in:shown", in the order Search, Favorite, Recent, Favorite Lists.</summary>
    Public Function Layout() As String
        Return String.Join(";", {"SearchPasswords", "FavoritePasswords", "RecentPasswords", "FavoritePasswordLists"}.Select(
            Function(Panel) Element(Panel & "Dock").ParentElement.Id & ":" & Checked("Show" & Panel)))
    End Function

    Public Function CheckedColumns() As String
        Return String.Join(",", Document.QuerySelectorAll("input[name='SearchResultsColumns'][checked]").Select(Function(c) c.GetAttribute("value")))
    End Function
End Class
