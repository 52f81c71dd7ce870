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
End Class
