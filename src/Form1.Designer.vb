<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.memo = New System.Windows.Forms.TextBox()
        Me.PerNum_Text = New System.Windows.Forms.TextBox()
        Me.Company = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LoadButton2 = New System.Windows.Forms.Button()
        Me.BackupButton1 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.Delete = New System.Windows.Forms.Button()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.분류 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Edit = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.RealEdit = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.sender_ = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(844, 313)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "예) xxxxxxxxxx (10,12자리)"
        '
        'memo
        '
        Me.memo.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.memo.Location = New System.Drawing.Point(229, 40)
        Me.memo.Name = "memo"
        Me.memo.Size = New System.Drawing.Size(149, 21)
        Me.memo.TabIndex = 3
        '
        'PerNum_Text
        '
        Me.PerNum_Text.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PerNum_Text.Location = New System.Drawing.Point(41, 96)
        Me.PerNum_Text.Name = "PerNum_Text"
        Me.PerNum_Text.Size = New System.Drawing.Size(172, 21)
        Me.PerNum_Text.TabIndex = 2
        '
        'Company
        '
        Me.Company.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Company.FormattingEnabled = True
        Me.Company.Location = New System.Drawing.Point(41, 40)
        Me.Company.Name = "Company"
        Me.Company.Size = New System.Drawing.Size(172, 21)
        Me.Company.TabIndex = 1
        Me.Company.Text = "회사를 선택해주세요."
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LoadButton2
        '
        Me.LoadButton2.Location = New System.Drawing.Point(678, 67)
        Me.LoadButton2.Name = "LoadButton2"
        Me.LoadButton2.Size = New System.Drawing.Size(85, 21)
        Me.LoadButton2.TabIndex = 21
        Me.LoadButton2.Text = "불러오기(&L)"
        Me.LoadButton2.UseVisualStyleBackColor = True
        '
        'BackupButton1
        '
        Me.BackupButton1.Location = New System.Drawing.Point(591, 67)
        Me.BackupButton1.Name = "BackupButton1"
        Me.BackupButton1.Size = New System.Drawing.Size(85, 20)
        Me.BackupButton1.TabIndex = 20
        Me.BackupButton1.Text = "백업(&B)"
        Me.BackupButton1.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(678, 44)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(85, 20)
        Me.SaveButton.TabIndex = 19
        Me.SaveButton.Text = "전체삭제(&A)"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'Delete
        '
        Me.Delete.Location = New System.Drawing.Point(591, 44)
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(85, 20)
        Me.Delete.TabIndex = 18
        Me.Delete.Text = "선택삭제(&D)"
        Me.Delete.UseVisualStyleBackColor = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "메모"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "택배회사"
        Me.ColumnHeader2.Width = 110
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "운송장번호"
        Me.ColumnHeader3.Width = 110
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "변경시간"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 4
        Me.ColumnHeader5.Text = "배송여부"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader6, Me.ColumnHeader2, Me.ColumnHeader3, Me.분류, Me.ColumnHeader5, Me.ColumnHeader4})
        Me.ListView1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ListView1.LabelEdit = True
        Me.ListView1.Location = New System.Drawing.Point(41, 133)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(736, 300)
        Me.ListView1.TabIndex = 29
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "발송인"
        Me.ColumnHeader6.Width = 100
        '
        '분류
        '
        Me.분류.DisplayIndex = 5
        Me.분류.Text = "분류"
        Me.분류.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.분류.Width = 80
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(1002, 89)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 15
        Me.CheckBox1.Text = "배송완료"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Edit
        '
        Me.Edit.Location = New System.Drawing.Point(606, 462)
        Me.Edit.Name = "Edit"
        Me.Edit.Size = New System.Drawing.Size(85, 43)
        Me.Edit.TabIndex = 22
        Me.Edit.Text = "수정모드(&E)"
        Me.Edit.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(591, 88)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(172, 21)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "프로그램정보(&I)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(577, 529)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(186, 19)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = ".CSV 대량등록(&P)"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'RealEdit
        '
        Me.RealEdit.Enabled = False
        Me.RealEdit.Image = My.Resources.Resources.Edit_32본
        Me.RealEdit.Location = New System.Drawing.Point(799, 487)
        Me.RealEdit.Name = "RealEdit"
        Me.RealEdit.Size = New System.Drawing.Size(80, 32)
        Me.RealEdit.TabIndex = 40
        Me.RealEdit.UseVisualStyleBackColor = True
        Me.RealEdit.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Main_Title13
        Me.PictureBox1.Location = New System.Drawing.Point(981, 232)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(215, 325)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'sender_
        '
        Me.sender_.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sender_.Location = New System.Drawing.Point(229, 96)
        Me.sender_.Name = "sender_"
        Me.sender_.Size = New System.Drawing.Size(149, 21)
        Me.sender_.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 465)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 12)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "발송인 (참고용)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(850, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "메모"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(850, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "발송인"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(410, 54)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton2.TabIndex = 50
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "받는택배"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.exit_24
        Me.Button2.Location = New System.Drawing.Point(502, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 32)
        Me.Button2.TabIndex = 51
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.Serach_32
        Me.Button1.Location = New System.Drawing.Point(408, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 32)
        Me.Button1.TabIndex = 5
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(502, 54)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 53
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "보내는택배"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Capt_택배
        Me.ClientSize = New System.Drawing.Size(818, 450)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.sender_)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Edit)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.LoadButton2)
        Me.Controls.Add(Me.BackupButton1)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.Delete)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Company)
        Me.Controls.Add(Me.PerNum_Text)
        Me.Controls.Add(Me.memo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RealEdit)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "택배 통합조회"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents memo As TextBox
    Friend WithEvents PerNum_Text As TextBox
    Friend WithEvents Company As ComboBox
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents LoadButton2 As Button
    Friend WithEvents BackupButton1 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents SaveFile As SaveFileDialog
    Friend WithEvents SaveButton As Button
    Friend WithEvents Delete As Button
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Public WithEvents ColumnHeader2 As ColumnHeader
    Public WithEvents ColumnHeader3 As ColumnHeader
    Public WithEvents ColumnHeader4 As ColumnHeader
    Public WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ListView1 As ListView
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents 분류 As ColumnHeader
    Friend WithEvents Edit As Button
    Friend WithEvents RealEdit As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents sender_ As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents RadioButton1 As RadioButton
End Class
