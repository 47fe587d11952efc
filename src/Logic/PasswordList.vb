Imports Mono.Data.Sqlite

Namespace Passwordstate

    Public Class PasswordList

        ''' <summary>
        ''' The signed-in account's stored visibility of the password grid columns for one column set.
        ''' With no stored row the table is empty.
        ''' </summary>
        Public Shared Function QueryHomePageColumns(ByVal ColumnSet As String) As DataTable
            Using Connection As SqliteConnection = Common.OpenConnection()
                Return Common.Query(Connection, "SELECT UserName_Visible, Description_Visible, AccountType_Visible, URL_Visible, Password_Visible, PasswordStrength_Visible, ExpiryDate_Visible, TreePath_Visible FROM HomePageColumns WHERE UserID = @UserID AND ColumnSet = @ColumnSet",
                                    "@UserID", HttpContext.Current.Session("UserID"), "@ColumnSet", ColumnSet)
            End Using
        End Function

    End Class

End Namespace
