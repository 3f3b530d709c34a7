' Loads EO records for the session's HoCode through CssdBLL on the first request and binds them to
' rptMIs, the repeater that the ASP page class builds. On every load, postbacks included, it
' passes SetDatatable(); to _genFun.RunScript. On failure it logs the exception and passes an
' error script instead.
Imports System.Web
Imports Cylaza.Sysatro.CAS.Domain

Public Class CSSD_EORecordView
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents divPatientTitle As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents ScriptManager1 As System.Web.UI.ScriptManager
    Protected WithEvents rptMIs As System.Web.UI.WebControls.Repeater
    Protected WithEvents updpnl As System.Web.UI.UpdatePanel
    Protected WithEvents form1 As System.Web.UI.HtmlControls.HtmlForm

    Dim _genFun As GenFunction = New GenFunction

    ''' <summary>
    ''' Postbacks skip rebinding, so the repeater's rows are restored from view state rather than
    ''' fetched again.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            fillExistingEOR()
        End If
        _genFun.RunScript(Me, "SetDatatable();", True)

    End Sub
    ''' <summary>
    ''' The lookup is keyed only by the trimmed session value HoCode. If GetEoREcord returns
    ''' Nothing, Rows.Count throws and control ends up in the Catch.
    ''' </summary>
    Public Sub fillExistingEOR(Optional ByVal reportID As Integer = 0)
        Try
            Dim objCssd As New CssdBLL()
            Dim EORecord As New DataTable
            EORecord = objCssd.GetEoREcord(Trim(Session("HoCode")))
            If EORecord.Rows.Count > 0 Then
                rptMIs.DataSource = EORecord
                rptMIs.DataBind()
                _genFun.RunScript(Me, "SetDatatable();", True)
            Else
                ' Zero rows still goes through DataBind, using an empty table.
                rptMIs.DataSource = New DataTable
                rptMIs.DataBind()

            End If
        Catch ex As Exception
            ' Logs the method name, the exception message and the raw URL, then passes a ShowError
            ' call to RunScript.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Unable to load Monthly Inputs ');", True)
        End Try
    End Sub

End Class
