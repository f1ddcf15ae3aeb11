<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.tb_vpn = New System.Windows.Forms.TextBox()
        Me.tb_user = New System.Windows.Forms.TextBox()
        Me.tb_pass = New System.Windows.Forms.TextBox()
        Me.btn_connect = New System.Windows.Forms.Button()
        Me.Btn_desconnect = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Link_plus = New System.Windows.Forms.LinkLabel()
        Me.Link_web = New System.Windows.Forms.LinkLabel()
        Me.Link_github = New System.Windows.Forms.LinkLabel()
        Me.Link_youtube = New System.Windows.Forms.LinkLabel()
        Me.Link_twitter = New System.Windows.Forms.LinkLabel()
        Me.Link_facebook = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.grey_arrowDownGrey
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(246, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.grey_crossGrey
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(265, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 13)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'tb_vpn
        '
        Me.tb_vpn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_vpn.Location = New System.Drawing.Point(32, 69)
        Me.tb_vpn.Multiline = True
        Me.tb_vpn.Name = "tb_vpn"
        Me.tb_vpn.Size = New System.Drawing.Size(224, 20)
        Me.tb_vpn.TabIndex = 1
        '
        'tb_user
        '
        Me.tb_user.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_user.Location = New System.Drawing.Point(32, 112)
        Me.tb_user.Multiline = True
        Me.tb_user.Name = "tb_user"
        Me.tb_user.Size = New System.Drawing.Size(224, 20)
        Me.tb_user.TabIndex = 1
        '
        'tb_pass
        '
        Me.tb_pass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_pass.Location = New System.Drawing.Point(32, 160)
        Me.tb_pass.Multiline = True
        Me.tb_pass.Name = "tb_pass"
        Me.tb_pass.Size = New System.Drawing.Size(224, 20)
        Me.tb_pass.TabIndex = 1
        '
        'btn_connect
        '
        Me.btn_connect.BackColor = System.Drawing.Color.Transparent
        Me.btn_connect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_connect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_connect.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_connect.Location = New System.Drawing.Point(32, 204)
        Me.btn_connect.Name = "btn_connect"
        Me.btn_connect.Size = New System.Drawing.Size(99, 23)
        Me.btn_connect.TabIndex = 2
        Me.btn_connect.Text = "Connect"
        Me.btn_connect.UseVisualStyleBackColor = False
        '
        'Btn_desconnect
        '
        Me.Btn_desconnect.BackColor = System.Drawing.Color.Transparent
        Me.Btn_desconnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_desconnect.Enabled = False
        Me.Btn_desconnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_desconnect.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_desconnect.Location = New System.Drawing.Point(160, 204)
        Me.Btn_desconnect.Name = "Btn_desconnect"
        Me.Btn_desconnect.Size = New System.Drawing.Size(96, 23)
        Me.Btn_desconnect.TabIndex = 2
        Me.Btn_desconnect.Text = "Desconnect"
        Me.Btn_desconnect.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Link_plus)
        Me.GroupBox1.Controls.Add(Me.Link_web)
        Me.GroupBox1.Controls.Add(Me.Link_github)
        Me.GroupBox1.Controls.Add(Me.Link_youtube)
        Me.GroupBox1.Controls.Add(Me.Link_twitter)
        Me.GroupBox1.Controls.Add(Me.Link_facebook)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox1.Location = New System.Drawing.Point(12, 233)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 207)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Contact Me"
        '
        'Link_plus
        '
        Me.Link_plus.AutoSize = True
        Me.Link_plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_plus.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.Link_plus.Location = New System.Drawing.Point(162, 48)
        Me.Link_plus.Name = "Link_plus"
        Me.Link_plus.Size = New System.Drawing.Size(65, 16)
        Me.Link_plus.TabIndex = 0
        Me.Link_plus.TabStop = True
        Me.Link_plus.Text = "google+"
        '
        'Link_web
        '
        Me.Link_web.AutoSize = True
        Me.Link_web.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_web.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.Link_web.Location = New System.Drawing.Point(162, 141)
        Me.Link_web.Name = "Link_web"
        Me.Link_web.Size = New System.Drawing.Size(67, 16)
        Me.Link_web.TabIndex = 0
        Me.Link_web.TabStop = True
        Me.Link_web.Text = "WebSite"
        '
        'Link_github
        '
        Me.Link_github.AutoSize = True
        Me.Link_github.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_github.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.Link_github.Location = New System.Drawing.Point(162, 91)
        Me.Link_github.Name = "Link_github"
        Me.Link_github.Size = New System.Drawing.Size(52, 16)
        Me.Link_github.TabIndex = 0
        Me.Link_github.TabStop = True
        Me.Link_github.Text = "Github"
        '
        'Link_youtube
        '
        Me.Link_youtube.AutoSize = True
        Me.Link_youtube.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_youtube.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.Link_youtube.Location = New System.Drawing.Point(40, 141)
        Me.Link_youtube.Name = "Link_youtube"
        Me.Link_youtube.Size = New System.Drawing.Size(65, 16)
        Me.Link_youtube.TabIndex = 0
        Me.Link_youtube.TabStop = True
        Me.Link_youtube.Text = "Youtube"
        '
        'Link_twitter
        '
        Me.Link_twitter.AutoSize = True
        Me.Link_twitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_twitter.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.Link_twitter.Location = New System.Drawing.Point(44, 91)
        Me.Link_twitter.Name = "Link_twitter"
        Me.Link_twitter.Size = New System.Drawing.Size(54, 16)
        Me.Link_twitter.TabIndex = 0
        Me.Link_twitter.TabStop = True
        Me.Link_twitter.Text = "Twitter"
        '
        'Link_facebook
        '
        Me.Link_facebook.AutoSize = True
        Me.Link_facebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_facebook.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.Link_facebook.Location = New System.Drawing.Point(44, 48)
        Me.Link_facebook.Name = "Link_facebook"
        Me.Link_facebook.Size = New System.Drawing.Size(78, 16)
        Me.Link_facebook.TabIndex = 0
        Me.Link_facebook.TabStop = True
        Me.Link_facebook.Text = "Facebook"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(12, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Host:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(12, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "User:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(12, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "password:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundImage = My.Resources.Resources.Untitled_11
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(292, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_desconnect)
        Me.Controls.Add(Me.btn_connect)
        Me.Controls.Add(Me.tb_pass)
        Me.Controls.Add(Me.tb_user)
        Me.Controls.Add(Me.tb_vpn)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents tb_vpn As System.Windows.Forms.TextBox
    Friend WithEvents tb_user As System.Windows.Forms.TextBox
    Friend WithEvents tb_pass As System.Windows.Forms.TextBox
    Friend WithEvents btn_connect As System.Windows.Forms.Button
    Friend WithEvents Btn_desconnect As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Link_plus As System.Windows.Forms.LinkLabel
    Friend WithEvents Link_web As System.Windows.Forms.LinkLabel
    Friend WithEvents Link_github As System.Windows.Forms.LinkLabel
    Friend WithEvents Link_youtube As System.Windows.Forms.LinkLabel
    Friend WithEvents Link_twitter As System.Windows.Forms.LinkLabel
    Friend WithEvents Link_facebook As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
