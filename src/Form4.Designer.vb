<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.홈페이지 = New System.Windows.Forms.LinkLabel()
        Me.운송장번호 = New System.Windows.Forms.Label()
        Me.고객센터 = New System.Windows.Forms.Label()
        Me.회사명 = New System.Windows.Forms.Label()
        Me.web = New System.Windows.Forms.WebBrowser()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '홈페이지
        '
        Me.홈페이지.AutoSize = True
        Me.홈페이지.Location = New System.Drawing.Point(326, 50)
        Me.홈페이지.Name = "홈페이지"
        Me.홈페이지.Size = New System.Drawing.Size(173, 12)
        Me.홈페이지.TabIndex = 33
        Me.홈페이지.TabStop = True
        Me.홈페이지.Text = "http://www.doortodoor.co.kr/"
        '
        '운송장번호
        '
        Me.운송장번호.AutoSize = True
        Me.운송장번호.Location = New System.Drawing.Point(325, 20)
        Me.운송장번호.Name = "운송장번호"
        Me.운송장번호.Size = New System.Drawing.Size(55, 12)
        Me.운송장번호.TabIndex = 31
        Me.운송장번호.Text = "------->"
        '
        '고객센터
        '
        Me.고객센터.AutoSize = True
        Me.고객센터.Location = New System.Drawing.Point(115, 50)
        Me.고객센터.Name = "고객센터"
        Me.고객센터.Size = New System.Drawing.Size(55, 12)
        Me.고객센터.TabIndex = 30
        Me.고객센터.Text = "------->"
        '
        '회사명
        '
        Me.회사명.AutoSize = True
        Me.회사명.Location = New System.Drawing.Point(115, 21)
        Me.회사명.Name = "회사명"
        Me.회사명.Size = New System.Drawing.Size(55, 12)
        Me.회사명.TabIndex = 29
        Me.회사명.Text = "------->"
        '
        'web
        '
        Me.web.AllowWebBrowserDrop = False
        Me.web.Location = New System.Drawing.Point(12, 79)
        Me.web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.web.Name = "web"
        Me.web.Size = New System.Drawing.Size(736, 535)
        Me.web.TabIndex = 28
        Me.web.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.Img_exit
        Me.Button3.Location = New System.Drawing.Point(704, 21)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(34, 41)
        Me.Button3.TabIndex = 32
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.www1
        Me.PictureBox2.Location = New System.Drawing.Point(12, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(736, 64)
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(879, 263)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "F"
        '
        'Timer1
        '
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(254, 623)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(494, 12)
        Me.LinkLabel1.TabIndex = 38
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "* Sagawa Expres, Yamato Japan 조회시 'Google Captcha'가 나오면 여기를 눌러주세요."
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(760, 642)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.홈페이지)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.운송장번호)
        Me.Controls.Add(Me.고객센터)
        Me.Controls.Add(Me.회사명)
        Me.Controls.Add(Me.web)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "택배조회 결과"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 홈페이지 As LinkLabel
    Friend WithEvents Button3 As Button
    Friend WithEvents 운송장번호 As Label
    Friend WithEvents 고객센터 As Label
    Friend WithEvents 회사명 As Label
    Friend WithEvents web As WebBrowser
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
