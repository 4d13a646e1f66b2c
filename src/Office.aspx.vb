' Page class that declares two user controls and gives typed access to the current request's
' profile and application instance through the page's HttpContext.
Imports System.Web.UI
Public Class Offices
Inherits AlvinoFrontPage
  Implements Web.SessionState.IRequiresSessionState
    Protected WithEvents Contact1 As ASP.control_contact_ascx
    Protected WithEvents news1 As ASP.control_news_ascx

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            ' CType throws InvalidCastException if the context profile is not a DefaultProfile.
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

End Class
