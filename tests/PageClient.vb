''' <summary>
''' Works the page over HTTP as a browser does: keeps the session cookie, and posts the form back
''' with the fields a browser would send (hidden ones, texts, ticked boxes, the chosen radio).
''' </summary>
Public Class PageClient
    ''' <summary>
    ''' Root of the running site, read once from BEDSORES_URL; every URL below is built on it.
    ''' </summary>
    Public Shared ReadOnly BaseUrl As String = Environment.GetEnvironmentVariable("BEDSORES_URL")
    ''' <summary>
    ''' Every request this client sends shares this container, so the session cookie from sign-in
    ''' reaches the page. Replacing it, as one test does, drops the session.
    ''' </summary>
    Public Cookies As New CookieContainer
    ''' <summary>
    ''' Send sets Status, Location and Html from the last response, and FormFields, Value and
    ''' ViewRow all read Html, so they reflect the latest page.
    ''' </summary>
    Public Status As HttpStatusCode
    Public Location As String
    Public Html As String
    ''' <summary>
    ''' Open sets this, and PostBack posts back to the same page URL, so Open must come first.
    ''' </summary>
    Private _url As String

    Public Shared Function SignedIn() As PageClient
        Dim client As New PageClient
        ' The sign-in handler takes UserCode and hocode from the query. With no ReturnUrl it
        ' answers with text, and the session cookie lands in Cookies.
        client.Send(BaseUrl & "/Login.aspx?UserCode=NURSE1&hocode=H1", Nothing)
        Return client
    End Function

    Public Function Open(ByVal ptNo As String, ByVal ipNo As String, Optional ByVal doCode As String = "D1") As String
        ' The query values are joined in without escaping, so callers pass plain ids such as those
        ' NewId makes.
        _url = BaseUrl & "/NS/NSBedSoresentryform.aspx?Pt_No=" & ptNo & "&IpNo=" & ipNo & "&DoCode=" & doCode
        Return Send(_url, Nothing)
    End Function

    ''' <summary>Posts the form back as if target were pressed; a Nothing value leaves the field out (an unticked box).</summary>
    Public Function PostBack(ByVal target As String, Optional ByVal changes As Dictionary(Of String, String) = Nothing) As String
        ' The fields start from what the last page rendered, so hidden fields such as hdnedit go
        ' back unchanged unless changes override them.
        Dim fields As Dictionary(Of String, String) = FormFields()
        fields("__EVENTTARGET") = target
        If changes IsNot Nothing Then
            For Each change In changes
                ' A Nothing value removes the field, which is how an unticked box is posted; any
                ' other value adds or replaces the field.
                If change.Value Is Nothing Then fields.Remove(change.Key) Else fields(change.Key) = change.Value
            Next
        End If
        ' Keys and values are both escaped, so spaces and ampersands in the texts survive.
        Return Send(_url, String.Join("&", fields.Select(Function(f) Uri.EscapeDataString(f.Key) & "=" & Uri.EscapeDataString(f.Value))))
    End Function

    ''' <summary>Presses the view button of the list's row (0 for the first).</summary>
    Public Function ViewRow(ByVal row As Integer) As String
        ' Finds the row's image button by the name ending in imgView; row counts from zero in page
        ' order. The button is sent as its .x and .y click coordinates, with an empty
        ' __EVENTTARGET.
        Dim name As String = Regex.Matches(Html, "name=""([^""]*imgView)""")(row).Groups(1).Value
        Return PostBack("", New Dictionary(Of String, String) From {{name & ".x", "5"}, {name & ".y", "5"}})
    End Function

    Public Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        ' Mirrors what a browser submits. Disabled inputs, plain buttons and image buttons are
        ' left out, and boxes and radios are sent only when checked. Other inputs go with their
        ' value, or "" when they have none.
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim type As String = Attribute(tag.Value, "type"), name As String = Attribute(tag.Value, "name")
            If name Is Nothing OrElse tag.Value.Contains("disabled=") OrElse type = "button" OrElse type = "image" Then Continue For
            If (type = "checkbox" OrElse type = "radio") AndAlso Not tag.Value.Contains("checked=") Then Continue For
            fields(name) = If(Attribute(tag.Value, "value"), "")
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.Singleline)
            ' Textarea content is HTML-decoded, as a browser would read it.
            If Not area.Groups(1).Value.Contains("disabled=") Then fields(Attribute(area.Value, "name")) = Web.HttpUtility.HtmlDecode(area.Groups(2).Value)
        Next
        Return fields
    End Function

    ''' <summary>What the control shows: a text's value, a box's tick ("checked" or ""), a radio list's choice.</summary>
    Public Function Value(ByVal id As String) As String
        ' A textarea is tried first because its content sits between its tags rather than in a
        ' value attribute.
        Dim area As Match = Regex.Match(Html, "<textarea\b[^>]*id=""" & id & """[^>]*>(.*?)</textarea>", RegexOptions.Singleline)
        If area.Success Then Return Web.HttpUtility.HtmlDecode(area.Groups(1).Value)
        Dim tag As String = Regex.Match(Html, "<input\b[^>]*id=""" & id & """[^>]*>").Value
        If Attribute(tag, "type") = "checkbox" OrElse Attribute(tag, "type") = "radio" Then Return If(tag.Contains("checked="), "checked", "")
        Return Web.HttpUtility.HtmlDecode(Attribute(tag, "value"))
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        ' The pattern needs whitespace before the name and double quotes around the value. So an
        ' attribute such as data-value does not match a search for value.
        Dim found As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, found.Groups(1).Value, Nothing)
    End Function

    Public Function Send(ByVal url As String, ByVal body As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        request.CookieContainer = Cookies
        ' Redirects are not followed, so a test can see the 302 status and its Location header
        ' itself.
        request.AllowAutoRedirect = False
        If body IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Using writer As New StreamWriter(request.GetRequestStream())
                writer.Write(body)
            End Using
        End If
        Dim response As HttpWebResponse
        Try
            response = request.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            response = ex.Response
        End Try
        Using response
            Status = response.StatusCode
            Location = response.Headers("Location")
            Using reader As New StreamReader(response.GetResponseStream())
                Html = reader.ReadToEnd()
            End Using
        End Using
        Return Html
    End Function
End Class

''' <summary>The test site's database, for what another part of the hospital system writes and for checks.</summary>
Public Class TestDatabase
    Public Shared ReadOnly File As String = Path.Combine(Environment.GetEnvironmentVariable("BEDSORES_SITE"), "App_Data", "BedSores.db")

    Public Shared Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("Mono.Data.Sqlite")
        Using connection As DbConnection = factory.CreateConnection()
            connection.ConnectionString = "Data Source=" & File
            connection.Open()
            Using command As DbCommand = connection.CreateCommand()
                command.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    Dim parameter As DbParameter = command.CreateParameter()
                    parameter.ParameterName = "@p" & i
                    parameter.Value = values(i)
                    command.Parameters.Add(parameter)
                Next
                Dim table As New DataTable
                Using reader As DbDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
                Return table
            End Using
        End Using
    End Function
End Class
