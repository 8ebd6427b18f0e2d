<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnu_Contact = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_CoffeeWare = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HomePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Msg_Top = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_CodeType = New System.Windows.Forms.ComboBox()
        Me.btn_Color = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Input = New System.Windows.Forms.TextBox()
        Me.txt_Remarks = New System.Windows.Forms.TextBox()
        Me.pic_Code = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pic_Code, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Contact, Me.mnu_CoffeeWare, Me.mnu_HomePage})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(620, 28)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnu_Contact
        '
        Me.mnu_Contact.Name = "mnu_Contact"
        Me.mnu_Contact.Size = New System.Drawing.Size(110, 24)
        Me.mnu_Contact.Text = "お問い合わせ"
        '
        'mnu_CoffeeWare
        '
        Me.mnu_CoffeeWare.Name = "mnu_CoffeeWare"
        Me.mnu_CoffeeWare.Size = New System.Drawing.Size(100, 24)
        Me.mnu_CoffeeWare.Text = "CoffeeWare"
        '
        'mnu_HomePage
        '
        Me.mnu_HomePage.Name = "mnu_HomePage"
        Me.mnu_HomePage.Size = New System.Drawing.Size(100, 24)
        Me.mnu_HomePage.Text = "ホームページ"
        '
        'lbl_Msg_Top
        '
        Me.lbl_Msg_Top.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbl_Msg_Top.ForeColor = System.Drawing.Color.Red
        Me.lbl_Msg_Top.Location = New System.Drawing.Point(12, 34)
        Me.lbl_Msg_Top.Name = "lbl_Msg_Top"
        Me.lbl_Msg_Top.Size = New System.Drawing.Size(596, 25)
        Me.lbl_Msg_Top.TabIndex = 1
        Me.lbl_Msg_Top.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "コード種類"
        '
        'cmb_CodeType
        '
        Me.cmb_CodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_CodeType.Items.AddRange(New Object() {"QR", "JAN8", "JAN13", "CODE39"})
        Me.cmb_CodeType.Location = New System.Drawing.Point(100, 68)
        Me.cmb_CodeType.Name = "cmb_CodeType"
        Me.cmb_CodeType.Size = New System.Drawing.Size(130, 27)
        Me.cmb_CodeType.TabIndex = 3
        '
        'btn_Color
        '
        Me.btn_Color.Location = New System.Drawing.Point(400, 63)
        Me.btn_Color.Name = "btn_Color"
        Me.btn_Color.Size = New System.Drawing.Size(100, 36)
        Me.btn_Color.TabIndex = 4
        Me.btn_Color.Text = "色の選択"
        Me.btn_Color.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(508, 63)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(100, 36)
        Me.btn_Save.TabIndex = 5
        Me.btn_Save.Text = "保存"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 19)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "入力"
        '
        'txt_Input
        '
        Me.txt_Input.Location = New System.Drawing.Point(100, 105)
        Me.txt_Input.Multiline = True
        Me.txt_Input.Name = "txt_Input"
        Me.txt_Input.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Input.Size = New System.Drawing.Size(508, 60)
        Me.txt_Input.TabIndex = 7
        '
        'txt_Remarks
        '
        Me.txt_Remarks.BackColor = System.Drawing.Color.White
        Me.txt_Remarks.Location = New System.Drawing.Point(12, 175)
        Me.txt_Remarks.Multiline = True
        Me.txt_Remarks.Name = "txt_Remarks"
        Me.txt_Remarks.ReadOnly = True
        Me.txt_Remarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Remarks.Size = New System.Drawing.Size(596, 180)
        Me.txt_Remarks.TabIndex = 8
        '
        'pic_Code
        '
        Me.pic_Code.BackColor = System.Drawing.Color.White
        Me.pic_Code.Location = New System.Drawing.Point(12, 365)
        Me.pic_Code.Name = "pic_Code"
        Me.pic_Code.Size = New System.Drawing.Size(596, 260)
        Me.pic_Code.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pic_Code.TabIndex = 9
        Me.pic_Code.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "png"
        Me.SaveFileDialog1.Filter = "PNG ファイル|*.png"
        '
        'frm_Main
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(620, 640)
        Me.Controls.Add(Me.pic_Code)
        Me.Controls.Add(Me.txt_Remarks)
        Me.Controls.Add(Me.txt_Input)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Color)
        Me.Controls.Add(Me.cmb_CodeType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Msg_Top)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "App_Name"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pic_Code, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents mnu_Contact As ToolStripMenuItem
    Friend WithEvents mnu_CoffeeWare As ToolStripMenuItem
    Friend WithEvents mnu_HomePage As ToolStripMenuItem
    Friend WithEvents lbl_Msg_Top As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmb_CodeType As ComboBox
    Friend WithEvents btn_Color As Button
    Friend WithEvents btn_Save As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_Input As TextBox
    Friend WithEvents txt_Remarks As TextBox
    Friend WithEvents pic_Code As PictureBox
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
