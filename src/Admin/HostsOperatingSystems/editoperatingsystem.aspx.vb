Imports System.Web.Configuration
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Mono.Data.Sqlite
Imports Telerik.Web.UI

''' <summary>Edits the operating system whose id is in the query string.</summary>
Partial Public Class admin_hostsoperatingsystems_editoperatingsystem
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Each of these fields is matched by ID to a server control in the page markup, and WithEvents
    ''' lets the Handles clauses below attach the Load, SaveButton and CancelButton handlers.
    ''' </summary>
    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents litHead As Literal
    Protected WithEvents form1 As HtmlForm
    Protected WithEvents RadScriptManager1 As RadScriptManager
    Protected WithEvents MainPanel As RadAjaxPanel
    Protected WithEvents Image2 As Image
    Protected WithEvents Label1 As Label
    Protected WithEvents Label2 As Label
    Protected WithEvents Label3 As Label
    Protected WithEvents Label5 As Label
    Protected WithEvents HostTypes As RadComboBox
    Protected WithEvents OperatingSystem As TextBox
    Protected WithEvents ADAttribute As TextBox
    Protected WithEvents HeartbeatStartHour As RadTimePicker
    Protected WithEvents HeartbeatEndHour As RadTimePicker
    Protected WithEvents SaveButton As LinkButton
    Protected WithEvents CancelButton As LinkButton
    Protected WithEvents RequiredFieldValidator1 As RequiredFieldValidator
    Protected WithEvents RequiredFieldValidator2 As RequiredFieldValidator
    Protected WithEvents ValidationSummary1 As ValidationSummary
    Protected WithEvents Hidden_HeartbeatStartHour As TextBox
    Protected WithEvents Hidden_HeartbeatEndHour As TextBox

    ''' <summary>
    ''' Opens a connection from the "App" connection string. The caller receives it already open and
    ''' must dispose it, which every caller here does with Using.
    ''' </summary>
    Private Function OpenConnection() As SqliteConnection
        Dim connection As New SqliteConnection(WebConfigurationManager.ConnectionStrings("App").ConnectionString)
        connection.Open()
        Return connection
    End Function

    Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' On a postback the posted values must survive, because Load runs before the button click
        ' handlers. Rebinding here would overwrite the user's edits with the stored row, and Save
        ' would then write the old values back.
        If IsPostBack Then Return
        Using connection = OpenConnection()
            Using command As New SqliteCommand("SELECT HostTypeID, HostType FROM HostTypes ORDER BY HostType", connection)
                Using reader = command.ExecuteReader()
                    ' The list is filled before the record is read so that the stored HostTypeID
                    ' can be selected among the loaded items. DataBind sits inside the reader's
                    ' Using block because it must consume the forward-only reader before the
                    ' reader is closed.
                    HostTypes.DataTextField = "HostType"
                    HostTypes.DataValueField = "HostTypeID"
                    HostTypes.DataSource = reader
                    HostTypes.DataBind()
                End Using
            End Using
            Using command As New SqliteCommand("SELECT HostTypeID, OperatingSystem, ADAttribute, HeartbeatStartHour, HeartbeatEndHour FROM OperatingSystems WHERE OperatingSystemID = @id", connection)
                ' If no row has this id, Read returns False and every field keeps its empty
                ' default.
                command.Parameters.AddWithValue("@id", Request.QueryString("id"))
                Using reader = command.ExecuteReader()
                    If reader.Read() Then
                        HostTypes.SelectedValue = reader("HostTypeID").ToString()
                        OperatingSystem.Text = reader("OperatingSystem").ToString()
                        ADAttribute.Text = reader("ADAttribute").ToString()
                        ' The stored value is a whole hour. For example, 8 becomes
                        ' TimeSpan.FromHours(8), which the picker shows as "08:00".
                        HeartbeatStartHour.SelectedTime = TimeSpan.FromHours(CInt(reader("HeartbeatStartHour")))
                        HeartbeatEndHour.SelectedTime = TimeSpan.FromHours(CInt(reader("HeartbeatEndHour")))
                    End If
                End Using
            End Using
        End Using
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' When a validator fails, the handler returns without touching the database or closing the
        ' window. The posted values stay in the form for correction.
        If Not IsValid Then Return
        Using connection = OpenConnection()
            Using command As New SqliteCommand("UPDATE OperatingSystems SET HostTypeID = @hostTypeId, OperatingSystem = @operatingSystem, ADAttribute = @adAttribute, HeartbeatStartHour = @startHour, HeartbeatEndHour = @endHour WHERE OperatingSystemID = @id", connection)
                command.Parameters.AddWithValue("@hostTypeId", HostTypes.SelectedValue)
                command.Parameters.AddWithValue("@operatingSystem", OperatingSystem.Text)
                command.Parameters.AddWithValue("@adAttribute", ADAttribute.Text)
                ' Only the hour part is stored, so a picked "07:30" is saved as 7 and reads back
                ' as "07:00".
                command.Parameters.AddWithValue("@startHour", HeartbeatStartHour.SelectedTime.Value.Hours)
                command.Parameters.AddWithValue("@endHour", HeartbeatEndHour.SelectedTime.Value.Hours)
                ' The postback goes to the same URL, so the id is read again from the query string
                ' rather than kept in page state.
                command.Parameters.AddWithValue("@id", Request.QueryString("id"))
                command.ExecuteNonQuery()
            End Using
        End Using
        ' The close script is emitted only after the update has run.
        CloseWindow()
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        CloseWindow()
    End Sub

    ''' <summary>Ends the edit: the page closes the window it was opened in.</summary>
    Private Sub CloseWindow()
        ' The script is written into the response, so it runs only when the browser renders the
        ' page returned by this postback.
        litHead.Text = "<script type=""text/javascript"">window.close();</script>"
    End Sub
End Class
