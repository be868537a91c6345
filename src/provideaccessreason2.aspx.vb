' Collects a reason for access before a password is edited or its history is viewed. On first load
' it checks the session status for this page's path and writes the shared CSS into the page head.
' The Next button saves the typed reason in session as AccessReason. It then sends the user to the
' page named by NavBackTo, passing the original query string on after ReasonProvided=True.
Imports System.Reflection
Imports System.Web
Imports Passwordstate

Public Class passwords_shared_provideaccessreason2
    Inherits System.Web.UI.Page

    Protected ReadOnly Property [Profile]() As System.Web.Profile.DefaultProfile
        Get
            Return Context.Profile
        End Get
    End Property

    Protected ReadOnly Property [ApplicationInstance]() As ASP.global_asax
        Get
            Return Context.ApplicationInstance
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine & Common.ReturnCSSStyling()
        End If
    End Sub

    Private Sub PopulateFields()
        Dim dt As New DataTable
        Dim Params(1) As String

        Params(0) = Session("PasswordListID")
        Params(1) = Session("PasswordID")

        ' Params holds the list ID, then the password ID. If several rows come back, the hidden
        ' fields keep the last row's values.
        dt = Password.QueryPassword(Params)

        If dt.Rows.Count = 0 Then
            ' Records which page and method failed. Passing False keeps the response running, so
            ' dt.Dispose below still runs.
            HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & MethodInfo.GetCurrentMethod.Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            For Each dr As DataRow In dt.Rows
                Hidden_Title.Text = dr("Title").ToString
                Hidden_UserName.Text = dr("UserName").ToString
                Hidden_Description.Text = dr("Description").ToString
            Next
        End If

        dt.Dispose()
    End Sub

    Protected Sub NextButton_Click(sender As Object, e As EventArgs) Handles NextButton.Click
        Session("AccessReason") = Reason.Text

        Dim NavBackTo As String = Request.QueryString("NavBackTo")

        ' Any value other than these two, or none, leaves the user on this page.
        Select Case NavBackTo
            Case "EditPassword"
                ' For example, the query NavBackTo=EditPassword&a=1 leads to
                ' editpassword.aspx?ReasonProvided=True&NavBackTo=EditPassword&a=1.
                Response.Redirect("editpassword.aspx?ReasonProvided=True&" + Request.ServerVariables("QUERY_STRING"))
            Case "ViewHistory"
                Response.Redirect("viewhistory.aspx?ReasonProvided=True&" + Request.ServerVariables("QUERY_STRING"))
        End Select
    End Sub

End Class
