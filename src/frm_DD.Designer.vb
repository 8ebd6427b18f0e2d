<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DD))
        Me.btn_DD_Copy = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_QR_String = New System.Windows.Forms.TextBox()
        Me.txt_DD_FileName = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btn_DD_Copy
        '
        Me.btn_DD_Copy.BackColor = System.Drawing.Color.Beige
        Me.btn_DD_Copy.Image = CType(resources.GetObject("btn_DD_Copy.Image"), System.Drawing.Image)
        Me.btn_DD_Copy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_DD_Copy.Location = New System.Drawing.Point(17, 98)
        Me.btn_DD_Copy.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_DD_Copy.Name = "btn_DD_Copy"
        Me.btn_DD_Copy.Size = New System.Drawing.Size(80, 30)
        Me.btn_DD_Copy.TabIndex = 16
        Me.btn_DD_Copy.Text = "    コピー"
        Me.btn_DD_Copy.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(38, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 19)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "QRコード"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(49, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 19)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "ファイル"
        '
        'txt_QR_String
        '
        Me.txt_QR_String.BackColor = System.Drawing.Color.White
        Me.txt_QR_String.ForeColor = System.Drawing.Color.Blue
        Me.txt_QR_String.Location = New System.Drawing.Point(102, 70)
        Me.txt_QR_String.Multiline = True
        Me.txt_QR_String.Name = "txt_QR_String"
        Me.txt_QR_String.ReadOnly = True
        Me.txt_QR_String.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_QR_String.Size = New System.Drawing.Size(451, 66)
        Me.txt_QR_String.TabIndex = 19
        '
        'txt_DD_FileName
        '
        Me.txt_DD_FileName.BackColor = System.Drawing.Color.White
        Me.txt_DD_FileName.ForeColor = System.Drawing.Color.Red
        Me.txt_DD_FileName.Location = New System.Drawing.Point(102, 13)
        Me.txt_DD_FileName.Multiline = True
        Me.txt_DD_FileName.Name = "txt_DD_FileName"
        Me.txt_DD_FileName.ReadOnly = True
        Me.txt_DD_FileName.Size = New System.Drawing.Size(450, 50)
        Me.txt_DD_FileName.TabIndex = 18
        '
        'frm_DD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_DD_Copy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_QR_String)
        Me.Controls.Add(Me.txt_DD_FileName)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frm_DD"
        Me.ShowInTaskbar = False
        Me.Text = "frm_Main_DD"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_DD_Copy As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_QR_String As TextBox
    Friend WithEvents txt_DD_FileName As TextBox
End Class
