Imports Mono.Data.Sqlite

Namespace Passwordstate

    ''' <summary>
    ''' Both methods act on the row whose UserID is in the session, which Common.QuerySessionStatus
    ''' sets on a session's first request, so a page must call it before saving. Each call opens its
    ''' own connection through Common.OpenConnection, and the Using block closes it when the call
    ''' ends, even if the statement throws.
    ''' </summary>
    Public Class User

        ''' <summary>
        ''' Stores the home page's screen options on the signed-in account.
        ''' </summary>
        Public Shared Sub UpdateHomePageScreenOptions(ByVal HomePage_Records As String, ByVal PagerStyle As Integer, ByVal Statistics_Visible As Boolean, ByVal StatisticsGraphType As String, ByVal StatisticsGraphStacked As String, ByVal StatisticsGraphTheme As String, ByVal DockSettings As String)
            Using Connection As SqliteConnection = Common.OpenConnection()
                ' Query runs a statement that returns no rows here, so the adapter fills an empty
                ' table that is then dropped. An UPDATE that matches no UserID changes nothing and
                ' raises no error. The session copies of these options, which QuerySessionStatus
                ' fills only once, are left as they were, so code that reads them sees the old
                ' values for the rest of the session.
                Common.Query(Connection, "UPDATE Accounts SET HomePage_Records = @HomePage_Records, PagerStyle = @PagerStyle, Statistics_Visible = @Statistics_Visible, StatisticsGraphType = @StatisticsGraphType, StatisticsGraphStacked = @StatisticsGraphStacked, StatisticsGraphTheme = @StatisticsGraphTheme, DockSettings = @DockSettings WHERE UserID = @UserID",
                             "@HomePage_Records", HomePage_Records, "@PagerStyle", PagerStyle, "@Statistics_Visible", Statistics_Visible, "@StatisticsGraphType", StatisticsGraphType,
                             "@StatisticsGraphStacked", StatisticsGraphStacked, "@StatisticsGraphTheme", StatisticsGraphTheme, "@DockSettings", DockSettings, "@UserID", HttpContext.Current.Session("UserID"))
            End Using
        End Sub

        ''' <summary>
        ''' Stores the signed-in account's visibility of the password grid columns for one column set,
        ''' inserting the set the first time.
        ''' </summary>
        Public Shared Sub UpdateHomePageColumns(ByVal ColumnSet As String, ByVal UserName_Visible As Boolean, ByVal Description_Visible As Boolean, ByVal AccountType_Visible As Boolean, ByVal URL_Visible As Boolean, ByVal Password_Visible As Boolean, ByVal PasswordStrength_Visible As Boolean, ByVal ExpiryDate_Visible As Boolean, ByVal TreePath_Visible As Boolean)
            Using Connection As SqliteConnection = Common.OpenConnection()
                ' The eight Booleans are stored as SQLite integers 1 and 0, and JobTests reads
                ' them back in that form. INSERT OR REPLACE lets the same statement serve the
                ' first save of a column set and every later one. When a row clashes with a unique
                ' key, SQLite deletes the old row before inserting, so all eight flags are written
                ' anew rather than merged.
                Common.Query(Connection, "INSERT OR REPLACE INTO HomePageColumns (UserID, ColumnSet, UserName_Visible, Description_Visible, AccountType_Visible, URL_Visible, Password_Visible, PasswordStrength_Visible, ExpiryDate_Visible, TreePath_Visible) VALUES (@UserID, @ColumnSet, @UserName_Visible, @Description_Visible, @AccountType_Visible, @URL_Visible, @Password_Visible, @PasswordStrength_Visible, @ExpiryDate_Visible, @TreePath_Visible)",
                             "@UserID", HttpContext.Current.Session("UserID"), "@ColumnSet", ColumnSet, "@UserName_Visible", UserName_Visible, "@Description_Visible", Description_Visible,
                             "@AccountType_Visible", AccountType_Visible, "@URL_Visible", URL_Visible, "@Password_Visible", Password_Visible, "@PasswordStrength_Visible", PasswordStrength_Visible,
                             "@ExpiryDate_Visible", ExpiryDate_Visible, "@TreePath_Visible", TreePath_Visible)
            End Using
        End Sub

    End Class

End Namespace
