' Stand-in for the Windows Forms WebBrowser control, compiled in off Windows, where Mono's control
' has no engine and never leaves ReadyState Uninitialized (seen). It renders nothing: Navigate loads
' the address and always ends at Complete, as the real control does with its error page when the
' load fails; the page's elements are found by id in what was loaded, and submitting its form
' posts the values set by id, as form fields, to that address. Only what frmMain uses is here.
Imports System.Collections.Specialized
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks

Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits Control

        Public Property ScriptErrorsSuppressed As Boolean
        Public Property AllowNavigation As Boolean = True
        Public Property ReadyState As WebBrowserReadyState = WebBrowserReadyState.Uninitialized
        Public Property Document As Page

        Public Sub Navigate(urlString As String, newWindow As Boolean)
            ReadyState = WebBrowserReadyState.Loading
            Task.Run(Sub()
                         Dim html As String = ""
                         Try
                             Using client As New WebClient()
                                 html = client.DownloadString(urlString)
                             End Using
                         Catch ex As WebException
                         End Try
                         Document = New Page(Me, urlString, html)
                         ReadyState = WebBrowserReadyState.Complete
                     End Sub)
        End Sub

        ''' <summary>The loaded page: its elements by id, its forms and the values set on them.</summary>
        Public Class Page
            Private ReadOnly Browser As WebBrowser
            Private ReadOnly Address As String
            Private ReadOnly Html As String
            Private ReadOnly Fields As New NameValueCollection()

            Friend Sub New(browser As WebBrowser, address As String, html As String)
                Me.Browser = browser
                Me.Address = address
                Me.Html = html
            End Sub

            Public Function GetElementById(id As String) As Element
                If Not Regex.IsMatch(Html, "\bid\s*=\s*[""']?" & Regex.Escape(id) & "[""'\s/>]", RegexOptions.IgnoreCase) Then Return Nothing
                Return New Element(Me, id)
            End Function

            Public ReadOnly Property Forms As PageForm()
                Get
                    Return Regex.Matches(Html, "<form\b", RegexOptions.IgnoreCase).Cast(Of Match).Select(Function(m) New PageForm(Me)).ToArray()
                End Get
            End Property

            Public Class Element
                Private ReadOnly Page As Page
                Private ReadOnly Id As String

                Friend Sub New(page As Page, id As String)
                    Me.Page = page
                    Me.Id = id
                End Sub

                Public Sub SetAttribute(attributeName As String, value As String)
                    If attributeName = "value" Then Page.Fields(Id) = value
                End Sub
            End Class

            Public Class PageForm
                Private ReadOnly Page As Page

                Friend Sub New(page As Page)
                    Me.Page = page
                End Sub

                Public Function InvokeMember(methodName As String) As Object
                    If methodName = "submit" AndAlso Page.Browser.AllowNavigation Then
                        Using client As New WebClient()
                            client.UploadValues(Page.Address, "POST", Page.Fields)
                        End Using
                    End If
                    Return Nothing
                End Function
            End Class
        End Class
    End Class

End Namespace
