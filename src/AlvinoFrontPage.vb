''' <summary>
''' The site's base class for its front pages.
''' </summary>
Public Class AlvinoFrontPage
    Inherits System.Web.UI.Page
End Class
