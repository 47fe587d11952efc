' Lets a user edit home page screen options: the record count, pager style, statistics chart
' options, the layout of four dockable panels, and which search result columns are shown. On the
' first request, Page_Load fills the controls from Session values and from a column table. It then
' disables any control that a matching field of the session's policy string marks as locked. The
' dock layout is kept as a string of four "ZoneN:Title:True|False" segments joined by ";";
' DisplayDocks parses it through DockSettingsValid, ExtractZoneName and ExtractZoneVisibility, and
' SaveButton_Click rebuilds it. Saving writes Session first and then persists everything through
' the User update methods.
Imports System.web
Imports System
Imports System.Drawing
Imports System.Web.UI
Imports Telerik.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web.SessionState
Imports System.Data
Imports Passwordstate


''' <summary>
''' IRequiresSessionState gives the page read/write Session access, which it needs because every
''' value it shows or saves is kept there.
''' </summary>
Public Class preferences_screenoptionshome
    Inherits Page
    Implements IRequiresSessionState

    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager
    Protected WithEvents Image2 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image11 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents UserAccountPolicyLabel As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents RadTabStrip1 As Global.Telerik.Web.UI.RadTabStrip
    Protected WithEvents ShowSearchPasswords As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents SearchPasswordsDock As Global.Telerik.Web.UI.RadDock
    ''' <summary>
    ''' Zone1 to Zone4 are read back on save through their Docks collections, so each zone's dock
    ''' list reflects where the user dragged the panels.
    ''' </summary>
    Protected WithEvents Zone1 As Global.Telerik.Web.UI.RadDockZone
    Protected WithEvents ShowRecentPasswords As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents RecentPasswordsDock As Global.Telerik.Web.UI.RadDock
    Protected WithEvents Zone3 As Global.Telerik.Web.UI.RadDockZone
    Protected WithEvents ShowFavoritePasswords As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents FavoritePasswordsDock As Global.Telerik.Web.UI.RadDock
    Protected WithEvents Zone2 As Global.Telerik.Web.UI.RadDockZone
    Protected WithEvents ShowFavoritePasswordLists As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents FavoritePasswordListsDock As Global.Telerik.Web.UI.RadDock
    Protected WithEvents Zone4 As Global.Telerik.Web.UI.RadDockZone
    Protected WithEvents DashLayout1 As Global.Telerik.Web.UI.RadDockLayout
    Protected WithEvents DashboardLayoutPageView As Global.Telerik.Web.UI.RadPageView
    Protected WithEvents SearchResultsColumns As Global.Telerik.Web.UI.RadListBox
    Protected WithEvents PasswordsColumnPageView As Global.Telerik.Web.UI.RadPageView
    Protected WithEvents NumberOfRecords As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents NumberRecordsPage As Global.Telerik.Web.UI.RadPageView
    Protected WithEvents PagerStyleRadioButton As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents PagerStyleAlert As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image4 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image5 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image3 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image8 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image9 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Image10 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents PagerStylePage As Global.Telerik.Web.UI.RadPageView
    Protected WithEvents CB_ShowStatisticsChart As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents StatisticsVisibleAlert As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents StatisticsGraphType As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents StatisticsGraphTypeAlert As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents StatisticsGraphStacked As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents StatisticsGraphStackedAlert As Global.System.Web.UI.WebControls.Image
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents StatisticsGraphTheme As Global.Telerik.Web.UI.RadComboBox
    Protected WithEvents StatisticsGraphThemeAlert As Global.System.Web.UI.WebControls.Image
    Protected WithEvents StatisticsPage As Global.Telerik.Web.UI.RadPageView
    Protected WithEvents RadMultiPage1 As Global.Telerik.Web.UI.RadMultiPage
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel
    Protected WithEvents SaveButton As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents CancelButton As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents RegularExpressionValidator50 As Global.System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents ValidationSummary1 As Global.System.Web.UI.WebControls.ValidationSummary
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' All loading runs only on the first request. On a postback the controls keep the user's edits
    ''' through view state, and reloading from Session here would overwrite them before
    ''' SaveButton_Click reads them.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Page.IsPostBack = False Then

            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling()

            ' Controls are filled before the policy checks below, so a locked control still shows
            ' its stored value while disabled.
            ApplyScreenCustomisations()

            DisplayDocks()

            QueryHomePageColumns()

            ' The policy string is split on '¿' and fields 14 and 16 to 20 are read, so it must
            ' hold at least 21 fields or indexing throws. Any non-empty field, whatever its text,
            ' locks the matching option.
            Dim UserAccountPolicies As String = System.Web.HttpContext.Current.Session("UserAccountPolicyValues").ToString()
            Dim UAPValues() As String = UserAccountPolicies.Split("¿")
            Dim DisableNotificationLabel As Boolean = False

            ' Check if any User Account Policies prevent options on this form from being changed
            If UAPValues(14) <> "" Then
                ' Disable Stuff for UAP    
                PagerStyleRadioButton.Enabled = False
                PagerStyleAlert.Visible = True
                DisableNotificationLabel = True
            End If
            ' Field 16 locks the whole dashboard layout: panels can no longer be dragged and the
            ' four show/hide boxes are disabled. No per-option alert image is shown for this one,
            ' only the shared label.
            If UAPValues(16) <> "" Then
                ' Disable Stuff for UAP
                SearchPasswordsDock.EnableDrag = False
                FavoritePasswordsDock.EnableDrag = False
                RecentPasswordsDock.EnableDrag = False
                FavoritePasswordListsDock.EnableDrag = False
                ShowSearchPasswords.Enabled = False
                ShowFavoritePasswords.Enabled = False
                ShowRecentPasswords.Enabled = False
                ShowFavoritePasswordLists.Enabled = False
                DisableNotificationLabel = True
            End If
            If UAPValues(17) <> "" Then
                ' Disable Stuff for UAP
                CB_ShowStatisticsChart.Enabled = False
                StatisticsVisibleAlert.Visible = True
                DisableNotificationLabel = True
            End If
            If UAPValues(18) <> "" Then
                ' Disable Stuff for UAP
                StatisticsGraphType.Enabled = False
                StatisticsGraphTypeAlert.Visible = True
                DisableNotificationLabel = True
            End If
            If UAPValues(19) <> "" Then
                ' Disable Stuff for UAP
                StatisticsGraphStacked.Enabled = False
                StatisticsGraphStackedAlert.Visible = True
                DisableNotificationLabel = True
            End If
            If UAPValues(20) <> "" Then
                ' Disable Stuff for UAP
                StatisticsGraphTheme.Enabled = False
                StatisticsGraphThemeAlert.Visible = True
                DisableNotificationLabel = True
            End If

            ' The shared notice appears when at least one of the six policy checks above has
            ' fired.
            If DisableNotificationLabel = True Then
                UserAccountPolicyLabel.Visible = True
            End If

            ' Opened from a folder, only the non-dashboard tabs stay reachable. Tab and page view
            ' are hidden and selected separately because the tab strip and the multipage each keep
            ' their own state.
            If Request.QueryString("NavFrom") = "Folder" Then
                RadTabStrip1.FindTabByText("Dashboard Layout").Visible = False
                RadMultiPage1.FindPageViewByID("DashboardLayoutPageView").Visible = False
                RadTabStrip1.FindTabByText("Statistics").Visible = False
                RadMultiPage1.FindPageViewByID("StatisticsPage").Visible = False

                RadTabStrip1.FindTabByText("Password Columns").Selected = True
                RadMultiPage1.FindPageViewByID("PasswordsColumnPageView").Selected = True
            End If

            ' Disabling alone would still leave the client click script and the normal styling, so
            ' both are cleared as well and the link looks and acts inert. A missing session value
            ' compares as False and leaves saving enabled.
            If Session("PassiveNode") = True Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places each of the four docks in a zone and sets its show checkbox from
    ''' Session("DockSettings"). Defaults are used when the setting is empty or fails
    ''' DockSettingsValid.
    ''' </summary>
    Public Sub DisplayDocks()
        Dim AllPanels As String = CType(Session("DockSettings"), String)

        ' CType of a missing session value gives Nothing, and Nothing = "" is True in VB, so an
        ' absent setting also takes the defaults.
        If AllPanels = "" Then
            ShowSearchPasswords.Checked = True
            ShowFavoritePasswords.Checked = True
            ShowRecentPasswords.Checked = False
            ShowFavoritePasswordLists.Checked = False

            ' This empty-setting default puts Favorite Passwords in Zone3 and Recent Passwords in
            ' Zone2; the invalid-setting default further down puts them the other way round.
            SearchPasswordsDock.DockZoneID = "Zone1"
            FavoritePasswordsDock.DockZoneID = "Zone3"
            RecentPasswordsDock.DockZoneID = "Zone2"
            FavoritePasswordListsDock.DockZoneID = "Zone4"
        Else
            ' Passing validation guarantees four segments of three parts each, so the fixed
            ' indexes below cannot go out of range. Titles are not checked for being distinct. If
            ' two zones name the same panel, the last zone wins in ExtractZoneName, and the panel
            ' named nowhere gets DockZoneID "" and visibility False.
            If DockSettingsValid() Then

                Dim DockZone1, DockZone2, DockZone3, DockZone4 As String()

                Dim SearchPasswordsZone As String = ""
                Dim FavoritePasswordsZone As String = ""
                Dim RecentPasswordsZone As String = ""
                Dim FavoritePasswordListsZone As String = ""
                Dim SearchPasswordsVisible As Boolean = False
                Dim FavoritePasswordsVisible As Boolean = False
                Dim RecentPasswordsVisible As Boolean = False
                Dim FavoritePasswordListsVisible As Boolean = False

                ' Example: "Zone1:Search Passwords:True;Zone2:Favorite Passwords:True;Zone3:Recent
                ' Passwords:False;Zone4:Favorite Password Lists:False" splits into four segments.
                ' The first gives {"Zone1", "Search Passwords", "True"}.
                Dim AllData() As String = AllPanels.Split(";")
                DockZone1 = AllData(0).Split(":")
                DockZone2 = AllData(1).Split(":")
                DockZone3 = AllData(2).Split(":")
                DockZone4 = AllData(3).Split(":")

                SearchPasswordsZone = ExtractZoneName("Search Passwords", DockZone1, DockZone2, DockZone3, DockZone4)
                SearchPasswordsVisible = ExtractZoneVisibility("Search Passwords", DockZone1, DockZone2, DockZone3, DockZone4)

                FavoritePasswordsZone = ExtractZoneName("Favorite Passwords", DockZone1, DockZone2, DockZone3, DockZone4)
                FavoritePasswordsVisible = ExtractZoneVisibility("Favorite Passwords", DockZone1, DockZone2, DockZone3, DockZone4)

                RecentPasswordsZone = ExtractZoneName("Recent Passwords", DockZone1, DockZone2, DockZone3, DockZone4)
                RecentPasswordsVisible = ExtractZoneVisibility("Recent Passwords", DockZone1, DockZone2, DockZone3, DockZone4)

                FavoritePasswordListsZone = ExtractZoneName("Favorite Password Lists", DockZone1, DockZone2, DockZone3, DockZone4)
                FavoritePasswordListsVisible = ExtractZoneVisibility("Favorite Password Lists", DockZone1, DockZone2, DockZone3, DockZone4)

                ShowSearchPasswords.Checked = SearchPasswordsVisible
                ShowFavoritePasswords.Checked = FavoritePasswordsVisible
                ShowRecentPasswords.Checked = RecentPasswordsVisible
                ShowFavoritePasswordLists.Checked = FavoritePasswordListsVisible

                SearchPasswordsDock.DockZoneID = SearchPasswordsZone
                FavoritePasswordsDock.DockZoneID = FavoritePasswordsZone
                RecentPasswordsDock.DockZoneID = RecentPasswordsZone
                FavoritePasswordListsDock.DockZoneID = FavoritePasswordListsZone
            Else
                ShowSearchPasswords.Checked = True
                ShowFavoritePasswords.Checked = True
                ShowRecentPasswords.Checked = False
                ShowFavoritePasswordLists.Checked = False

                SearchPasswordsDock.DockZoneID = "Zone1"
                FavoritePasswordsDock.DockZoneID = "Zone2"
                RecentPasswordsDock.DockZoneID = "Zone3"
                FavoritePasswordListsDock.DockZoneID = "Zone4"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Accepts the setting only when it has exactly four ';' segments and each has exactly three
    ''' ':' parts. Segment N must start with "ZoneN", name one of the four known titles, and end in
    ''' "True" or "False". A trailing ";" makes five segments and fails. It is only called after
    ''' DisplayDocks has ruled out an empty or missing value, because Split on Nothing would throw.
    ''' </summary>
    Public Function DockSettingsValid() As Boolean
        Dim Results As Boolean = True
        Dim DockSettings As String = CType(Session("DockSettings"), String)

        Dim DockZone1(), DockZone2(), DockZone3(), DockZone4() As String
        Dim AllData() As String = DockSettings.Split(";")


        If AllData.Length = 4 Then
            DockZone1 = AllData(0).Split(":")
            If DockZone1.Length <> 3 Then
                Results = False
            Else
                ' Comparisons are case-sensitive, so "true" or "Zone01" fails. The length check
                ' just above keeps indexes 1 and 2 in range even though Or/And evaluate every
                ' operand.
                If (DockZone1(0) <> "Zone1") Or (DockZone1(1) <> "Search Passwords" And DockZone1(1) <> "Favorite Passwords" And DockZone1(1) <> "Recent Passwords" And DockZone1(1) <> "Favorite Password Lists") Or (DockZone1(2) <> "True" And DockZone1(2) <> "False") Then
                    Results = False
                End If
            End If

            DockZone2 = AllData(1).Split(":")
            If DockZone2.Length <> 3 Then
                Results = False
            Else
                If (DockZone2(0) <> "Zone2") Or (DockZone2(1) <> "Search Passwords" And DockZone2(1) <> "Favorite Passwords" And DockZone2(1) <> "Recent Passwords" And DockZone2(1) <> "Favorite Password Lists") Or (DockZone2(2) <> "True" And DockZone2(2) <> "False") Then
                    Results = False
                End If
            End If

            DockZone3 = AllData(2).Split(":")
            If DockZone3.Length <> 3 Then
                Results = False
            Else
                If (DockZone3(0) <> "Zone3") Or (DockZone3(1) <> "Search Passwords" And DockZone3(1) <> "Favorite Passwords" And DockZone3(1) <> "Recent Passwords" And DockZone3(1) <> "Favorite Password Lists") Or (DockZone3(2) <> "True" And DockZone3(2) <> "False") Then
                    Results = False
                End If
            End If

            DockZone4 = AllData(3).Split(":")
            If DockZone4.Length <> 3 Then
                Results = False
            Else
                If (DockZone4(0) <> "Zone4") Or (DockZone4(1) <> "Search Passwords" And DockZone4(1) <> "Favorite Passwords" And DockZone4(1) <> "Recent Passwords" And DockZone4(1) <> "Favorite Password Lists") Or (DockZone4(2) <> "True" And DockZone4(2) <> "False") Then
                    Results = False
                End If
            End If
        Else
            Results = False
        End If

        Return Results
    End Function

    ''' <summary>
    ''' Returns the zone whose segment carries the given title. All four zones are checked and a
    ''' later match overwrites an earlier one, so duplicates resolve to the highest zone. No match
    ''' gives "".
    ''' </summary>
    Public Function ExtractZoneName(ByVal Title As String, ByVal Zone1Data() As String, ByVal Zone2Data() As String, ByVal Zone3Data() As String, ByVal Zone4Data() As String) As String
        Dim Results As String = ""

        If Zone1Data(1) = Title Then
            Results = "Zone1"
        End If
        If Zone2Data(1) = Title Then
            Results = "Zone2"
        End If
        If Zone3Data(1) = Title Then
            Results = "Zone3"
        End If
        If Zone4Data(1) = Title Then
            Results = "Zone4"
        End If

        Return Results
    End Function

    ''' <summary>
    ''' Same matching as ExtractZoneName, but returns the segment's third part as a Boolean. This
    ''' conversion only sees "True" or "False" because DockSettingsValid ran first. No match gives
    ''' False.
    ''' </summary>
    Public Function ExtractZoneVisibility(ByVal Title As String, ByVal Zone1Data() As String, ByVal Zone2Data() As String, ByVal Zone3Data() As String, ByVal Zone4Data() As String) As Boolean
        Dim Results As Boolean = False

        If Zone1Data(1) = Title Then
            Results = CType(Zone1Data(2), Boolean)
        End If
        If Zone2Data(1) = Title Then
            Results = CType(Zone2Data(2), Boolean)
        End If
        If Zone3Data(1) = Title Then
            Results = CType(Zone3Data(2), Boolean)
        End If
        If Zone4Data(1) = Title Then
            Results = CType(Zone4Data(2), Boolean)
        End If

        Return Results
    End Function

    ''' <summary>
    ''' Copies the stored session options into the controls. The mappings used here must stay in
    ''' step with the ones SaveButton_Click writes.
    ''' </summary>
    Public Sub ApplyScreenCustomisations()
        ' Number of Records
        NumberOfRecords.Text = CType(Session("HomePage_Records"), String)

        ' Pager Style
        Select Case Session("PagerStyle")
            ' Session holds 0, 1 or 2, matching the NextPrev, Slider and Numeric Pages values that
            ' SaveButton_Click stores. Any other number leaves the list's own selection.
            Case 0
                PagerStyleRadioButton.SelectedIndex = 0
            Case 1
                PagerStyleRadioButton.SelectedIndex = 1
            Case 2
                PagerStyleRadioButton.SelectedIndex = 2
        End Select


        ' Statistic Options
        CB_ShowStatisticsChart.Checked = CType(Session("Statistics_Visible"), Boolean)
        ' Setting SelectedValue on a RadioButtonList to a value none of its items has throws, so
        ' the stored strings must match the list item values.
        StatisticsGraphType.SelectedValue = CType(Session("StatisticsGraphType"), String)
        StatisticsGraphStacked.SelectedValue = CType(Session("StatisticsGraphStacked"), String)
        StatisticsGraphTheme.SelectedValue = CType(Session("StatisticsGraphTheme"), String)
    End Sub

    ''' <summary>
    ''' Loads the search result column switches. It uses key "S", the same key SaveButton_Click
    ''' passes when saving them.
    ''' </summary>
    Public Sub QueryHomePageColumns()
        Dim dt As DataTable = PasswordList.QueryHomePageColumns("S")

        Dim dr As DataRow
        ' An empty table leaves the list's own checked states. When there are rows, each one
        ' overwrites the eight checks, so the last row decides.
        If dt.Rows.Count = 0 Then

        Else
            For Each dr In dt.Rows
                ' FindItemByValue must find an item for each of these eight values, and the same
                ' values are read back on save.
                SearchResultsColumns.FindItemByValue("UserName").Checked = dr("UserName_Visible")
                SearchResultsColumns.FindItemByValue("Description").Checked = dr("Description_Visible")
                SearchResultsColumns.FindItemByValue("AccountType").Checked = dr("AccountType_Visible")
                SearchResultsColumns.FindItemByValue("URL").Checked = dr("URL_Visible")
                SearchResultsColumns.FindItemByValue("Password").Checked = dr("Password_Visible")
                SearchResultsColumns.FindItemByValue("PasswordStrength").Checked = dr("PasswordStrength_Visible")
                SearchResultsColumns.FindItemByValue("ExpiryDate").Checked = dr("ExpiryDate_Visible")
                SearchResultsColumns.FindItemByValue("TreePath").Checked = dr("TreePath_Visible")
            Next
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the options to Session and persists them. The dock layout and the other options are
    ''' only written when each zone holds exactly one panel.
    ''' </summary>
    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' A record count that RegularExpressionValidator50 refuses is neither kept nor saved.
        If Page.IsValid = False Then
            Exit Sub
        End If

        ' The record count is stored before the dock check, so it changes in Session even when the
        ' dock check fails and nothing else is saved or persisted.
        Session("HomePage_Records") = NumberOfRecords.Text

        ' This check also makes Docks(0) safe to read in every zone below.
        If OneDockPerZone() Then

            Dim NewDockSettings As String = ""

            ' Rebuilds the string in exactly the form DockSettingsValid accepts, and a Boolean
            ' converts to "True"/"False". Example: if Recent Passwords was dragged into Zone1 and
            ' is unchecked, the first segment becomes "Zone1:Recent Passwords:False;". The last
            ' segment has no trailing ";" because one would make five segments.
            NewDockSettings = "Zone1:" + Zone1.Docks(0).Title + ":" + CType(ExtractDockVisibility(Zone1.Docks(0).Title), String) + ";"
            NewDockSettings = NewDockSettings + "Zone2:" + Zone2.Docks(0).Title + ":" + CType(ExtractDockVisibility(Zone2.Docks(0).Title), String) + ";"
            NewDockSettings = NewDockSettings + "Zone3:" + Zone3.Docks(0).Title + ":" + CType(ExtractDockVisibility(Zone3.Docks(0).Title), String) + ";"
            NewDockSettings = NewDockSettings + "Zone4:" + Zone4.Docks(0).Title + ":" + CType(ExtractDockVisibility(Zone4.Docks(0).Title), String)

            ' Pager Style
            Select Case PagerStyleRadioButton.SelectedValue
                ' A value outside these three leaves the stored pager style unchanged.
                Case "NextPrev"
                    Session("PagerStyle") = 0
                Case "Slider"
                    Session("PagerStyle") = 1
                Case "Numeric Pages"
                    Session("PagerStyle") = 2
            End Select

            ' Statistic Options
            Session("Statistics_Visible") = CB_ShowStatisticsChart.Checked
            Session("StatisticsGraphType") = StatisticsGraphType.SelectedValue
            Session("StatisticsGraphStacked") = StatisticsGraphStacked.SelectedValue
            Session("StatisticsGraphTheme") = StatisticsGraphTheme.SelectedValue

            Session("DockSettings") = NewDockSettings


            ' Persists the Session values just set, together with the new dock string, so the
            ' stored record and Session agree.
            Passwordstate.User.UpdateHomePageScreenOptions(Session("HomePage_Records"), Session("PagerStyle"), Session("Statistics_Visible"), StatisticsGraphType.SelectedValue, StatisticsGraphStacked.SelectedValue, StatisticsGraphTheme.SelectedValue, NewDockSettings)
            ' Key "S" matches the one QueryHomePageColumns reads. Each flag comes from the eight
            ' list items by value.
            Passwordstate.User.UpdateHomePageColumns("S", SearchResultsColumns.FindItemByValue("UserName").Checked, SearchResultsColumns.FindItemByValue("Description").Checked, SearchResultsColumns.FindItemByValue("AccountType").Checked, SearchResultsColumns.FindItemByValue("URL").Checked, SearchResultsColumns.FindItemByValue("Password").Checked, SearchResultsColumns.FindItemByValue("PasswordStrength").Checked, SearchResultsColumns.FindItemByValue("ExpiryDate").Checked, SearchResultsColumns.FindItemByValue("TreePath").Checked)

            ' The client function runs only after a successful save. The failure branch shows an
            ' alert instead and leaves the window open.
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "CloseWindow", "SaveAndClose();", True)
        Else
            RadAjaxManager1.Alert("You must only have one Panel per Zone before you can save any changes.")
        End If
    End Sub

    ''' <summary>
    ''' True only when every zone holds exactly one dock. A zone has zero after its panel is dragged
    ''' out and two when panels are stacked. All four zones are checked without stopping early.
    ''' </summary>
    Public Function OneDockPerZone() As Boolean
        Dim Results As Boolean = True

        If Zone1.Docks.Count <> 1 Then
            Results = False
        End If
        If Zone2.Docks.Count <> 1 Then
            Results = False
        End If
        If Zone3.Docks.Count <> 1 Then
            Results = False
        End If
        If Zone4.Docks.Count <> 1 Then
            Results = False
        End If

        Return Results
    End Function

    ''' <summary>
    ''' An unknown title gives False.
    ''' </summary>
    Public Function ExtractDockVisibility(ByVal Title As String) As Boolean
        Dim Results As Boolean = False

        ' Titles must match the four strings that DockSettingsValid accepts. Any other title saves
        ' as False, and on the next load the segment fails validation, so DisplayDocks falls back
        ' to the default layout.
        If Title = "Search Passwords" Then
            Results = ShowSearchPasswords.Checked
        End If
        If Title = "Favorite Passwords" Then
            Results = ShowFavoritePasswords.Checked
        End If
        If Title = "Recent Passwords" Then
            Results = ShowRecentPasswords.Checked
        End If
        If Title = "Favorite Password Lists" Then
            Results = ShowFavoritePasswordLists.Checked
        End If

        Return Results
    End Function

End Class
