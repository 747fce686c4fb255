''' <summary>
''' Fetches and posts back the permissions popup through the one shared PageServer, then checks the
''' grid by parsing the returned HTML with regular expressions rather than a DOM. Rows turns each
''' data row into a dictionary keyed by field or image ID, and Names and the assertions read those
''' dictionaries. Pager recovers the name prefix that the pager's boxes and buttons render with, so
''' a postback can fill the boxes and press the buttons. Password 1 holds the example's three
''' permissions and password 2 the twelve users, which the grid shows five to a page.
''' </summary>
<Collection("Page")>
Public Class PageTests
    Private ReadOnly server As PageServer

    Public Sub New(server As PageServer)
        Me.server = server
    End Sub

    ' Each grid row: its name, its site, the titles of its name and notes icon, and each image's file by its ID.
    Private Shared Function Rows(page As String) As List(Of Dictionary(Of String, String))
        Dim result As New List(Of Dictionary(Of String, String))
        ' Only rows whose first cell is a left-aligned td count as grid rows. Singleline lets .*?
        ' span the row's line breaks, and its laziness stops each match at the row's own </tr>.
        For Each row As Match In Regex.Matches(page, "<tr>\s*<td align=""left"">.*?</tr>", RegexOptions.Singleline)
            Dim cells As New Dictionary(Of String, String)
            Dim name As Match = Regex.Match(row.Value, "UserSecurityGroupSpan_\d+"" title=""([^""]*)"">([^<]*)<")
            cells("NameTitle") = WebUtility.HtmlDecode(name.Groups(1).Value)
            cells("Name") = WebUtility.HtmlDecode(name.Groups(2).Value)
            cells("Site") = Regex.Match(row.Value, "</td><td align=""center"">([^<]*)</td>").Groups(1).Value
            ' Image IDs look like Prefix_NameImage_N. The dictionary key is the NameImage part and
            ' the value only the file name, so paths do not matter. The title is optional because
            ' only some images carry one.
            For Each image As Match In Regex.Matches(row.Value, "<img id=""\w+_(\w+Image)_\d+""(?: title=""([^""]*)"")? src=""([^""]*)""")
                cells(image.Groups(1).Value) = Path.GetFileName(image.Groups(3).Value)
                If image.Groups(1).Value = "AccessNotesImage" Then cells("NotesTitle") = WebUtility.HtmlDecode(image.Groups(2).Value)
            Next
            result.Add(cells)
        Next
        Return result
    End Function

    Private Shared Function Names(page As String) As String()
        Return Rows(page).Select(Function(row) row("Name")).ToArray()
    End Function

    ' The name prefix of the pager's boxes and buttons.
    Private Shared Function Pager(page As String) As String
        ' Reads the prefix from the rendered PageBox name instead of building it, since the pager
        ' row's own segment of the name is generated.
        Return Regex.Match(page, "name=""(RadGrid1\$ctl00\$\w+\$)PageBox""").Groups(1).Value
    End Function

    <Fact>
    Public Sub Lists_each_permission_of_the_record_under_its_heading()
        Dim page As String = server.Fetch(1)
        Assert.Contains("<h3 class=""passwordList"">Core Router &amp; Switch (Network &lt;Devices&gt;)</h3>", page)
        Dim grid = Rows(page)
        Assert.Equal({"John Smith", "Network Admins", "Helpdesk"}, grid.Select(Function(row) row("Name")))
        Assert.Equal({"Internal", "Internal", "Sydney Office"}, grid.Select(Function(row) row("Site")))
        Assert.Equal({"useraccount.png", "securitygroups.png", "securitygroupslocal.png"}, grid.Select(Function(row) row("SecurityGroupImage")))
        Assert.Equal({"spacer.gif", "spacer.gif", "yes.png"}, grid.Select(Function(row) row("ViewPermissionsImage")))
        Assert.Equal({"yes.png", "yes.png", "spacer.gif"}, grid.Select(Function(row) row("ModifyPermissionsImage")))
        Assert.Equal({"expires_at.png", "spacer.gif", "spacer.gif"}, grid.Select(Function(row) row("ExpiresAtImage")))
        Assert.Equal({"spacer.gif", "spacer.gif", "black-toggle-16.png"}, grid.Select(Function(row) row("ExpiresChangeImage")))
        Assert.Equal({"yes.png", "spacer.gif", "spacer.gif"}, grid.Select(Function(row) row("OneTimeAccessImage")))
        ' Only John Smith has notes: the groups' null and empty notes hide the icon.
        Assert.Equal({"comment.png", Nothing, Nothing}, grid.Select(Function(row) If(row.ContainsKey("AccessNotesImage"), row("AccessNotesImage"), Nothing)))
        ' Served from a virtual directory, each image and script of the page, the ticks and jQuery among them, stays inside it.
        Dim deployed As New Uri("http://localhost/app/passwords/shared/viewindividualpermissions.aspx")
        ' Each src is resolved against a page under /app. A relative or app-relative path stays
        ' under /app, but a root-absolute one such as /images/x.png resolves outside it and fails.
        For Each source As Match In Regex.Matches(page, " src=""([^""]*)""")
            Assert.StartsWith("/app/", New Uri(deployed, source.Groups(1).Value).AbsolutePath)
        Next
    End Sub

    <Fact>
    Public Sub An_id_with_no_record_opens_an_empty_popup()
        Dim page As String = server.Fetch(99)
        ' The heading renders Title (PasswordList), so with both session values empty only " ()"
        ' remains.
        Assert.Contains("<h3 class=""passwordList""> ()</h3>", page)
        Assert.Contains("No records to display.", page)
        Assert.Empty(Rows(page))
    End Sub

    <Fact>
    Public Sub Each_rows_tooltips_show_its_notes_and_its_UserID()
        Dim john = Rows(server.Fetch(1))(0)
        ' The tooltip is decoded, so the raw characters <, > and & of the note must come through
        ' intact.
        Assert.Equal("On call <24/7> & weekends", john("NotesTitle"))
        Assert.Equal("acme\jsmith", john("NameTitle"))
        For Each row In Rows(server.Fetch(2))
            Assert.Equal("Notes of " & row("Name"), row("NotesTitle"))
            Assert.Equal("acme\" & row("Name").Replace(" ", ""), row("NameTitle"))
        Next
    End Sub

    <Fact>
    Public Sub Pages_through_the_list_five_rows_a_page()
        Dim first As String = server.Fetch(2)
        Assert.Equal(server.Users.Take(5), Names(first))
        ' RadGrid1$ctl00 is the table view's unique name. Page$2 is GridView's 1-based page
        ' command, which sets PageIndex to 1 and shows users 6 to 10.
        Dim second As String = server.PostBack(2, first, "__EVENTTARGET", "RadGrid1$ctl00", "__EVENTARGUMENT", "Page$2")
        Assert.Equal(server.Users.Skip(5).Take(5), Names(second))
        ' Typing 3 gives Max(Min(3, 3), 1) - 1 = index 2, the last page, holding users 11 and 12.
        Dim third As String = server.PostBack(2, second, Pager(second) & "PageBox", "3", Pager(second) & "GoToPage", "Go")
        Assert.Equal(server.Users.Skip(10), Names(third))
        ' Changing the size to 10 also resets PageIndex to 0, so the first ten users show, not
        ' page 3 of the new size.
        Dim larger As String = server.PostBack(2, third, Pager(third) & "PageSizeBox", "10", Pager(third) & "ChangePageSize", "Change")
        Assert.Equal(server.Users.Take(10), Names(larger))
    End Sub

    <Fact>
    Public Sub Sorts_by_a_header_and_reverses_on_a_second_click()
        ' The first Sort$UserSecurityGroup sets the order to "UserSecurityGroup"; the same command
        ' again finds it equal and sets "UserSecurityGroup DESC". Zero-padded names make string
        ' order equal numeric order: User 01–05, then User 12–08.
        Dim ascending As String = server.PostBack(2, server.Fetch(2), "__EVENTTARGET", "RadGrid1$ctl00", "__EVENTARGUMENT", "Sort$UserSecurityGroup")
        Assert.Equal(server.Users.OrderBy(Function(user) user).Take(5), Names(ascending))
        Dim descending As String = server.PostBack(2, ascending, "__EVENTTARGET", "RadGrid1$ctl00", "__EVENTARGUMENT", "Sort$UserSecurityGroup")
        Assert.Equal(server.Users.OrderByDescending(Function(user) user).Take(5), Names(descending))
    End Sub
End Class
