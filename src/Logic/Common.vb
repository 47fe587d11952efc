Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Passwordstate

    ''' <summary>
    ''' The session of the signed-in account, and the store that holds its options.
    ''' </summary>
    Public Class Common

        ''' <summary>
        ''' On a session's first request this signs in and fills the session values that the pages read
        ''' from the account and the system settings. Later requests of the same session change nothing.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal Path As String)
            Dim Session As SessionState.HttpSessionState = HttpContext.Current.Session
            If Session("UserID") IsNot Nothing Then Return

            Dim UserID As String = ConfigurationManager.AppSettings("SignInAccount")
            Using Connection As SqliteConnection = OpenConnection()
                Dim Account As DataRow = Query(Connection, "SELECT * FROM Accounts WHERE UserID = @UserID", "@UserID", UserID).Rows(0)
                Session("HomePage_Records") = CType(Account("HomePage_Records"), String)
                Session("PagerStyle") = CType(Account("PagerStyle"), Integer)
                Session("Statistics_Visible") = CType(Account("Statistics_Visible"), Boolean)
                Session("StatisticsGraphType") = Account("StatisticsGraphType")
                Session("StatisticsGraphStacked") = Account("StatisticsGraphStacked")
                Session("StatisticsGraphTheme") = Account("StatisticsGraphTheme")
                Session("DockSettings") = Account("DockSettings")
                Session("UserAccountPolicyValues") = Account("UserAccountPolicyValues")
                Session("PassiveNode") = CType(Query(Connection, "SELECT PassiveNode FROM SystemSettings").Rows(0)("PassiveNode"), Boolean)
            End Using
            Session("UserID") = UserID
        End Sub

        ''' <summary>
        ''' The style element with the system settings' styling, for a page's head.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Using Connection As SqliteConnection = OpenConnection()
                Return "<style type=""text/css"">" + CType(Query(Connection, "SELECT CSSStyling FROM SystemSettings").Rows(0)("CSSStyling"), String) + "</style>"
            End Using
        End Function

        Friend Shared Function OpenConnection() As SqliteConnection
            Dim Connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("ScreenOptions").ConnectionString)
            Connection.Open()
            Return Connection
        End Function

        ''' <summary>
        ''' Runs the SQL with its parameters, given as name and value pairs, and returns the rows.
        ''' </summary>
        Friend Shared Function Query(ByVal Connection As SqliteConnection, ByVal Sql As String, ByVal ParamArray NamesAndValues() As Object) As DataTable
            Dim dt As New DataTable
            Using Command As New SqliteCommand(Sql, Connection)
                For i As Integer = 0 To NamesAndValues.Length - 1 Step 2
                    Command.Parameters.AddWithValue(NamesAndValues(i), NamesAndValues(i + 1))
                Next
                Using Adapter As New SqliteDataAdapter(Command)
                    Adapter.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

    End Class

End Namespace
