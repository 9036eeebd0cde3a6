Partial Class About
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents picTulipcast As System.Windows.Forms.PictureBox
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.picTulipcast = New System.Windows.Forms.PictureBox
        Me.lblApplicationName = New System.Windows.Forms.Label
        CType(Me.picTulipcast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(248, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(8, 48)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(328, 56)
        Me.txtDescription.TabIndex = 1
        '
        'lblCopyright
        '
        Me.lblCopyright.Location = New System.Drawing.Point(48, 24)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(280, 16)
        Me.lblCopyright.TabIndex = 3
        '
        'picTulipcast
        '
        Me.picTulipcast.Image = CType(resources.GetObject("picTulipcast.Image"), System.Drawing.Image)
        Me.picTulipcast.Location = New System.Drawing.Point(8, 8)
        Me.picTulipcast.Name = "picTulipcast"
        Me.picTulipcast.Size = New System.Drawing.Size(32, 32)
        Me.picTulipcast.TabIndex = 4
        Me.picTulipcast.TabStop = False
        '
        'lblApplicationName
        '
        Me.lblApplicationName.Location = New System.Drawing.Point(48, 8)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(280, 16)
        Me.lblApplicationName.TabIndex = 5
        '
        'About
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(344, 145)
        Me.Controls.Add(Me.lblApplicationName)
        Me.Controls.Add(Me.picTulipcast)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tulipcast のバージョン情報"
        CType(Me.picTulipcast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
