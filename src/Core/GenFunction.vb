Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Helpers that every page of the billing module calls.</summary>
    Public Class GenFunction

        ''' <summary>Pages run only inside a session; there is no sign-in page to send anyone to, so a request without one fails.</summary>
        Public Sub CheckSession()
            If HttpContext.Current.Session Is Nothing Then
                Throw New InvalidOperationException("The request has no session.")
            End If
        End Sub

        ''' <summary>Appends one line (time, message, exception, then the two details) to App_Data/error.log.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal formName As String)
            Dim line As String = String.Join(vbTab, Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), message, ex.ToString().Replace(Environment.NewLine, " "), userName, formName)
            File.AppendAllText(HostingEnvironment.MapPath("~/App_Data/error.log"), line & Environment.NewLine)
        End Sub

        ''' <summary>Runs the script in the browser once the page, or the partial postback, has loaded.</summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
            ' Each call gets a key of its own, so that several scripts in one postback all run.
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), script, addScriptTags)
        End Sub

    End Class

End Namespace
