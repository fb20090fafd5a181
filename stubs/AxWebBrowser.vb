' Stand-in for Internet Explorer's ActiveX control (AxSHDocVw.AxWebBrowser and SHDocVw's events
' interface): no COM and no renderer here. It shows the address it was sent to, loads the
' document with System.Net.WebClient and raises the page title and completion events.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Threading

Namespace SHDocVw

    Public Interface DWebBrowserEvents_Event
        Event TitleChange(ByVal Text As String)
    End Interface

End Namespace

Namespace AxSHDocVw

    Public Class DWebBrowserEvents2_DocumentCompleteEvent
    End Class

    Public Class DWebBrowserEvents2_TitleChangeEvent
    End Class

    ''' <summary>
    ''' Holds no child controls: the settings module keys every control of a form by Name.
    ''' </summary>
    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Public Event DocumentComplete(ByVal sender As Object, ByVal e As DWebBrowserEvents2_DocumentCompleteEvent)
        Public Event TitleChange(ByVal sender As Object, ByVal e As DWebBrowserEvents2_TitleChangeEvent)

        Public Property OcxState As AxHost.State

        Public Sub New()
            BackColor = Color.White
        End Sub

        Private ReadOnly Ocx As New BrowserEvents

        ''' <summary>
        ''' The object that raises SHDocVw's events for this browser.
        ''' </summary>
        Public Function GetOcx() As Object
            Return Ocx
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Shows the address at once; the document loads after this call has returned, as in a browser.
        ''' </summary>
        Public Sub Navigate(ByVal URL As String)
            Text = URL
            Invalidate()
            SynchronizationContext.Current.Post(AddressOf LoadDocument, URL)
        End Sub

        Private Sub LoadDocument(ByVal state As Object)
            If IsDisposed Then Exit Sub
            Dim URL As String = CStr(state)
            Dim title As String = URL
            Try
                Using client As New System.Net.WebClient
                    Dim found As Match = Regex.Match(client.DownloadString(URL), "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    If found.Success AndAlso found.Groups(1).Value.Trim() <> "" Then title = found.Groups(1).Value.Trim()
                End Using
            Catch ex As Exception
            End Try
            RaiseEvent TitleChange(Me, New DWebBrowserEvents2_TitleChangeEvent)
            Ocx.RaiseTitleChange(title)
            RaiseEvent DocumentComplete(Me, New DWebBrowserEvents2_DocumentCompleteEvent)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawString(Text, Font, Brushes.Black, ClientRectangle)
        End Sub

    End Class

    Friend Class BrowserEvents
        Implements SHDocVw.DWebBrowserEvents_Event

        Public Event TitleChange(ByVal Text As String) Implements SHDocVw.DWebBrowserEvents_Event.TitleChange

        Friend Sub RaiseTitleChange(ByVal Text As String)
            RaiseEvent TitleChange(Text)
        End Sub
    End Class

End Namespace
