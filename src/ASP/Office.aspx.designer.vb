Option Strict On
Option Explicit On

Imports System.Web.UI

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class office_aspx
    Inherits Global.Offices

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/Office.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(13) As String
            dependencies(0) = "~/MstInner.master.vb"
            dependencies(1) = "~/control/news.ascx.vb"
            dependencies(2) = "~/control/news.ascx"
            dependencies(3) = "~/control/manu_top_main.ascx"
            dependencies(4) = "~/control/footer.ascx"
            dependencies(5) = "~/MstInner.master"
            dependencies(6) = "~/control/Contact.ascx.vb"
            dependencies(7) = "~/control/manu_top_main.ascx.vb"
            dependencies(8) = "~/control/footer.ascx.vb"
            dependencies(9) = "~/control/SearchGadget.ascx"
            dependencies(10) = "~/Office.aspx.vb"
            dependencies(11) = "~/Office.aspx"
            dependencies(12) = "~/control/SearchGadget.ascx.vb"
            dependencies(13) = "~/control/Contact.ascx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <style type=""text/css"">" & vbCrLf & "        .style1" & vbCrLf & "        {" & vbCrLf & "            width: 112px;" & vbCrLf & "        }" & vbCrLf & "    </style>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlContact1() As control_contact_ascx
        Dim contactControl As control_contact_ascx = New control_contact_ascx()
        Contact1 = contactControl
        contactControl.InitializeAsUserControl(Me.Page)
        contactControl.ID = "Contact1"
        Return contactControl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlnews1() As control_news_ascx
        Dim newsControl As control_news_ascx = New control_news_ascx()
        news1 = newsControl
        newsControl.InitializeAsUserControl(Me.Page)
        newsControl.ID = "news1"
        Return newsControl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlContent2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 1853, True))
        parser.AddParsedSubObject(__BuildControlContact1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "              </td>" & vbCrLf & "          </tr>" & vbCrLf & "          <tr>" & vbCrLf & "            <td>&nbsp;</td>" & vbCrLf & "          </tr>" & vbCrLf & "          <tr>" & vbCrLf & "            <td>" & vbCrLf & "              " & vbCrLf & "                "))
        parser.AddParsedSubObject(__BuildControlnews1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              " & vbCrLf & "              </td>" & vbCrLf & "          </tr>" & vbCrLf & "        </table></td>" & vbCrLf & "        <td width=""26"">&nbsp;</td>" & vbCrLf & "      </tr>" & vbCrLf & "    </table></td>" & vbCrLf & "  </tr>" & vbCrLf & "  <tr>" & vbCrLf & "    <td>&nbsp;</td>" & vbCrLf & "  </tr>" & vbCrLf & "</table>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As office_aspx)
        __ctrl.MasterPageFile = "~/MstInner.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("head", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
        Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent2)))
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -45175307
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
