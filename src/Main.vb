' Shows web pages in a form whose transparency, position and size come from the page itself.
' Loading makes the form a layered window and navigates to the command-line text or HomePage. Each
' completed document is scanned for tulipcast tags, which update the shared Alpha and ColorKey and
' the form's bounds, and the layered attributes are then reapplied. Activation shows the menu and
' a sizable border, deactivation hides both, and each reapplies the current layered settings.
Option Strict Off
Public Class Main

    Private nIndex As Integer

    ''' <summary>
    ''' STAThread is required because the hosted ActiveX browser control needs a single-threaded
    ''' apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' The default My.Forms instance is run, so other forms that refer to Main reach this same
        ' window.
        Application.Run(My.Forms.Main)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.MenuStrip1.Show()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        ' SetLayeredWindowAttributes only works once WS_EX_LAYERED is set, and OR-ing it into the
        ' current style keeps the other extended bits.
        SetWindowLong(Me.Handle, GWL_EXSTYLE, GetWindowLong(Me.Handle, GWL_EXSTYLE) Or WS_EX_LAYERED)
        SetLayeredWindowAttributes(Me.Handle, ColorKey, Alpha, LWA_ALPHA Or LWA_COLORKEY)
    End Sub

    Private Sub Main_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.MenuStrip1.Hide()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        SetWindowLong(Me.Handle, GWL_EXSTYLE, GetWindowLong(Me.Handle, GWL_EXSTYLE) Or WS_EX_LAYERED)
        SetLayeredWindowAttributes(Me.Handle, ColorKey, Alpha, LWA_COLORKEY Or LWA_ALPHA)
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Command() gives the raw text after the program name, so a single path or URL argument is
        ' navigated to as is, and an empty command line falls back to HomePage.
        Dim cmd As String = Command()

        Me.Text = ApplicationName

        ' Only the style is set here, and the attributes are first applied when a document
        ' completes.
        SetWindowLong(Me.Handle, GWL_EXSTYLE, GetWindowLong(Me.Handle, GWL_EXSTYLE) Or WS_EX_LAYERED)


        If cmd <> "" Then
            Me.AxWebBrowser1.Navigate2(cmd)
        Else
            Me.AxWebBrowser1.Navigate2(HomePage)
        End If
    End Sub

    Private Sub AxWebBrowser1_DocumentComplete(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_DocumentCompleteEvent) Handles AxWebBrowser1.DocumentComplete

        ' The page is parsed before the attributes are set so that they use its values, and a page
        ' without tags leaves Alpha and ColorKey unchanged.
        AnalyzeHTML(AxWebBrowser1.Document.documentElement.outerHTML)
        SetLayeredWindowAttributes(Me.Handle, ColorKey, Alpha, LWA_COLORKEY Or LWA_ALPHA)
    End Sub

    ''' <summary>
    ''' Every tulipcast tag is read, and later tags override earlier ones. Keys not listed are
    ''' ignored. For example, &lt;tulipcast alpha="200" height="300"&gt; gives Alpha 200 and Height
    ''' 324. A key without a numeric value is ignored too.
    ''' </summary>
    Private Sub AnalyzeHTML(ByVal strHtml As String)

        Dim attribute As String
        ' The lazy .*? stops the match at the first >, leaving out a self-closing slash.
        Dim tagPattern As New System.Text.RegularExpressions.Regex( _
            "<tulipcast (.*?)/?>", _
            System.Text.RegularExpressions.RegexOptions.IgnoreCase Or _
            System.Text.RegularExpressions.RegexOptions.Compiled)

        Dim m As System.Text.RegularExpressions.Match = tagPattern.Match(strHtml)

        Do While m.Success

            ' Splitting on single spaces means alpha = "200" yields ALPHA, = and 200, none of
            ' which passes the check below, so spaces around = make an attribute ineffective.
            Dim attributes() As String = Split(m.Groups(1).ToString(), " ", -1)
            Dim keyValue() As String

            For Each attribute In attributes
                ' Dropping quotes and upper-casing makes key matching case-insensitive, so
                ' alpha="200" becomes ALPHA=200 and splits into ALPHA and 200.
                attribute = Replace(attribute, """", "")
                attribute = attribute.ToUpper()
                keyValue = Split(attribute, "=")
                If UBound(keyValue) < 1 OrElse Not IsNumeric(keyValue(1)) Then Continue For

                Select Case keyValue(0)
                    Case "ALPHA"
                        Alpha = CType(keyValue(1), Integer)
                    Case "COLORKEY"
                        ColorKey = CType(keyValue(1), Integer)
                    Case "TOP"
                        ' Option Strict Off lets the numeric string convert implicitly to the
                        ' Integer property.
                        Me.Top = keyValue(1)
                    Case "LEFT"
                        Me.Left = keyValue(1)
                    Case "WIDTH"
                        Me.Width = keyValue(1)
                    Case "HEIGHT"
                        Me.Height = CType(keyValue(1), Integer) + 24
                End Select
            Next

            m = m.NextMatch()

        Loop


    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        About.Show()
    End Sub

    ''' <summary>
    ''' End stops the process at once and closes every open form with it.
    ''' </summary>
    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        End
    End Sub

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        Open.Show()
    End Sub
End Class
