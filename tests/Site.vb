' Talks HTTP to the site that run/test.sh starts, and SQL to its SQL Server stand-in.
Public Module Site
    Public Const PageUrl As String = "http://127.0.0.1:8080/NS/PendingProcedures.aspx"
    Const ConnectionString As String = "Data Source=127.0.0.1,14330;Initial Catalog=HIS;User ID=sa;Password=standin;Encrypt=false"

    ''' <summary>
    ''' The query must start with "?", since it is appended to the page address as it is.
    ''' </summary>
    Public Function GetPage(ByVal query As String) As String
        Using client As New WebClient()
            Return client.DownloadString(PageUrl & query)
        End Using
    End Function

    ' A full postback of the form in html: its fields as the browser would send them, with the changes given.
    Public Function PostBack(ByVal html As String, ByVal query As String, ByVal changes As IDictionary(Of String, String)) As String
        ' Starts from the page's own fields, so hidden state such as view state is posted back
        ' along with the visible inputs.
        Dim form As New Specialized.NameValueCollection()
        For Each input As Match In Regex.Matches(html, "<input[^>]*>")
            Dim name = Attribute(input.Value, "name"), type = Attribute(input.Value, "type")
            ' Buttons and submits are dropped, so no button fires unless the changes name one.
            If name Is Nothing OrElse type = "button" OrElse type = "submit" Then Continue For
            ' Unchecked radios and checkboxes are not sent, as in a browser; "checked" is found
            ' anywhere in the tag.
            If (type = "radio" OrElse type = "checkbox") AndAlso Not input.Value.Contains("checked") Then Continue For
            ' Attribute values are HTML-decoded, because the page encodes them.
            form(name) = WebUtility.HtmlDecode(If(Attribute(input.Value, "value"), ""))
        Next
        ' Only a select whose first attribute is name is found; Singleline lets the options span
        ' lines.
        For Each sel As Match In Regex.Matches(html, "<select name=""([^""]+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim chosen = Regex.Match(sel.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            ' Uses the selected option, or else the first option's value, as a browser would.
            form(sel.Groups(1).Value) = If(chosen.Success, chosen, Regex.Match(sel.Groups(2).Value, "value=""([^""]*)""")).Groups(1).Value
        Next
        ' Changes are applied last, so they override any field read from the page.
        For Each change In changes
            form(change.Key) = change.Value
        Next
        Using client As New WebClient()
            Return Text.Encoding.UTF8.GetString(client.UploadValues(PageUrl & query, form))
        End Using
    End Function

    Private Function Attribute(ByVal tag As String, ByVal name As String) As String
        ' The leading whitespace keeps a name such as "name" from matching inside a longer
        ' attribute name.
        Dim m = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(m.Success, m.Groups(1).Value, Nothing)
    End Function

    Public Function CallPageMethod(ByVal name As String, ByVal json As String) As String
        Using client As New WebClient()
            client.Headers(HttpRequestHeader.ContentType) = "application/json; charset=utf-8"
            Return client.UploadString(PageUrl & "/" & name, json)
        End Using
    End Function

    Public Function Sql(ByVal text As String, ParamArray values() As Object) As DataTable
        Using con As New SqlConnection(ConnectionString), cmd As New SqlCommand(text, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable()
            Using adapter As New SqlDataAdapter(cmd)
                adapter.Fill(table)
            End Using
            Return table
        End Using
    End Function

    ''' <summary>
    ''' Seeded from seconds since midnight × 1000 (10:00 gives 36000000), so runs at different times
    ''' insert different serial numbers.
    ''' </summary>
    Private NextSlno As Integer = CInt(Date.Now.TimeOfDay.TotalSeconds) * 1000

    ' Inserts a pending request; answers its PR_SLNO.
    Public Function AddRequest(ByVal doctor As String, ByVal procedureDate As Date, ByVal patient As String, Optional ByVal type As String = "OP",
                               Optional ByVal priority As String = "N", Optional ByVal photo As String = "", Optional ByVal status As String = "P") As Integer
        ' Incremented before the insert, so the returned value is the one just stored.
        NextSlno += 1
        Sql("INSERT INTO PENDING_PROCEDURES (PR_SLNO, PRD_DATE, PRD_ORDERED_DATE, PRC_PRIORITY, PTC_TYPE, PT_NO, PK_CODE, SAC_ALIAS, PTC_PTNAME, PTPHOTO, " &
            "DO_CODE, DOC_NAME, OU_CODE, OUC_DESC, OUTLETS, PAYMENTMODE, LB_CODE, PRC_STATUS) VALUES (@p0, @p1, @p1, @p2, @p3, @p4, 'PK1', 'Mr.', @p5, @p6, " &
            "@p7, @p8, 'OU1', @p9, 'Main', 'CASH', 'LB1', @p10)",
            NextSlno, procedureDate, priority, type, "PT" & NextSlno, patient, photo, doctor, "Dr. " & doctor, "Clinic " & doctor, status)
        Return NextSlno
    End Function

    ' The patient names in the grid of a page, in order.
    Public Function Patients(ByVal html As String) As String()
        ' Reads the label text after the 'Mr.' alias that AddRequest inserts for each patient.
        Return (From m As Match In Regex.Matches(html, "lblPatientName_\d+"">Mr\. ([^<]*)<") Select m.Groups(1).Value).ToArray()
    End Function
End Module
