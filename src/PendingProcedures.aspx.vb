Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Newtonsoft.Json
Imports System.Web.Services
Imports System.Web.Script.Services
Imports Microsoft.VisualBasic
Imports System.Web.HttpServerUtility

Partial Class NS_PendingProcedures
    Inherits System.Web.UI.Page
    Shared PatientName As String
    Shared PNoS As String
    Shared ProcCom As String

    ''' <summary>
    ''' Base query for the grid: it returns only rows whose status is 'P', and it returns the
    ''' configured photo path as the Photo column of every row. It ends inside the WHERE clause, so
    ''' LoadGrid can append " AND ..." filters and finally the ORDER BY.
    ''' </summary>
    Const ListSql As String = "SELECT PR_SLNO, PRD_DATE, PRD_ORDERED_DATE, PRC_PRIORITY, PTC_TYPE, PT_NO, PK_CODE, SAC_ALIAS, PTC_PTNAME, PTPHOTO, " &
        "DO_CODE, DOC_NAME, OU_CODE, OUC_DESC, OUTLETS, PAYMENTMODE, LB_CODE, @Photo AS Photo FROM PENDING_PROCEDURES WHERE PRC_STATUS = 'P'"

    ''' <summary>
    ''' Opens a connection with the "HIS" connection string and returns it already open. The caller
    ''' owns it and disposes of it through a Using block.
    ''' </summary>
    Private Shared Function OpenConnection() As SqlConnection
        Dim con As New SqlConnection(ConfigurationManager.ConnectionStrings("HIS").ConnectionString)
        con.Open()
        Return con
    End Function

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Only the first request binds here. On a postback, the grid is rebound by the handler
        ' that caused it, and that handler first sets the mode and page.
        If Not IsPostBack Then LoadGrid()
    End Sub

    ' Binds the pending requests (the doctor's, with DoCode; with the search in force); answers an error message instead when the search is not valid.
    Private Function LoadGrid() As String
        ' CommandText starts as ListSql and grows filter by filter. Every value goes in as a
        ' parameter.
        Using con As SqlConnection = OpenConnection(), cmd As New SqlCommand(ListSql, con)
            cmd.Parameters.AddWithValue("@Photo", ConfigurationManager.AppSettings("PhotoPath"))
            ' A missing DoCode compares equal to "" in Visual Basic, so a missing or empty DoCode
            ' gives no doctor filter.
            If Request("DoCode") <> "" Then
                cmd.CommandText &= " AND DO_CODE = @DoCode"
                cmd.Parameters.AddWithValue("@DoCode", Request("DoCode"))
            End If
            ' The filter boxes count only when btnSearch has set the mode to "1". After Clear,
            ' paging shows the full list even if the boxes have been refilled.
            If hdnSearchMode.Value = "1" Then
                Dim fromDate, toDate As Date
                ' This returns before any query runs, so the grid keeps the rows it had.
                If Not ParseDate(txtFDate.Text, fromDate) OrElse Not ParseDate(txtTDate.Text, toDate) Then Return "Enter the dates as dd/MM/yyyy."
                ' A blank box leaves the Date at Nothing (its minimum value), which means that
                ' side has no bound.
                If fromDate <> Nothing AndAlso toDate <> Nothing AndAlso fromDate > toDate Then Return "The From date must not be after the To date."
                If fromDate <> Nothing Then
                    cmd.CommandText &= " AND PRD_DATE >= @FromDate"
                    cmd.Parameters.AddWithValue("@FromDate", fromDate)
                End If
                If toDate <> Nothing Then
                    ' The To date is inclusive. A To date of day D becomes PRD_DATE < midnight at
                    ' the start of D+1, so rows at any time on day D are kept.
                    cmd.CommandText &= " AND PRD_DATE < @ToDate"
                    cmd.Parameters.AddWithValue("@ToDate", toDate.AddDays(1))
                End If
                ' When "All" is chosen, or no radio button is checked, no type filter is added.
                If radip.Checked OrElse radop.Checked Then
                    cmd.CommandText &= " AND PTC_TYPE = @Type"
                    cmd.Parameters.AddWithValue("@Type", If(radip.Checked, "IP", "OP"))
                End If
                If txtSearch.Text.Trim() <> "" Then
                    ' Only one of four fixed column names is ever concatenated into the SQL. Any
                    ' unlisted choice falls back to PT_NO, and the text itself stays a parameter
                    ' matched as "contains".
                    Dim column As String = "PT_NO"
                    Select Case ddlSearch.SelectedValue
                        Case "PatientName" : column = "PTC_PTNAME"
                        Case "DoctorName" : column = "DOC_NAME"
                        Case "RequestedClinic" : column = "OUC_DESC"
                    End Select
                    cmd.CommandText &= " AND " & column & " LIKE @Search"
                    cmd.Parameters.AddWithValue("@Search", "%" & txtSearch.Text.Trim() & "%")
                End If
            End If
            ' This must come last, after every AND clause.
            cmd.CommandText &= " ORDER BY PRD_DATE"
            Dim dt As New DataTable()
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            grdPatients.DataSource = dt
            grdPatients.DataBind()
        End Using
        ' Nothing means the grid was bound. Callers treat any other value as an error to show.
        Return Nothing
    End Function

    ' An empty box gives Nothing; otherwise the text must be dd/MM/yyyy.
    Private Shared Function ParseDate(ByVal text As String, ByRef value As Date) As Boolean
        ' The value is reset first so that a blank box returns True with Nothing.
        value = Nothing
        Return text.Trim() = "" OrElse Date.TryParseExact(text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, value)
    End Function

    Private Sub ShowError(ByVal message As String)
        ' The message is JavaScript-encoded so it fits inside the single-quoted literal passed to
        ' the page's ShowError script function.
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowError", "ShowError('" & HttpUtility.JavaScriptStringEncode(message) & "');", True)
    End Sub

    Protected Sub btnSearch_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.ServerClick
        ' LoadGrid reads the mode and the page index, so they are set before the call. If the
        ' input is invalid they are restored, and later paging keeps the previous filters.
        Dim previousMode As String = hdnSearchMode.Value
        Dim previousPage As Integer = grdPatients.PageIndex
        hdnSearchMode.Value = "1"
        grdPatients.PageIndex = 0
        Dim message As String = LoadGrid()
        If message IsNot Nothing Then
            hdnSearchMode.Value = previousMode
            grdPatients.PageIndex = previousPage
            ShowError(message)
        End If
    End Sub

    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.ServerClick
        txtFDate.Text = ""
        txtTDate.Text = ""
        txtSearch.Text = ""
        ddlSearch.SelectedIndex = 0
        radip.Checked = False
        radop.Checked = False
        radall.Checked = True
        ' With the mode cleared, LoadGrid skips every search check, so its result can be ignored
        ' here.
        hdnSearchMode.Value = ""
        grdPatients.PageIndex = 0
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Paging reruns the query with whatever the boxes now hold if search mode is on. Dates edited
    ''' into an invalid form keep the old page.
    ''' </summary>
    Protected Sub grdPatients_PageIndexChanging(ByVal sender As Object, ByVal e As GridViewPageEventArgs) Handles grdPatients.PageIndexChanging
        Dim previousPage As Integer = grdPatients.PageIndex
        grdPatients.PageIndex = e.NewPageIndex
        Dim message As String = LoadGrid()
        If message IsNot Nothing Then
            grdPatients.PageIndex = previousPage
            ShowError(message)
        End If
    End Sub

    Protected Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        ' The browser window is closed through a startup script, because the server cannot close
        ' it directly.
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "Close", "window.close();", True)
    End Sub

    ' Cancels one pending request; answers {"Cancelled": ..., "Message": ...} as a JSON string.
    <WebMethod()>
    Public Shared Function CancelRequest(ByVal slno As Integer, ByVal reason As String, ByVal userCode As String) As String
        ' A blank or whitespace reason is refused before the database is touched.
        If String.IsNullOrWhiteSpace(reason) Then
            Return JsonConvert.SerializeObject(New With {.Cancelled = False, .Message = "Please enter the reason of cancellation."})
        End If
        ' The status test in the WHERE clause means an already cancelled or processed request is
        ' left unchanged.
        Using con As SqlConnection = OpenConnection(), cmd As New SqlCommand("UPDATE PENDING_PROCEDURES SET PRC_STATUS = 'C', PRC_CANCEL_REASON = @Reason, " &
                "PRC_CANCEL_USER = @UserCode, PRD_CANCEL_DATE = @CancelDate WHERE PR_SLNO = @Slno AND PRC_STATUS = 'P'", con)
            cmd.Parameters.AddWithValue("@Reason", reason.Trim())
            ' A missing user code is stored as an empty string.
            cmd.Parameters.AddWithValue("@UserCode", If(userCode, ""))
            cmd.Parameters.AddWithValue("@CancelDate", Date.Now)
            cmd.Parameters.AddWithValue("@Slno", slno)
            ' Exactly one row updated means cancelled. Zero means the serial number matched no
            ' pending row.
            Dim cancelled As Boolean = cmd.ExecuteNonQuery() = 1
            Return JsonConvert.SerializeObject(New With {.Cancelled = cancelled,
                .Message = If(cancelled, "The pending request has been cancelled.", "This request is no longer pending.")})
        End Using
    End Function
End Class
