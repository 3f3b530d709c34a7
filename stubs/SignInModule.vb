' Stand-in for the larger program's sign-in, which sets Session("HoCode") for the signed-in user.
' A request that carries a HoCode query value stores it in the session, as a sign-in would.
Imports System.Web

Public Class SignInModule
    Implements IHttpModule

    Public Sub Init(ByVal application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.PostAcquireRequestState, AddressOf StoreHoCode
    End Sub

    Private Sub StoreHoCode(ByVal sender As Object, ByVal e As EventArgs)
        Dim context As HttpContext = DirectCast(sender, HttpApplication).Context
        If context.Session IsNot Nothing AndAlso context.Request.QueryString("HoCode") IsNot Nothing Then
            context.Session("HoCode") = context.Request.QueryString("HoCode")
        End If
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub

End Class
