<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.pbIcon = New System.Windows.Forms.PictureBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.llURL = New System.Windows.Forms.LinkLabel()
        Me.llEMail = New System.Windows.Forms.LinkLabel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.llERB = New System.Windows.Forms.LinkLabel()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbIcon
        '
        Me.pbIcon.Image = CType(resources.GetObject("pbIcon.Image"), System.Drawing.Image)
        Me.pbIcon.Location = New System.Drawing.Point(12, 12)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(32, 32)
        Me.pbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbIcon.TabIndex = 0
        Me.pbIcon.TabStop = False
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(50, 12)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(178, 12)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Text = "rpls Viewer version 1.11.20140628"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(50, 32)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(218, 12)
        Me.lblCopyright.TabIndex = 5
        Me.lblCopyright.Text = "(C) 2013-2014 Example Author"
        '
        'llURL
        '
        Me.llURL.AutoSize = True
        Me.llURL.Location = New System.Drawing.Point(88, 57)
        Me.llURL.Name = "llURL"
        Me.llURL.Size = New System.Drawing.Size(115, 12)
        Me.llURL.TabIndex = 2
        Me.llURL.TabStop = True
        Me.llURL.Text = "http://www.author.example/"
        '
        'llEMail
        '
        Me.llEMail.AutoSize = True
        Me.llEMail.Location = New System.Drawing.Point(68, 69)
        Me.llEMail.Name = "llEMail"
        Me.llEMail.Size = New System.Drawing.Size(153, 12)
        Me.llEMail.TabIndex = 3
        Me.llEMail.TabStop = True
        Me.llEMail.Text = "e-mail: author@mail.example"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(110, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'llERB
        '
        Me.llERB.AutoSize = True
        Me.llERB.Location = New System.Drawing.Point(180, 95)
        Me.llERB.Name = "llERB"
        Me.llERB.Size = New System.Drawing.Size(91, 12)
        Me.llERB.TabIndex = 4
        Me.llERB.TabStop = True
        Me.llERB.Text = "Powered by ERB"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.llERB)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.llEMail)
        Me.Controls.Add(Me.llURL)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.pbIcon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.Text = "rpls Viewerについて"
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents llURL As System.Windows.Forms.LinkLabel
    Friend WithEvents llEMail As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents llERB As System.Windows.Forms.LinkLabel
End Class
