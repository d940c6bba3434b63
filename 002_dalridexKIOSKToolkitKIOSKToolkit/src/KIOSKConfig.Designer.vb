<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KIOSKConfig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KIOSKConfig))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AutorunButton = New System.Windows.Forms.Button()
        Me.ProcessWDButton = New System.Windows.Forms.Button()
        Me.RestrictButton = New System.Windows.Forms.Button()
        Me.AdvanceButton = New System.Windows.Forms.Button()
        Me.PWChangeButton = New System.Windows.Forms.Button()
        Me.VerInfoButton = New System.Windows.Forms.Button()
        Me.BackApplication = New System.Windows.Forms.Button()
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
        Me.Label1.Text = "KIOSKランチャーの設定"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AutorunButton
        '
        Me.AutorunButton.BackColor = System.Drawing.Color.Gainsboro
        Me.AutorunButton.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AutorunButton.Location = New System.Drawing.Point(59, 90)
        Me.AutorunButton.Name = "AutorunButton"
        Me.AutorunButton.Size = New System.Drawing.Size(240, 60)
        Me.AutorunButton.TabIndex = 1
        Me.AutorunButton.Text = "自動起動設定"
        Me.AutorunButton.UseVisualStyleBackColor = True
        '
        'ProcessWDButton
        '
        Me.ProcessWDButton.BackColor = System.Drawing.Color.Gainsboro
        Me.ProcessWDButton.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ProcessWDButton.Location = New System.Drawing.Point(341, 90)
        Me.ProcessWDButton.Name = "ProcessWDButton"
        Me.ProcessWDButton.Size = New System.Drawing.Size(240, 60)
        Me.ProcessWDButton.TabIndex = 2
        Me.ProcessWDButton.Text = "プロセス監視設定"
        Me.ProcessWDButton.UseVisualStyleBackColor = True
        '
        'RestrictButton
        '
        Me.RestrictButton.BackColor = System.Drawing.Color.Gainsboro
        Me.RestrictButton.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RestrictButton.Location = New System.Drawing.Point(59, 180)
        Me.RestrictButton.Name = "RestrictButton"
        Me.RestrictButton.Size = New System.Drawing.Size(240, 60)
        Me.RestrictButton.TabIndex = 3
        Me.RestrictButton.Text = "機能制限設定"
        Me.RestrictButton.UseVisualStyleBackColor = True
        '
        'AdvanceButton
        '
        Me.AdvanceButton.BackColor = System.Drawing.Color.Gainsboro
        Me.AdvanceButton.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AdvanceButton.Location = New System.Drawing.Point(341, 180)
        Me.AdvanceButton.Name = "AdvanceButton"
        Me.AdvanceButton.Size = New System.Drawing.Size(240, 60)
        Me.AdvanceButton.TabIndex = 4
        Me.AdvanceButton.Text = "上級者向け設定"
        Me.AdvanceButton.UseVisualStyleBackColor = True
        '
        'PWChangeButton
        '
        Me.PWChangeButton.BackColor = System.Drawing.Color.Gainsboro
        Me.PWChangeButton.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PWChangeButton.Location = New System.Drawing.Point(59, 270)
        Me.PWChangeButton.Name = "PWChangeButton"
        Me.PWChangeButton.Size = New System.Drawing.Size(240, 60)
        Me.PWChangeButton.TabIndex = 5
        Me.PWChangeButton.Text = "パスワード設定"
        Me.PWChangeButton.UseVisualStyleBackColor = True
        '
        'VerInfoButton
        '
        Me.VerInfoButton.BackColor = System.Drawing.Color.Gainsboro
        Me.VerInfoButton.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VerInfoButton.Location = New System.Drawing.Point(341, 270)
        Me.VerInfoButton.Name = "VerInfoButton"
        Me.VerInfoButton.Size = New System.Drawing.Size(240, 60)
        Me.VerInfoButton.TabIndex = 6
        Me.VerInfoButton.Text = "バージョン情報"
        Me.VerInfoButton.UseVisualStyleBackColor = True
        '
        'BackApplication
        '
        Me.BackApplication.BackColor = System.Drawing.Color.Gainsboro
        Me.BackApplication.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BackApplication.Location = New System.Drawing.Point(0, 431)
        Me.BackApplication.Name = "BackApplication"
        Me.BackApplication.Size = New System.Drawing.Size(640, 49)
        Me.BackApplication.TabIndex = 7
        Me.BackApplication.Text = "終了"
        Me.BackApplication.UseVisualStyleBackColor = True
        '
        'KIOSKConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.BackApplication)
        Me.Controls.Add(Me.VerInfoButton)
        Me.Controls.Add(Me.PWChangeButton)
        Me.Controls.Add(Me.AdvanceButton)
        Me.Controls.Add(Me.RestrictButton)
        Me.Controls.Add(Me.ProcessWDButton)
        Me.Controls.Add(Me.AutorunButton)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KIOSKConfig"
        Me.Text = "KIOSKランチャーの設定"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AutorunButton As System.Windows.Forms.Button
    Friend WithEvents ProcessWDButton As System.Windows.Forms.Button
    Friend WithEvents RestrictButton As System.Windows.Forms.Button
    Friend WithEvents AdvanceButton As System.Windows.Forms.Button
    Friend WithEvents PWChangeButton As System.Windows.Forms.Button
    Friend WithEvents VerInfoButton As System.Windows.Forms.Button
    Friend WithEvents BackApplication As System.Windows.Forms.Button
End Class
