''' <summary>
''' The jobs of the Screen Options page that the server decides, each in a new session through the
''' running site, with the account set up in the database first.
''' </summary>
<Collection("Site")>
Public Class JobTests
    Private ReadOnly Site As SiteFixture

    ''' <summary>
    ''' Each test gets a fresh account, and each PageSession starts a new session, so
    ''' Common.QuerySessionStatus reads the database again.
    ''' </summary>
    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
        Site.ResetAccount()
    End Sub

    <Fact>
    Public Sub OpenShowsTheStoredOptions()
        ' With no WHERE clause, every account row takes these values, and @p0 to @p6 are bound by
        ' position. PagerStyle 2 is expected back as Numeric Pages, and Statistics_Visible 0 as an
        ' unticked chart box.
        Site.Query("UPDATE Accounts SET HomePage_Records = @p0, PagerStyle = @p1, Statistics_Visible = @p2, StatisticsGraphType = @p3, StatisticsGraphStacked = @p4, StatisticsGraphTheme = @p5, DockSettings = @p6",
                   "42", 2, 0, "line", "True", "metro", "Zone1:Favorite Password Lists:True;Zone2:Search Passwords:False;Zone3:Recent Passwords:True;Zone4:Favorite Passwords:False")
        ' The values are bound by column position: UserID, ColumnSet, then the flags in the order
        ' UpdateHomePageColumns names them. So 1,0,1,0,1,0,1,0 shows UserName, AccountType,
        ' Password and ExpiryDate. Title is expected ticked even though no flag is stored for it.
        Site.Query("INSERT INTO HomePageColumns VALUES ('admin', 'S', @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", 1, 0, 1, 0, 1, 0, 1, 0)

        Dim Page As New PageSession(Site)

        Assert.Equal("42", Page.Element("NumberOfRecords").GetAttribute("value"))
        Assert.Equal("Numeric Pages", Page.Selected("PagerStyleRadioButton"))
        Assert.False(Page.Checked("CB_ShowStatisticsChart"))
        Assert.Equal("line", Page.Selected("StatisticsGraphType"))
        Assert.Equal("True", Page.Selected("StatisticsGraphStacked"))
        Assert.Equal("metro", Page.Selected("StatisticsGraphTheme"))
        ' The layout gives one zone and visibility per panel, in this order: Search Passwords,
        ' Favorite Passwords, Recent Passwords, Favorite Password Lists. From the stored string
        ' that comes out as Zone2 False, Zone4 False, Zone3 True and Zone1 True.
        Assert.Equal("Zone2:False;Zone4:False;Zone3:True;Zone1:True", Page.Layout())
        Assert.Equal("Title,UserName,AccountType,Password,ExpiryDate", Page.CheckedColumns())
        Assert.Null(Page.Element("UserAccountPolicyLabel"))
    End Sub

    <Fact>
    Public Sub DockSettingsGiveTheDefaultLayoutsWhenEmptyOrInvalid()
        Assert.Equal("Zone1:True;Zone3:True;Zone2:False;Zone4:False", New PageSession(Site).Layout())

        Dim Valid As String = "Zone1:Recent Passwords:True;Zone2:Search Passwords:True;Zone3:Favorite Passwords:True;Zone4:Favorite Password Lists:True"
        ' Each variant breaks the valid string in one way: a trailing separator, an entry missing
        ' its flag, two panels in Zone4 and none in Zone3, an unknown panel name, or a lowercase
        ' flag.
        For Each Invalid As String In {
            Valid & ";",
            Valid.Replace("Zone2:Search Passwords:True", "Zone2:Search Passwords"),
            Valid.Replace("Zone3:Favorite", "Zone4:Favorite"),
            Valid.Replace("Recent Passwords", "Recent Panel"),
            Valid.Replace("Lists:True", "Lists:true")}
            Site.Query("UPDATE Accounts SET DockSettings = @p0", Invalid)
            ' Every invalid string gives a different default from the reset account's: Search
            ' Passwords in Zone1 and Favorite Passwords in Zone2, both shown, with the other two
            ' hidden.
            Assert.Equal("Zone1:True;Zone2:True;Zone3:False;Zone4:False", New PageSession(Site).Layout())
        Next
    End Sub

    <Fact>
    Public Sub EachPolicyFieldLocksItsOptions()
        ' Each key is a position in the ¿-joined UserAccountPolicyValues. Each value lists the
        ' disabled control names, then a bar, then the expected alert image ids. Position 16 locks
        ' four panels and their show boxes with no image, and -1 locks nothing.
        Dim Locks As New Dictionary(Of Integer, String) From {
            {14, "PagerStyleRadioButton|PagerStyleAlert"},
            {16, "FavoritePasswordListsDock,FavoritePasswordsDock,RecentPasswordsDock,SearchPasswordsDock,ShowFavoritePasswordLists,ShowFavoritePasswords,ShowRecentPasswords,ShowSearchPasswords|"},
            {17, "CB_ShowStatisticsChart|StatisticsVisibleAlert"},
            {18, "StatisticsGraphType|StatisticsGraphTypeAlert"},
            {19, "StatisticsGraphStacked|StatisticsGraphStackedAlert"},
            {20, "StatisticsGraphTheme|StatisticsGraphThemeAlert"},
            {-1, "|"}}
        For Each Policy In Locks
            Dim Fields As String() = Enumerable.Repeat("", 21).ToArray()
            If Policy.Key >= 0 Then Fields(Policy.Key) = "Locked"
            Site.Query("UPDATE Accounts SET UserAccountPolicyValues = @p0", String.Join("¿", Fields))

            Dim Page As New PageSession(Site)

            ' The list box's checkboxes all share one name, so names are made distinct and sorted
            ' ordinally to give a stable string. SearchResultsColumns is left out of the
            ' comparison.
            Dim Disabled As String = String.Join(",", Page.Document.QuerySelectorAll("input[disabled], select[disabled]").Select(Function(c) c.GetAttribute("name")).
                Where(Function(Name) Name <> "SearchResultsColumns").Distinct().OrderBy(Function(Name) Name, StringComparer.Ordinal))
            Dim Alerts As String = String.Join(",", Page.Document.QuerySelectorAll("img[id$='Alert']").Select(Function(Image) Image.Id))
            Assert.Equal(Policy.Value, Disabled & "|" & Alerts)
            Assert.Equal(Policy.Key >= 0, Page.Element("UserAccountPolicyLabel") IsNot Nothing)
        Next
    End Sub

    <Fact>
    Public Sub OpenedFromAFolderShowsOnlyTheColumnTabs()
        Dim Page As New PageSession(Site, "?NavFrom=Folder")

        Assert.Equal({"Password Columns", "Number Of Records", "Grid Paging Style"}, Page.Document.QuerySelectorAll("#RadTabStrip1 li").Select(Function(Tab) Tab.TextContent))
        Assert.Equal("Password Columns", Page.Document.QuerySelector("#RadTabStrip1 li.rtsSelected").TextContent)
        Assert.Null(Page.Element("DashboardLayoutPageView"))
        Assert.Null(Page.Element("StatisticsPage"))
        Assert.DoesNotContain("display:none", Page.Element("PasswordsColumnPageView").GetAttribute("style"))
    End Sub

    <Fact>
    Public Sub PassiveNodeDisablesSave()
        ' PassiveNode is read only on a session's first request, so the test sets the flag and
        ' then opens a new PageSession to see it.
        Assert.Equal("stLink2", New PageSession(Site).Element("SaveButton").ClassName)
        Site.Query("UPDATE SystemSettings SET PassiveNode = 1")

        Dim Save = New PageSession(Site).Element("SaveButton")

        Assert.Contains("stLink2_Disabled", Save.ClassList)
        Assert.DoesNotContain("stLink2", Save.ClassList)
        Assert.False(Save.HasAttribute("href"))
        Assert.False(Save.HasAttribute("onclick"))
    End Sub

    <Fact>
    Public Sub SaveStoresMovedPanelsAndOptions()
        Dim Page As New PageSession(Site)

        ' Search Passwords moves to Zone2 and Recent Passwords to Zone1. Entries given as Nothing
        ' are expected to save as unticked, so Search Passwords comes out False and
        ' Statistics_Visible comes out 0.
        Page.Post("SaveButton", New Dictionary(Of String, String()) From {
            {"SearchPasswordsDock", {"Zone2"}}, {"RecentPasswordsDock", {"Zone1"}},
            {"ShowSearchPasswords", Nothing}, {"ShowFavoritePasswordLists", {"on"}},
            {"NumberOfRecords", {"55"}}, {"PagerStyleRadioButton", {"Slider"}}, {"CB_ShowStatisticsChart", Nothing},
            {"StatisticsGraphType", {"column"}}, {"StatisticsGraphStacked", {"True"}}, {"StatisticsGraphTheme", {"moonlight"}},
            {"SearchResultsColumns", {"TreePath", "Password", "ExpiryDate"}}})

        Assert.Contains("SaveAndClose();", Page.Html)
        Assert.Equal({"55", 1L, 0L, "column", "True", "moonlight", "Zone1:Recent Passwords:False;Zone2:Search Passwords:False;Zone3:Favorite Passwords:True;Zone4:Favorite Password Lists:True"},
                     {"HomePage_Records", "PagerStyle", "Statistics_Visible", "StatisticsGraphType", "StatisticsGraphStacked", "StatisticsGraphTheme", "DockSettings"}.Select(Function(Column) Site.Account()(Column)))
        ' Skipping UserID leaves ColumnSet S and the eight flags. Ticking TreePath, Password and
        ' ExpiryDate gives 0,0,0,0,1,0,1,1 in the order UserName, Description, AccountType, URL,
        ' Password, PasswordStrength, ExpiryDate, TreePath.
        Assert.Equal({"S", 0L, 0L, 0L, 0L, 1L, 0L, 1L, 1L}, Site.Query("SELECT * FROM HomePageColumns").Single().Values.Skip(1))

        Dim Reopened As New PageSession(Site)
        Assert.Equal("Zone2:False;Zone3:True;Zone1:False;Zone4:True", Reopened.Layout())
        Assert.Equal("55", Reopened.Element("NumberOfRecords").GetAttribute("value"))
        Assert.Equal({"Slider", "column", "True", "moonlight"}, {"PagerStyleRadioButton", "StatisticsGraphType", "StatisticsGraphStacked", "StatisticsGraphTheme"}.Select(AddressOf Reopened.Selected))
        Assert.False(Reopened.Checked("CB_ShowStatisticsChart"))
        Assert.Equal("Title,TreePath,Password,ExpiryDate", Reopened.CheckedColumns())
    End Sub

    <Fact>
    Public Sub SaveIsRefusedWithTwoPanelsInOneZone()
        Dim Before = Site.Account()
        Dim Page As New PageSession(Site)

        ' The reset layout already has Recent Passwords in Zone2, so moving Search Passwords there
        ' puts two panels in one zone.
        Page.Post("SaveButton", New Dictionary(Of String, String()) From {{"SearchPasswordsDock", {"Zone2"}}, {"NumberOfRecords", {"66"}}, {"PagerStyleRadioButton", {"Slider"}}})

        Assert.Contains("alert(""You must only have one Panel per Zone before you can save any changes."");", Page.Html)
        Assert.DoesNotContain("SaveAndClose();", Page.Html)
        Assert.Equal(Before, Site.Account())
        Assert.Empty(Site.Query("SELECT * FROM HomePageColumns"))

        Page.Open()
        Assert.Equal("66", Page.Element("NumberOfRecords").GetAttribute("value"))
        Assert.Equal("NextPrev", Page.Selected("PagerStyleRadioButton"))
    End Sub
End Class
