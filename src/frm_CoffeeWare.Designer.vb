<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CoffeeWare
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
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.lbl_Select = New System.Windows.Forms.Label()
        Me.lbx_Donate_List = New System.Windows.Forms.ListBox()
        Me.btn_Display_Bank = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Description
        '
        Me.lbl_Description.Location = New System.Drawing.Point(12, 12)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Size = New System.Drawing.Size(640, 250)
        Me.lbl_Description.TabIndex = 0
        Me.lbl_Description.Text = "CoffeeWare"
        '
        'lbl_Select
        '
        Me.lbl_Select.AutoSize = True
        Me.lbl_Select.Location = New System.Drawing.Point(40, 270)
        Me.lbl_Select.Name = "lbl_Select"
        Me.lbl_Select.Size = New System.Drawing.Size(170, 19)
        Me.lbl_Select.TabIndex = 1
        Me.lbl_Select.Text = "寄付金額をお選びください"
        '
        'lbx_Donate_List
        '
        Me.lbx_Donate_List.ItemHeight = 19
        Me.lbx_Donate_List.Location = New System.Drawing.Point(40, 295)
        Me.lbx_Donate_List.Name = "lbx_Donate_List"
        Me.lbx_Donate_List.Size = New System.Drawing.Size(330, 100)
        Me.lbx_Donate_List.TabIndex = 2
        '
        'btn_Display_Bank
        '
        Me.btn_Display_Bank.BackColor = System.Drawing.Color.Beige
        Me.btn_Display_Bank.Location = New System.Drawing.Point(400, 335)
        Me.btn_Display_Bank.Name = "btn_Display_Bank"
        Me.btn_Display_Bank.Size = New System.Drawing.Size(180, 40)
        Me.btn_Display_Bank.TabIndex = 3
        Me.btn_Display_Bank.Text = "振込先 表示"
        Me.btn_Display_Bank.UseVisualStyleBackColor = False
        '
        'frm_CoffeeWare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(664, 415)
        Me.Controls.Add(Me.btn_Display_Bank)
        Me.Controls.Add(Me.lbx_Donate_List)
        Me.Controls.Add(Me.lbl_Select)
        Me.Controls.Add(Me.lbl_Description)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_CoffeeWare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CoffeeWare"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_Description As Label
    Friend WithEvents lbl_Select As Label
    Friend WithEvents lbx_Donate_List As ListBox
    Friend WithEvents btn_Display_Bank As Button
End Class
