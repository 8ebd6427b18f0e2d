<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BankInfo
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
        Me.lbl_Thanks_Heading = New System.Windows.Forms.Label()
        Me.grp_Donate_Fee = New System.Windows.Forms.GroupBox()
        Me.lbl_Donate_Fee = New System.Windows.Forms.Label()
        Me.txt_Donate_Fee = New System.Windows.Forms.TextBox()
        Me.grp_BankInfo = New System.Windows.Forms.GroupBox()
        Me.lbl_Header_Left = New System.Windows.Forms.Label()
        Me.lbl_Header_L1_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L1_B = New System.Windows.Forms.Label()
        Me.lbl_Header_L2_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L2_B = New System.Windows.Forms.Label()
        Me.lbl_Header_L3_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L3_B = New System.Windows.Forms.Label()
        Me.lbl_Header_Right = New System.Windows.Forms.Label()
        Me.lbl_Header_R1_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R1_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R2_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R2_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R3_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R3_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R4_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R4_B = New System.Windows.Forms.Label()
        Me.grp_Mail = New System.Windows.Forms.GroupBox()
        Me.lbl_Mail = New System.Windows.Forms.Label()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.txt_Name = New System.Windows.Forms.TextBox()
        Me.lbl_NameSuffix = New System.Windows.Forms.Label()
        Me.lbl_Address = New System.Windows.Forms.Label()
        Me.txt_Address = New System.Windows.Forms.TextBox()
        Me.lbl_Comment = New System.Windows.Forms.Label()
        Me.txt_Comment = New System.Windows.Forms.TextBox()
        Me.btn_Submit = New System.Windows.Forms.Button()
        Me.grp_Donate_Fee.SuspendLayout()
        Me.grp_BankInfo.SuspendLayout()
        Me.grp_Mail.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Thanks_Heading
        '
        Me.lbl_Thanks_Heading.Location = New System.Drawing.Point(12, 12)
        Me.lbl_Thanks_Heading.Name = "lbl_Thanks_Heading"
        Me.lbl_Thanks_Heading.Size = New System.Drawing.Size(640, 45)
        Me.lbl_Thanks_Heading.TabIndex = 0
        Me.lbl_Thanks_Heading.Text = "　　「コーヒーウェア」の趣旨にご賛同いただき、誠にありがとうございます。　コーヒー代（寄付金）の振り込み先は、下記のとおりです。"
        '
        'grp_Donate_Fee
        '
        Me.grp_Donate_Fee.Controls.Add(Me.txt_Donate_Fee)
        Me.grp_Donate_Fee.Controls.Add(Me.lbl_Donate_Fee)
        Me.grp_Donate_Fee.Location = New System.Drawing.Point(12, 65)
        Me.grp_Donate_Fee.Name = "grp_Donate_Fee"
        Me.grp_Donate_Fee.Size = New System.Drawing.Size(640, 65)
        Me.grp_Donate_Fee.TabIndex = 1
        Me.grp_Donate_Fee.TabStop = False
        Me.grp_Donate_Fee.Text = "　お選びいただいた寄付金額"
        '
        'lbl_Donate_Fee
        '
        Me.lbl_Donate_Fee.AutoSize = True
        Me.lbl_Donate_Fee.Location = New System.Drawing.Point(20, 30)
        Me.lbl_Donate_Fee.Name = "lbl_Donate_Fee"
        Me.lbl_Donate_Fee.Size = New System.Drawing.Size(60, 19)
        Me.lbl_Donate_Fee.TabIndex = 0
        Me.lbl_Donate_Fee.Text = "寄付金額"
        '
        'txt_Donate_Fee
        '
        Me.txt_Donate_Fee.BackColor = System.Drawing.Color.White
        Me.txt_Donate_Fee.Location = New System.Drawing.Point(120, 26)
        Me.txt_Donate_Fee.Name = "txt_Donate_Fee"
        Me.txt_Donate_Fee.ReadOnly = True
        Me.txt_Donate_Fee.Size = New System.Drawing.Size(300, 27)
        Me.txt_Donate_Fee.TabIndex = 1
        '
        'grp_BankInfo
        '
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R4_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R4_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R3_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R3_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R2_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R2_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R1_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R1_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_Right)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L3_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L3_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L2_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L2_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L1_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L1_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_Left)
        Me.grp_BankInfo.Location = New System.Drawing.Point(12, 140)
        Me.grp_BankInfo.Name = "grp_BankInfo"
        Me.grp_BankInfo.Size = New System.Drawing.Size(640, 180)
        Me.grp_BankInfo.TabIndex = 2
        Me.grp_BankInfo.TabStop = False
        Me.grp_BankInfo.Text = "　ゆうちょ銀行（普通預金）"
        '
        'lbl_Header_Left
        '
        Me.lbl_Header_Left.AutoSize = True
        Me.lbl_Header_Left.Location = New System.Drawing.Point(20, 28)
        Me.lbl_Header_Left.Name = "lbl_Header_Left"
        Me.lbl_Header_Left.Size = New System.Drawing.Size(140, 19)
        Me.lbl_Header_Left.TabIndex = 0
        Me.lbl_Header_Left.Text = "ゆうちょ銀行から振込"
        '
        'lbl_Header_L1_A
        '
        Me.lbl_Header_L1_A.AutoSize = True
        Me.lbl_Header_L1_A.Location = New System.Drawing.Point(30, 58)
        Me.lbl_Header_L1_A.Name = "lbl_Header_L1_A"
        Me.lbl_Header_L1_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_L1_A.TabIndex = 1
        Me.lbl_Header_L1_A.Text = "記号："
        '
        'lbl_Header_L1_B
        '
        Me.lbl_Header_L1_B.AutoSize = True
        Me.lbl_Header_L1_B.Location = New System.Drawing.Point(90, 58)
        Me.lbl_Header_L1_B.Name = "lbl_Header_L1_B"
        Me.lbl_Header_L1_B.Size = New System.Drawing.Size(120, 19)
        Me.lbl_Header_L1_B.TabIndex = 2
        Me.lbl_Header_L1_B.Text = "12340"
        '
        'lbl_Header_L2_A
        '
        Me.lbl_Header_L2_A.AutoSize = True
        Me.lbl_Header_L2_A.Location = New System.Drawing.Point(30, 88)
        Me.lbl_Header_L2_A.Name = "lbl_Header_L2_A"
        Me.lbl_Header_L2_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_L2_A.TabIndex = 3
        Me.lbl_Header_L2_A.Text = "番号："
        '
        'lbl_Header_L2_B
        '
        Me.lbl_Header_L2_B.AutoSize = True
        Me.lbl_Header_L2_B.Location = New System.Drawing.Point(90, 88)
        Me.lbl_Header_L2_B.Name = "lbl_Header_L2_B"
        Me.lbl_Header_L2_B.Size = New System.Drawing.Size(120, 19)
        Me.lbl_Header_L2_B.TabIndex = 4
        Me.lbl_Header_L2_B.Text = "12345671"
        '
        'lbl_Header_L3_A
        '
        Me.lbl_Header_L3_A.AutoSize = True
        Me.lbl_Header_L3_A.Location = New System.Drawing.Point(30, 118)
        Me.lbl_Header_L3_A.Name = "lbl_Header_L3_A"
        Me.lbl_Header_L3_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_L3_A.TabIndex = 5
        Me.lbl_Header_L3_A.Text = "名義："
        '
        'lbl_Header_L3_B
        '
        Me.lbl_Header_L3_B.AutoSize = True
        Me.lbl_Header_L3_B.Location = New System.Drawing.Point(90, 118)
        Me.lbl_Header_L3_B.Name = "lbl_Header_L3_B"
        Me.lbl_Header_L3_B.Size = New System.Drawing.Size(120, 19)
        Me.lbl_Header_L3_B.TabIndex = 6
        Me.lbl_Header_L3_B.Text = "ヤマダ　タロウ"
        '
        'lbl_Header_Right
        '
        Me.lbl_Header_Right.AutoSize = True
        Me.lbl_Header_Right.Location = New System.Drawing.Point(330, 28)
        Me.lbl_Header_Right.Name = "lbl_Header_Right"
        Me.lbl_Header_Right.Size = New System.Drawing.Size(90, 19)
        Me.lbl_Header_Right.TabIndex = 7
        Me.lbl_Header_Right.Text = "他行から振込"
        '
        'lbl_Header_R1_A
        '
        Me.lbl_Header_R1_A.AutoSize = True
        Me.lbl_Header_R1_A.Location = New System.Drawing.Point(340, 58)
        Me.lbl_Header_R1_A.Name = "lbl_Header_R1_A"
        Me.lbl_Header_R1_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_R1_A.TabIndex = 8
        Me.lbl_Header_R1_A.Text = "店名："
        '
        'lbl_Header_R1_B
        '
        Me.lbl_Header_R1_B.AutoSize = True
        Me.lbl_Header_R1_B.Location = New System.Drawing.Point(400, 58)
        Me.lbl_Header_R1_B.Name = "lbl_Header_R1_B"
        Me.lbl_Header_R1_B.Size = New System.Drawing.Size(170, 19)
        Me.lbl_Header_R1_B.TabIndex = 9
        Me.lbl_Header_R1_B.Text = "〇九八（ゼロキュウハチ）"
        '
        'lbl_Header_R2_A
        '
        Me.lbl_Header_R2_A.AutoSize = True
        Me.lbl_Header_R2_A.Location = New System.Drawing.Point(340, 88)
        Me.lbl_Header_R2_A.Name = "lbl_Header_R2_A"
        Me.lbl_Header_R2_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_R2_A.TabIndex = 10
        Me.lbl_Header_R2_A.Text = "店番："
        '
        'lbl_Header_R2_B
        '
        Me.lbl_Header_R2_B.AutoSize = True
        Me.lbl_Header_R2_B.Location = New System.Drawing.Point(400, 88)
        Me.lbl_Header_R2_B.Name = "lbl_Header_R2_B"
        Me.lbl_Header_R2_B.Size = New System.Drawing.Size(170, 19)
        Me.lbl_Header_R2_B.TabIndex = 11
        Me.lbl_Header_R2_B.Text = "098"
        '
        'lbl_Header_R3_A
        '
        Me.lbl_Header_R3_A.AutoSize = True
        Me.lbl_Header_R3_A.Location = New System.Drawing.Point(340, 118)
        Me.lbl_Header_R3_A.Name = "lbl_Header_R3_A"
        Me.lbl_Header_R3_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_R3_A.TabIndex = 12
        Me.lbl_Header_R3_A.Text = "口座："
        '
        'lbl_Header_R3_B
        '
        Me.lbl_Header_R3_B.AutoSize = True
        Me.lbl_Header_R3_B.Location = New System.Drawing.Point(400, 118)
        Me.lbl_Header_R3_B.Name = "lbl_Header_R3_B"
        Me.lbl_Header_R3_B.Size = New System.Drawing.Size(170, 19)
        Me.lbl_Header_R3_B.TabIndex = 13
        Me.lbl_Header_R3_B.Text = "1234567"
        '
        'lbl_Header_R4_A
        '
        Me.lbl_Header_R4_A.AutoSize = True
        Me.lbl_Header_R4_A.Location = New System.Drawing.Point(340, 148)
        Me.lbl_Header_R4_A.Name = "lbl_Header_R4_A"
        Me.lbl_Header_R4_A.Size = New System.Drawing.Size(50, 19)
        Me.lbl_Header_R4_A.TabIndex = 14
        Me.lbl_Header_R4_A.Text = "名義："
        '
        'lbl_Header_R4_B
        '
        Me.lbl_Header_R4_B.AutoSize = True
        Me.lbl_Header_R4_B.Location = New System.Drawing.Point(400, 148)
        Me.lbl_Header_R4_B.Name = "lbl_Header_R4_B"
        Me.lbl_Header_R4_B.Size = New System.Drawing.Size(170, 19)
        Me.lbl_Header_R4_B.TabIndex = 15
        Me.lbl_Header_R4_B.Text = "ヤマダ　タロウ"
        '
        'grp_Mail
        '
        Me.grp_Mail.Controls.Add(Me.txt_Comment)
        Me.grp_Mail.Controls.Add(Me.lbl_Comment)
        Me.grp_Mail.Controls.Add(Me.txt_Address)
        Me.grp_Mail.Controls.Add(Me.lbl_Address)
        Me.grp_Mail.Controls.Add(Me.lbl_NameSuffix)
        Me.grp_Mail.Controls.Add(Me.txt_Name)
        Me.grp_Mail.Controls.Add(Me.lbl_Name)
        Me.grp_Mail.Controls.Add(Me.lbl_Mail)
        Me.grp_Mail.Location = New System.Drawing.Point(12, 330)
        Me.grp_Mail.Name = "grp_Mail"
        Me.grp_Mail.Size = New System.Drawing.Size(640, 245)
        Me.grp_Mail.TabIndex = 3
        Me.grp_Mail.TabStop = False
        Me.grp_Mail.Text = "お礼メールの宛先"
        '
        'lbl_Mail
        '
        Me.lbl_Mail.Location = New System.Drawing.Point(20, 25)
        Me.lbl_Mail.Name = "lbl_Mail"
        Me.lbl_Mail.Size = New System.Drawing.Size(600, 50)
        Me.lbl_Mail.TabIndex = 0
        Me.lbl_Mail.Text = "お礼のメールをお送りいたします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お名前とメールアドレスをお知らせください。"
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Location = New System.Drawing.Point(20, 78)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(60, 19)
        Me.lbl_Name.TabIndex = 1
        Me.lbl_Name.Text = "お名前"
        '
        'txt_Name
        '
        Me.txt_Name.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt_Name.Location = New System.Drawing.Point(140, 75)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(200, 27)
        Me.txt_Name.TabIndex = 2
        '
        'lbl_NameSuffix
        '
        Me.lbl_NameSuffix.AutoSize = True
        Me.lbl_NameSuffix.Location = New System.Drawing.Point(345, 78)
        Me.lbl_NameSuffix.Name = "lbl_NameSuffix"
        Me.lbl_NameSuffix.Size = New System.Drawing.Size(24, 19)
        Me.lbl_NameSuffix.TabIndex = 3
        Me.lbl_NameSuffix.Text = "様"
        '
        'lbl_Address
        '
        Me.lbl_Address.AutoSize = True
        Me.lbl_Address.Location = New System.Drawing.Point(20, 113)
        Me.lbl_Address.Name = "lbl_Address"
        Me.lbl_Address.Size = New System.Drawing.Size(100, 19)
        Me.lbl_Address.TabIndex = 4
        Me.lbl_Address.Text = "メールアドレス"
        '
        'txt_Address
        '
        Me.txt_Address.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt_Address.Location = New System.Drawing.Point(140, 110)
        Me.txt_Address.Name = "txt_Address"
        Me.txt_Address.Size = New System.Drawing.Size(300, 27)
        Me.txt_Address.TabIndex = 5
        '
        'lbl_Comment
        '
        Me.lbl_Comment.AutoSize = True
        Me.lbl_Comment.Location = New System.Drawing.Point(20, 148)
        Me.lbl_Comment.Name = "lbl_Comment"
        Me.lbl_Comment.Size = New System.Drawing.Size(115, 19)
        Me.lbl_Comment.TabIndex = 6
        Me.lbl_Comment.Text = "作者へのコメント"
        '
        'txt_Comment
        '
        Me.txt_Comment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt_Comment.Location = New System.Drawing.Point(140, 145)
        Me.txt_Comment.Multiline = True
        Me.txt_Comment.Name = "txt_Comment"
        Me.txt_Comment.Size = New System.Drawing.Size(480, 85)
        Me.txt_Comment.TabIndex = 7
        '
        'btn_Submit
        '
        Me.btn_Submit.BackColor = System.Drawing.Color.Beige
        Me.btn_Submit.Location = New System.Drawing.Point(522, 585)
        Me.btn_Submit.Name = "btn_Submit"
        Me.btn_Submit.Size = New System.Drawing.Size(130, 35)
        Me.btn_Submit.TabIndex = 4
        Me.btn_Submit.Text = "　　送信"
        Me.btn_Submit.UseVisualStyleBackColor = False
        '
        'frm_BankInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(664, 632)
        Me.Controls.Add(Me.btn_Submit)
        Me.Controls.Add(Me.grp_Mail)
        Me.Controls.Add(Me.grp_BankInfo)
        Me.Controls.Add(Me.grp_Donate_Fee)
        Me.Controls.Add(Me.lbl_Thanks_Heading)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_BankInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "振込先"
        Me.grp_Donate_Fee.ResumeLayout(False)
        Me.grp_Donate_Fee.PerformLayout()
        Me.grp_BankInfo.ResumeLayout(False)
        Me.grp_BankInfo.PerformLayout()
        Me.grp_Mail.ResumeLayout(False)
        Me.grp_Mail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_Thanks_Heading As Label
    Friend WithEvents grp_Donate_Fee As GroupBox
    Friend WithEvents lbl_Donate_Fee As Label
    Friend WithEvents txt_Donate_Fee As TextBox
    Friend WithEvents grp_BankInfo As GroupBox
    Friend WithEvents lbl_Header_Left As Label
    Friend WithEvents lbl_Header_L1_A As Label
    Friend WithEvents lbl_Header_L1_B As Label
    Friend WithEvents lbl_Header_L2_A As Label
    Friend WithEvents lbl_Header_L2_B As Label
    Friend WithEvents lbl_Header_L3_A As Label
    Friend WithEvents lbl_Header_L3_B As Label
    Friend WithEvents lbl_Header_Right As Label
    Friend WithEvents lbl_Header_R1_A As Label
    Friend WithEvents lbl_Header_R1_B As Label
    Friend WithEvents lbl_Header_R2_A As Label
    Friend WithEvents lbl_Header_R2_B As Label
    Friend WithEvents lbl_Header_R3_A As Label
    Friend WithEvents lbl_Header_R3_B As Label
    Friend WithEvents lbl_Header_R4_A As Label
    Friend WithEvents lbl_Header_R4_B As Label
    Friend WithEvents grp_Mail As GroupBox
    Friend WithEvents lbl_Mail As Label
    Friend WithEvents lbl_Name As Label
    Friend WithEvents txt_Name As TextBox
    Friend WithEvents lbl_NameSuffix As Label
    Friend WithEvents lbl_Address As Label
    Friend WithEvents txt_Address As TextBox
    Friend WithEvents lbl_Comment As Label
    Friend WithEvents txt_Comment As TextBox
    Friend WithEvents btn_Submit As Button
End Class
