' The page's control declarations: the fields that the compiled class (ASP.ns_pendingprocedures_aspx) assigns.
Partial Public Class NS_PendingProcedures
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents form1 As HtmlForm
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents UpdatePanel1 As UpdatePanel
    Protected WithEvents UpdatePanel2 As UpdatePanel
    Protected WithEvents hidOpnKey As HtmlInputHidden
    Protected WithEvents hidMode As HtmlInputHidden
    Protected WithEvents Span3 As HtmlGenericControl
    Protected WithEvents txtFDate As TextBox
    Protected WithEvents Span4 As HtmlGenericControl
    Protected WithEvents txtTDate As TextBox
    Protected WithEvents radip As HtmlInputRadioButton
    Protected WithEvents radop As HtmlInputRadioButton
    Protected WithEvents radall As HtmlInputRadioButton
    Protected WithEvents Span5 As HtmlGenericControl
    Protected WithEvents ddlSearch As DropDownList
    Protected WithEvents txtSearch As TextBox
    Protected WithEvents btnSearch As HtmlInputButton
    Protected WithEvents btnClear As HtmlInputButton
    Protected WithEvents hdnSearchMode As HtmlInputHidden
    Protected WithEvents grdPatients As GridView
    Protected WithEvents name As HtmlGenericControl
    Protected WithEvents ptno As HtmlGenericControl
    Protected WithEvents [type] As HtmlGenericControl
    Protected WithEvents dname As HtmlGenericControl
    Protected WithEvents Rfrom As HtmlGenericControl
    Protected WithEvents txtCancelRemarks As HtmlTextArea
    Protected WithEvents hddname As HtmlInputHidden
    Protected WithEvents hidoutCode As HtmlInputHidden
    Protected WithEvents hdhocod As HtmlInputHidden
    Protected WithEvents hdoutlet As HtmlInputHidden
    Protected WithEvents hdcounter As HtmlInputHidden
    Protected WithEvents btnClose As Button
End Class
