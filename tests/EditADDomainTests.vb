Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

' Drives admin/addomains/edit.aspx as start.sh serves it, on rows of its own.
Public Class EditADDomainTests
    ''' <summary>
    ''' Each request appends the row id to this address. The page must be served at this address,
    ''' and the database must accept the connection string below.
    ''' </summary>
    Private Const PageUrl As String = "http://localhost:8080/admin/addomains/edit.aspx?id="
    Private Const ConnectionString As String = "Host=localhost;Database=addomains;Username=addomains;Password=addomains"

    Private ReadOnly client As New HttpClient()
    ''' <summary>
    ''' These are the ids of the rows this instance inserts. xUnit builds a new instance for each
    ''' test, so every test works on freshly inserted rows.
    ''' </summary>
    Private ReadOnly siteA, siteB, accountA, accountB, domainID As Integer

    Public Sub New()
        ' The first 8 hex digits of a new GUID make the names unique for each run.
        Dim name As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        siteA = Insert("INSERT INTO Sites (SiteName) VALUES (@p0) RETURNING SiteID", "Site A " & name)
        siteB = Insert("INSERT INTO Sites (SiteName) VALUES (@p0) RETURNING SiteID", "Site B " & name)
        accountA = Insert("INSERT INTO PrivilegedAccounts (AccountName) VALUES (@p0) RETURNING PrivilegedAccountID", "read A " & name)
        accountB = Insert("INSERT INTO PrivilegedAccounts (AccountName) VALUES (@p0) RETURNING PrivilegedAccountID", "read B " & name)
        ' The domain starts on siteB and accountA with both flags false. Post sends siteA,
        ' accountB and True, so every editable field changes and a save that dropped any one of
        ' them would fail the comparison.
        domainID = Insert("INSERT INTO ADDomains (ADDomainNetBIOS, FQDN, ADDomainLDAP, SiteID, PrivilegedAccountReadID, DefaultDomain, UsedForAuthentication, LDAP) " &
                          "VALUES (@p0, 'corp.example.com', 'DC=corp,DC=example,DC=com', @p1, @p2, true, false, false) RETURNING ADDomainID",
                          "CORP" & name, siteB, accountA)
    End Sub

    Private Shared Function Insert(sql As String, ParamArray values() As Object) As Integer
        Using conn As New NpgsqlConnection(ConnectionString)
            conn.Open()
            Using cmd As New NpgsqlCommand(sql, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, values(i))
                Next
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    Private Function StoredDomain() As String
        Using conn As New NpgsqlConnection(ConnectionString)
            conn.Open()
            ' concat_ws joins the eight columns with '|', so a single string comparison checks the
            ' whole row. PostgreSQL renders booleans as t and f in text.
            Using cmd As New NpgsqlCommand("SELECT concat_ws('|', ADDomainNetBIOS, FQDN, ADDomainLDAP, SiteID, PrivilegedAccountReadID, DefaultDomain, UsedForAuthentication, LDAP) FROM ADDomains WHERE ADDomainID = @id", conn)
                cmd.Parameters.AddWithValue("id", domainID)
                Return CStr(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    Private Function Open(id As Integer) As String
        Dim response As HttpResponseMessage = client.GetAsync(PageUrl & id).Result
        ' EnsureSuccessStatusCode throws on any status that is not 2xx, so a server error fails
        ' the test here.
        response.EnsureSuccessStatusCode()
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ' Posts the form as a browser would after the user clicked eventTarget.
    Private Function Post(eventTarget As String, netBIOS As String) As String
        Dim fields As New Dictionary(Of String, String)
        ' Every hidden field from a fresh GET is copied, such as the view state, so the server
        ' handles the request as a postback of this page. The pattern depends on the exact name,
        ' id, value attribute order, and values are HTML-decoded because they are encoded in the
        ' markup.
        For Each hidden As Match In Regex.Matches(Open(domainID), "<input type=""hidden"" name=""([^""]+)"" id=""[^""]+"" value=""([^""]*)""")
            fields(hidden.Groups(1).Value) = WebUtility.HtmlDecode(hidden.Groups(2).Value)
        Next
        ' __EVENTTARGET names the control the LinkButton would report, so ASP.NET raises that
        ' button's Click.
        fields("__EVENTTARGET") = eventTarget
        fields("ADDomainNetBIOS") = netBIOS
        fields("FQDN") = "new.example.com"
        fields("ADDomainLDAP") = "DC=new,DC=example,DC=com"
        ' These are option values, that is, the ids inserted in the constructor.
        fields("Sites") = siteA.ToString()
        fields("PrivilegedAccountRead") = accountB.ToString()
        ' "True" matches the radio item values the page renders from booleans.
        fields("UsedForAuthentication") = "True"
        fields("LDAP") = "True"
        Dim response As HttpResponseMessage = client.PostAsync(PageUrl & domainID, New FormUrlEncodedContent(fields)).Result
        response.EnsureSuccessStatusCode()
        Return response.Content.ReadAsStringAsync().Result
    End Function

    <Fact>
    Public Sub Open_ShowsTheRecordsValuesAndSelections()
        Dim html As String = Open(domainID)
        Assert.Contains("value=""corp.example.com""", html)
        Assert.Contains("value=""DC=corp,DC=example,DC=com""", html)
        Assert.Contains($"<option selected=""selected"" value=""{siteB}"">", html)
        Assert.Contains($"<option selected=""selected"" value=""{accountA}"">", html)
        Assert.Matches("default-domain-yes-16\.png[^>]*/>\s*<span id=""StatusLabel"">Yes<", html)
        ' The item with suffix _1 is the "False" radio, and here it is checked.
        Assert.Matches("value=""False"" checked=""checked"" /><label for=""UsedForAuthentication_1"">", html)
        Assert.Matches("value=""False"" checked=""checked"" /><label for=""LDAP_1"">", html)

        ' This row leaves DefaultDomain unset, so the test relies on the column's default giving
        ' "No".
        Dim otherDomain As Integer = Insert("INSERT INTO ADDomains (ADDomainNetBIOS, ADDomainLDAP, SiteID, PrivilegedAccountReadID) VALUES ('OTHER', 'DC=other', @p0, @p1) RETURNING ADDomainID", siteA, accountA)
        Assert.Matches("default-domain-no-16\.png[^>]*/>\s*<span id=""StatusLabel"">No<", Open(otherDomain))
    End Sub

    <Fact>
    Public Sub Save_StoresEveryEditedField()
        Dim html As String = Post("SaveButton", "NEWCORP")
        ' The field order is
        ' NetBIOS|FQDN|LDAP|Site|Account|DefaultDomain|UsedForAuthentication|LDAP flag. The first
        ' t is DefaultDomain, which was inserted as true and is never written by a save.
        Assert.Equal($"NEWCORP|new.example.com|DC=new,DC=example,DC=com|{siteA}|{accountB}|t|t|t", StoredDomain())
        ' Saving does not redirect, so the response shows the posted name.
        Assert.Contains("value=""NEWCORP""", html)
    End Sub

    <Fact>
    Public Sub Save_WithTheNetBIOSNameEmpty_StoresNothing()
        Dim stored As String = StoredDomain()
        ' An empty NetBIOS name must fail validation, leaving the row equal to the snapshot taken
        ' before the post.
        Post("SaveButton", "")
        Assert.Equal(stored, StoredDomain())
    End Sub

    <Fact>
    Public Sub Cancel_StoresNothingAndShowsTheStoredValues()
        Dim stored As String = StoredDomain()
        ' HttpClient follows Cancel's redirect with a GET, so the html shows the stored values
        ' rather than the posted ones.
        Dim html As String = Post("CancelButton", "NEWCORP")
        Assert.Equal(stored, StoredDomain())
        Assert.Contains("value=""corp.example.com""", html)
        Assert.DoesNotContain("value=""NEWCORP""", html)
    End Sub
End Class
