''' <summary>
''' Drives the pending procedures page end to end through the Site helpers. Each test inserts rows
''' with AddRequest under a doctor code of its own, opens the page with GetPage, replays form
''' postbacks with PostBack or Search, and reads the grid back with Patients. The cancellation tests
''' call the page method through CallPageMethod and then check the stored row with Sql.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' Fixed base date: requests are placed at offsets from it, so the expected order and the date
    ''' filters give the same result on every run.
    ''' </summary>
    Private Shared ReadOnly Day As New Date(2026, 11, 2)

    ''' <summary>
    ''' Builds a dictionary from alternating name and value pairs; a repeated name keeps its last
    ''' value, and an odd count fails when reading the missing value.
    ''' </summary>
    Private Shared Function Changes(ParamArray pairs() As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)()
        For i = 0 To pairs.Length - 1 Step 2
            result(pairs(i)) = pairs(i + 1)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Adds __EVENTTARGET=btnSearch after the given fields, so the server handles the postback as a
    ''' search click and the caller cannot override it.
    ''' </summary>
    Private Shared Function Search(ByVal html As String, ByVal query As String, ParamArray fields() As String) As String
        Return PostBack(html, query, Changes(fields.Concat({"__EVENTTARGET", "btnSearch"}).ToArray()))
    End Function

    <Fact>
    Public Sub OpensThePage()
        Dim html = GetPage("?DoCode=O'1")
        Assert.StartsWith("<!DOCTYPE html>", html)
        Assert.Contains("var DoCode = 'O\u00271';", html)
        For Each id In {"txtFDate", "txtTDate", "ddlSearch", "txtSearch", "btnSearch", "btnClear", "btnClose"}
            Assert.Contains("id=""" & id & """", html)
        Next
    End Sub

    <Fact>
    Public Sub ListsTheDoctorsPendingRequestsByDate()
        ' Expected order is Earlier, Later, NoPriority by date; the cancelled row is left out by
        ' its status and OtherDoctor by its doctor code.
        AddRequest("L1", Day.AddDays(2), "Later", priority:="H", photo:="p7.jpg")
        AddRequest("L1", Day, "Earlier")
        AddRequest("L1", Day.AddDays(1), "Cancelled", status:="C")
        AddRequest("L2", Day, "OtherDoctor")
        ' AddRequest's PR_SLNO becomes @p0, so the priority is cleared after the insert, and the
        ' row must still be listed.
        Sql("UPDATE PENDING_PROCEDURES SET PRC_PRIORITY = NULL WHERE PR_SLNO = @p0", AddRequest("L1", Day.AddDays(3), "NoPriority"))
        Dim html = GetPage("?DoCode=L1")
        Assert.Equal({"Earlier", "Later", "NoPriority"}, Patients(html))
        ' An empty photo gets the placeholder image, while a named photo is served from the Photos
        ' folder.
        Assert.Contains("src='../Img/nophoto.png'", html)
        Assert.Contains("src='../Photos/p7.jpg'", html)
        Assert.Contains("title='High Priority'", html)
        Assert.Contains(">02/11/2026<", html)
    End Sub

    <Fact>
    Public Sub SearchesByDatesTypeAndField()
        AddRequest("S1", Day, "Ann OP")
        ' The 23:00 row on the To date must be included, so the To date covers its whole day; the
        ' row two days out is excluded.
        AddRequest("S1", Day.AddDays(1).AddHours(23), "Ann OP last day")
        AddRequest("S1", Day.AddDays(2), "Ann OP too late")
        AddRequest("S1", Day, "Ann IP", type:="IP")
        AddRequest("S1", Day, "Bob OP")
        Dim html = Search(GetPage("?DoCode=S1"), "?DoCode=S1", "txtFDate", "02/11/2026", "txtTDate", "03/11/2026",
                          "radio", "OP", "ddlSearch", "PatientName", "txtSearch", "ann")
        Assert.Equal({"Ann OP", "Ann OP last day"}, Patients(html))
        ' Posts from the result page, so its dates are kept: with ALL types and doctor S1 the four
        ' rows inside the range match, and the too-late row does not.
        html = Search(html, "?DoCode=S1", "radio", "ALL", "ddlSearch", "DoctorName", "txtSearch", "S1")
        Assert.Equal(4, Patients(html).Length)
    End Sub

    <Fact>
    Public Sub RefusesABadSearchAndKeepsTheList()
        AddRequest("E1", Day, "First")
        AddRequest("E1", Day.AddDays(5), "Second")
        Dim page = GetPage("?DoCode=E1")
        ' Both bad searches post from the original page, so each starts unfiltered; the list must
        ' stay unchanged after the error.
        Dim html = Search(page, "?DoCode=E1", "txtFDate", "2026-11-02")
        Assert.Contains("ShowError('Enter the dates as dd/MM/yyyy.')", html)
        Assert.Equal({"First", "Second"}, Patients(html))
        html = Search(page, "?DoCode=E1", "txtFDate", "05/11/2026", "txtTDate", "04/11/2026")
        Assert.Contains("ShowError('The From date must not be after the To date.')", html)
        Assert.Equal({"First", "Second"}, Patients(html))
    End Sub

    <Fact>
    Public Sub ClearListsAllPendingRequestsAgain()
        AddRequest("C1", Day, "Kept")
        AddRequest("C1", Day.AddDays(1), "Hidden")
        ' Type IP and the text "x" exclude both rows, so the grid is empty before Clear.
        Dim html = Search(GetPage("?DoCode=C1"), "?DoCode=C1", "txtFDate", "01/11/2026", "txtTDate", "02/11/2026", "txtSearch", "x", "radio", "IP")
        Assert.Empty(Patients(html))
        ' Clear must reset the dropdown back to PatientNo even though DoctorName is posted, clear
        ' the dates and check ALL.
        html = PostBack(html, "?DoCode=C1", Changes("__EVENTTARGET", "btnClear", "ddlSearch", "DoctorName"))
        Assert.Equal({"Kept", "Hidden"}, Patients(html))
        ' The lookahead asserts that no value attribute appears inside the txtFDate tag.
        Assert.Matches("id=""txtFDate""(?![^>]*value=)", html)
        Assert.Contains("<option selected=""selected"" value=""PatientNo"">", html)
        Assert.Matches("value=""ALL"" id=""radall"" type=""radio"" name=""radio"" checked", html)
    End Sub

    <Fact>
    Public Sub PagesWithTheSearchInForce()
        For i = 1 To 12
            AddRequest("P1", Day.AddHours(i), "Match " & i.ToString("00"))
            AddRequest("P1", Day.AddHours(i), "Other " & i.ToString("00"), type:="IP")
        Next
        ' Twelve OP rows match; the first page shows ten.
        Dim html = Search(GetPage("?DoCode=P1"), "?DoCode=P1", "radio", "OP")
        Assert.Equal(10, Patients(html).Length)
        ' Page$2 is the grid's paging argument; the second page must hold the remaining 12 − 10 =
        ' 2 matches, so the search stays in force while paging.
        html = PostBack(html, "?DoCode=P1", Changes("__EVENTTARGET", "grdPatients", "__EVENTARGUMENT", "Page$2"))
        Assert.Equal({"Match 11", "Match 12"}, Patients(html))
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        ' The close button is posted as its name and caption pair, the way a browser reports which
        ' submit button was pressed.
        Dim html = PostBack(GetPage("?DoCode=Z1"), "?DoCode=Z1", Changes("btnClose", "Close [Alt+O]"))
        Assert.Contains("window.close();", html)
    End Sub

    Private Shared Function Cancel(ByVal slno As Integer, ByVal reason As String) As Newtonsoft.Json.Linq.JObject
        Dim answer = CallPageMethod("CancelRequest", "{""slno"":" & slno & ",""reason"":""" & reason & """,""userCode"":""U7""}")
        ' The page method's answer sits under "d", and its text is parsed again to reach Cancelled
        ' and Message.
        Return Newtonsoft.Json.Linq.JObject.Parse(Newtonsoft.Json.Linq.JObject.Parse(answer)("d").ToString())
    End Function

    <Fact>
    Public Sub CancelsAPendingRequest()
        Dim slno = AddRequest("X1", Day, "ToCancel")
        AddRequest("X1", Day, "Stays")
        Dim answer = Cancel(slno, "Patient discharged")
        Assert.True(CBool(answer("Cancelled")), answer.ToString())
        Dim row = Sql("SELECT PRC_STATUS, PRC_CANCEL_REASON, PRC_CANCEL_USER, PRD_CANCEL_DATE FROM PENDING_PROCEDURES WHERE PR_SLNO = @p0", slno).Rows(0)
        Assert.Equal({"C", "Patient discharged", "U7"}, {row(0), row(1), row(2)})
        ' Only the date part is compared, since the cancel time is set when the call runs.
        Assert.Equal(Date.Today, CDate(row(3)).Date)
        Assert.Equal({"Stays"}, Patients(GetPage("?DoCode=X1")))
    End Sub

    <Fact>
    Public Sub RefusesABlankReasonOrARequestNoLongerPending()
        Dim slno = AddRequest("X2", Day, "Pending")
        Dim cancelled = AddRequest("X2", Day, "Done", status:="C")
        Dim answer = Cancel(slno, " ")
        Assert.False(CBool(answer("Cancelled")))
        Assert.Equal("Please enter the reason of cancellation.", answer("Message").ToString())
        answer = Cancel(cancelled, "Again")
        Assert.False(CBool(answer("Cancelled")))
        Assert.Equal("This request is no longer pending.", answer("Message").ToString())
        ' Neither refused call may have stored a reason.
        Assert.Equal(0, Sql("SELECT PR_SLNO FROM PENDING_PROCEDURES WHERE PRC_CANCEL_REASON IS NOT NULL AND DO_CODE = 'X2'").Rows.Count)
    End Sub
End Class
