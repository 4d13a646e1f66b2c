Option Strict On
Option Explicit On

Imports System.Web.UI

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class control_news_ascx
    Inherits System.Web.UI.UserControl

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.AddParsedSubObject(New LiteralControl("<div>" & vbCrLf & "  <h3>News</h3>" & vbCrLf & "</div>"))
    End Sub
End Class
End Namespace
