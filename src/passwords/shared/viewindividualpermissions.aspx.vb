' The code-behind of the popup that lists the individual permissions on one password record, opened as
' viewindividualpermissions.aspx?PasswordID=N. The compiled page inherits it.
Public Class passwords_shared_viewindividualpermissions
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected litHead As Literal
    Protected Head1 As HtmlHead
    Protected RadCodeBlock1 As Telerik.Web.UI.RadCodeBlock
    Protected RadCodeBlock2 As Telerik.Web.UI.RadCodeBlock
    Protected hdnBtnPostback As HiddenField
    Protected RadScriptManager1 As Telerik.Web.UI.RadScriptManager
    Protected RadAjaxManager1 As Telerik.Web.UI.RadAjaxManager
    Protected Image2 As WebControls.Image
    Protected WithEvents RadGrid1 As Telerik.Web.UI.RadGrid
    Protected MainPanel As Telerik.Web.UI.RadAjaxPanel
    Protected CloseButton As LinkButton
    Protected form1 As HtmlForm

    ' FrameworkInitialize sets ValidateRequestMode, which Mono 6.8's System.Web lacks (a MissingMethodException
    ' on the first request), so the setting is held here. Under Mono a page built this way never calls
    ' Request.ValidateInput, so requests go unvalidated, as the page means them to.
    Public Shadows Property ValidateRequestMode As ValidateRequestMode

    Private Function OpenDatabase() As SqliteConnection
        Dim connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Passwords").ConnectionString)
        connection.Open()
        Return connection
    End Function

    ' The heading shows the record's title and its password list; an id with no record leaves both empty.
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        Session("Title") = ""
        Session("PasswordList") = ""
        Using connection As SqliteConnection = OpenDatabase(),
              command As New SqliteCommand("SELECT p.Title, l.PasswordList FROM Passwords p JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID WHERE p.PasswordID = @PasswordID", connection)
            command.Parameters.AddWithValue("@PasswordID", Request.QueryString("PasswordID"))
            Using reader As SqliteDataReader = command.ExecuteReader()
                If reader.Read() Then
                    Session("Title") = reader("Title")
                    Session("PasswordList") = reader("PasswordList")
                End If
            End Using
        End Using
    End Sub

    ' Each permission on the record, a user's or a security group's, with the fields that the grid reads.
    Protected Sub RadGrid1_NeedDataSource(sender As Object, e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource
        Dim permissions As New DataTable()
        Using connection As SqliteConnection = OpenDatabase(),
              adapter As New SqliteDataAdapter("SELECT a.PasswordACLID, a.Permissions, a.SecurityGroupID, COALESCE(g.ADSecurityGroup, 0) AS ADSecurityGroup, a.UserID, COALESCE(u.UserName, g.SecurityGroupName) AS UserSecurityGroup, s.SiteLocation, a.AccessNotes, a.AccessExpiresAt, a.AccessExpiresOnPasswordChange, a.OneTimeAccess FROM PasswordACL a LEFT JOIN Users u ON u.UserID = a.UserID LEFT JOIN SecurityGroups g ON g.SecurityGroupID = a.SecurityGroupID LEFT JOIN SiteLocations s ON s.SiteID = COALESCE(u.SiteID, g.SiteID) WHERE a.PasswordID = @PasswordID", connection)
            adapter.SelectCommand.Parameters.AddWithValue("@PasswordID", Request.QueryString("PasswordID"))
            adapter.Fill(permissions)
        End Using
        RadGrid1.DataSource = permissions
    End Sub
End Class
