' Stand-in for the web browser ActiveX control (AxSHDocVw.AxWebBrowser), which needs COM and
' Internet Explorer. It renders nothing: it reads the document's text and shows it as plain text.
Public Class AxWebBrowser
    Inherits TextBox
    Implements System.ComponentModel.ISupportInitialize

    Public Event DocumentComplete(ByVal sender As Object, ByVal e As DWebBrowserEvents2_DocumentCompleteEvent)

    ''' <summary>
    ''' The real control's saved state; the stand-in has no use for it.
    ''' </summary>
    Public Property OcxState As AxHost.State

    Private html As String = ""

    Public Sub New()
        Multiline = True
        [ReadOnly] = True
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ''' <summary>
    ''' Loads a file path or an address. One that can't be read shows the error's message in its
    ''' place, and DocumentComplete follows either way.
    ''' </summary>
    Public Sub Navigate2(ByVal URL As String)
        Try
            html = New System.Net.WebClient().DownloadString(URL)
        Catch ex As Exception
            html = ex.Message
        End Try
        Text = html
        RaiseEvent DocumentComplete(Me, New DWebBrowserEvents2_DocumentCompleteEvent(URL))
    End Sub

    ''' <summary>
    ''' Late-bound like the real control's: Document.documentElement.outerHTML is the loaded text.
    ''' </summary>
    Public ReadOnly Property Document As Object
        Get
            Return New With {.documentElement = New With {.outerHTML = html}}
        End Get
    End Property
End Class

Public Class DWebBrowserEvents2_DocumentCompleteEvent
    Public ReadOnly URL As Object

    Public Sub New(ByVal URL As Object)
        Me.URL = URL
    End Sub
End Class
