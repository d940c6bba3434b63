<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KIOSKConfigPWAuth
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KIOSKConfigPWAuth))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opCancelButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NowPassword = New System.Windows.Forms.TextBox()
        Me.OSKNowPW = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(640, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "KIOSKランチャー 認証"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'opCancelButton
        '
        Me.opCancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opCancelButton.BackColor = System.Drawing.Color.Gainsboro
        Me.opCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.opCancelButton.Location = New System.Drawing.Point(378, 441)
        Me.opCancelButton.Name = "opCancelButton"
        Me.opCancelButton.Size = New System.Drawing.Size(250, 27)
        Me.opCancelButton.TabIndex = 9
        Me.opCancelButton.Text = "中止"
        Me.opCancelButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OKButton.BackColor = System.Drawing.Color.Gainsboro
        Me.OKButton.Location = New System.Drawing.Point(12, 441)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(250, 27)
        Me.OKButton.TabIndex = 8
        Me.OKButton.Text = "確定"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 80)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "パスワードを入力してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　パスワード：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'NowPassword
        '
        Me.NowPassword.Location = New System.Drawing.Point(123, 117)
        Me.NowPassword.Name = "NowPassword"
        Me.NowPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.NowPassword.Size = New System.Drawing.Size(198, 19)
        Me.NowPassword.TabIndex = 2
        '
        'OSKNowPW
        '
        Me.OSKNowPW.BackColor = System.Drawing.Color.Gainsboro
        Me.OSKNowPW.Location = New System.Drawing.Point(338, 115)
        Me.OSKNowPW.Name = "OSKNowPW"
        Me.OSKNowPW.Size = New System.Drawing.Size(75, 23)
        Me.OSKNowPW.TabIndex = 3
        Me.OSKNowPW.Text = "キーボード"
        Me.OSKNowPW.UseVisualStyleBackColor = True
        '
        'KIOSKConfigPWAuth
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.OSKNowPW)
        Me.Controls.Add(Me.NowPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.opCancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KIOSKConfigPWAuth"
        Me.Text = "認証"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opCancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NowPassword As System.Windows.Forms.TextBox
    Friend WithEvents OSKNowPW As System.Windows.Forms.Button
End Class
