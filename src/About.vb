Public Class About

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so Load can fill their text.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub About_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Tulipcast のバージョン情報"
        ' Name and version share one label, joined by a single space.
        Me.lblApplicationName.Text = Module1.ApplicationName + " " + Module1.Version
        Me.lblCopyright.Text = Module1.Copyright
        txtDescription.Text = "チューリップのアイコンの著作権はやまだ はなこ(http://www.icon-artist.example/)さんに帰属します。使用を許諾していただき、ありがとうございました。"
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
