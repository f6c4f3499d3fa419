Imports System.Configuration
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Npgsql

''' <summary>
''' Page that edits one ADDomains row, chosen by the id in the query string. It fills the form from
''' the database on the first GET and writes the edited fields back when Save is clicked.
''' </summary>
Public Class admin_addomains_edit
    Inherits System.Web.UI.Page

    Protected WithEvents litHead As Literal
    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents RadScriptManager1 As Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Telerik.Web.UI.RadAjaxManager
    Protected WithEvents Image2 As Image
    Protected WithEvents Label5 As Label
    Protected WithEvents ADDomainNetBIOS As TextBox
    Protected WithEvents Label2 As Label
    Protected WithEvents FQDN As TextBox
    Protected WithEvents Label1 As Label
    Protected WithEvents ADDomainLDAP As TextBox
    Protected WithEvents Label7 As Label
    Protected WithEvents Sites As Telerik.Web.UI.RadComboBox
    Protected WithEvents Label6 As Label
    Protected WithEvents PrivilegedAccountRead As Telerik.Web.UI.RadComboBox
    Protected WithEvents Label3 As Label
    Protected WithEvents StatusImage As Image
    Protected WithEvents StatusLabel As Label
    Protected WithEvents Label4 As Label
    Protected WithEvents UsedForAuthentication As RadioButtonList
    Protected WithEvents Label13 As Label
    Protected WithEvents Label8 As Label
    Protected WithEvents LDAP As RadioButtonList
    Protected WithEvents SaveButton As LinkButton
    Protected WithEvents CancelButton As LinkButton
    Protected WithEvents RequiredFieldValidator1 As RequiredFieldValidator
    Protected WithEvents RequiredFieldValidator2 As RequiredFieldValidator
    Protected WithEvents ValidationSummary1 As ValidationSummary
    Protected WithEvents form1 As HtmlForm

    ''' <summary>
    ''' This is read again on every access, postbacks included, so the form must post back to a URL
    ''' that still carries ?id=. A non-numeric id makes CInt throw InvalidCastException.
    ''' </summary>
    Private ReadOnly Property ADDomainID As Integer
        Get
            Return CInt(Request.QueryString("id"))
        End Get
    End Property

    Private Function OpenConnection() As NpgsqlConnection
        ' The connection string comes from the ADDomains entry in configuration. The caller owns
        ' the returned open connection and disposes of it with Using.
        Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ADDomains").ConnectionString)
        conn.Open()
        Return conn
    End Function

    ''' <summary>
    ''' Binds the list straight to a live data reader, so DataBind must read every row before the
    ''' reader is disposed. Closing the reader also frees the connection for the next command,
    ''' because Npgsql allows only one open reader per connection.
    ''' </summary>
    Private Shared Sub FillList(list As ListControl, sql As String, textField As String, valueField As String, conn As NpgsqlConnection)
        Using cmd As New NpgsqlCommand(sql, conn)
            Using reader As NpgsqlDataReader = cmd.ExecuteReader()
                list.DataTextField = textField
                list.DataValueField = valueField
                list.DataSource = reader
                list.DataBind()
            End Using
        End Using
    End Sub

    Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loading runs only on the first GET. On a postback, Load runs before the button Click
        ' handlers, so reloading here would overwrite the user's edits before SaveButton_Click
        ' reads them.
        If IsPostBack Then Return

        ' Both lists are bound before the row is read so that the SelectedValue assignments below
        ' find their options. Setting a SelectedValue that matches no option throws
        ' ArgumentOutOfRangeException.
        Using conn As NpgsqlConnection = OpenConnection()
            FillList(Sites, "SELECT SiteID, SiteName FROM Sites ORDER BY SiteName", "SiteName", "SiteID", conn)
            FillList(PrivilegedAccountRead, "SELECT PrivilegedAccountID, AccountName FROM PrivilegedAccounts ORDER BY AccountName", "AccountName", "PrivilegedAccountID", conn)
            Using cmd As New NpgsqlCommand("SELECT ADDomainNetBIOS, FQDN, ADDomainLDAP, SiteID, PrivilegedAccountReadID, DefaultDomain, UsedForAuthentication, LDAP FROM ADDomains WHERE ADDomainID = @ADDomainID", conn)
                cmd.Parameters.AddWithValue("ADDomainID", ADDomainID)
                Using reader As NpgsqlDataReader = cmd.ExecuteReader()
                    ' If no row matches the id, this code fills no fields and selects nothing.
                    If reader.Read() Then
                        ADDomainNetBIOS.Text = reader("ADDomainNetBIOS").ToString()
                        FQDN.Text = reader("FQDN").ToString()
                        ADDomainLDAP.Text = reader("ADDomainLDAP").ToString()
                        Sites.SelectedValue = reader("SiteID").ToString()
                        PrivilegedAccountRead.SelectedValue = reader("PrivilegedAccountReadID").ToString()
                        ' DefaultDomain is only displayed here, as an image and a Yes/No label.
                        ' The UPDATE in SaveButton_Click never writes it, so saving keeps its
                        ' stored value.
                        If CBool(reader("DefaultDomain")) Then
                            StatusImage.ImageUrl = "~/images/default-domain-yes-16.png"
                            StatusLabel.Text = "Yes"
                        Else
                            StatusImage.ImageUrl = "~/images/default-domain-no-16.png"
                            StatusLabel.Text = "No"
                        End If
                        ' A boolean column's ToString gives "True" or "False", so the radio items
                        ' need exactly those values. On save, CBool turns the same strings back
                        ' into booleans.
                        UsedForAuthentication.SelectedValue = reader("UsedForAuthentication").ToString()
                        LDAP.SelectedValue = reader("LDAP").ToString()
                    End If
                End Using
            End Using
        End Using
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' The LinkButton's Click runs only after the validators have been evaluated on the server.
        ' A post that skips client script, such as one with an empty required field, therefore
        ' stores nothing.
        If Not Page.IsValid Then Return

        Using conn As NpgsqlConnection = OpenConnection()
            Using cmd As New NpgsqlCommand("UPDATE ADDomains SET ADDomainNetBIOS = @ADDomainNetBIOS, FQDN = @FQDN, ADDomainLDAP = @ADDomainLDAP, SiteID = @SiteID, PrivilegedAccountReadID = @PrivilegedAccountReadID, UsedForAuthentication = @UsedForAuthentication, LDAP = @LDAP WHERE ADDomainID = @ADDomainID", conn)
                cmd.Parameters.AddWithValue("ADDomainNetBIOS", ADDomainNetBIOS.Text)
                cmd.Parameters.AddWithValue("FQDN", FQDN.Text)
                cmd.Parameters.AddWithValue("ADDomainLDAP", ADDomainLDAP.Text)
                ' Each list's selected value is an id taken from the lists bound in Page_Load. An
                ' empty selection makes CInt throw before any row is changed.
                cmd.Parameters.AddWithValue("SiteID", CInt(Sites.SelectedValue))
                cmd.Parameters.AddWithValue("PrivilegedAccountReadID", CInt(PrivilegedAccountRead.SelectedValue))
                cmd.Parameters.AddWithValue("UsedForAuthentication", CBool(UsedForAuthentication.SelectedValue))
                cmd.Parameters.AddWithValue("LDAP", CBool(LDAP.SelectedValue))
                cmd.Parameters.AddWithValue("ADDomainID", ADDomainID)
                ' Nothing is redirected after saving, so the page renders again with the posted
                ' values. If no row has the id, zero rows are updated and no error is raised.
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' Redirecting to the same URL, id included, causes a fresh GET. Page_Load then reloads the
        ' stored row and drops the unsaved edits.
        Response.Redirect(Request.RawUrl)
    End Sub

End Class
