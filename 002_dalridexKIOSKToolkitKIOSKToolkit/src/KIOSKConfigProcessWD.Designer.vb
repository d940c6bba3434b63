<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KIOSKConfigProcessWD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KIOSKConfigProcessWD))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opCancelButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.KIOSKWDTrue = New System.Windows.Forms.RadioButton()
        Me.KIOSKWDFalse = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SYSWDTrue = New System.Windows.Forms.RadioButton()
        Me.SYSWDFalse = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.Label2.Size = New System.Drawing.Size(487, 48)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "KIOSKアプリケーションプロセス・タスクマネージャーの起動監視に関する設定を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "行います。" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定内容を選択後確定ボタンを押してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "プロセス監視設定"
        '
        'KIOSKWDTrue
        '
        Me.KIOSKWDTrue.AutoSize = True
        Me.KIOSKWDTrue.Location = New System.Drawing.Point(6, 18)
        Me.KIOSKWDTrue.Name = "KIOSKWDTrue"
        Me.KIOSKWDTrue.Size = New System.Drawing.Size(66, 16)
        Me.KIOSKWDTrue.TabIndex = 11
        Me.KIOSKWDTrue.TabStop = True
        Me.KIOSKWDTrue.Text = "監視する"
        Me.KIOSKWDTrue.UseVisualStyleBackColor = True
        '
        'KIOSKWDFalse
        '
        Me.KIOSKWDFalse.AutoSize = True
        Me.KIOSKWDFalse.Location = New System.Drawing.Point(235, 18)
        Me.KIOSKWDFalse.Name = "KIOSKWDFalse"
        Me.KIOSKWDFalse.Size = New System.Drawing.Size(76, 16)
        Me.KIOSKWDFalse.TabIndex = 12
        Me.KIOSKWDFalse.TabStop = True
        Me.KIOSKWDFalse.Text = "監視しない"
        Me.KIOSKWDFalse.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.KIOSKWDTrue)
        Me.GroupBox1.Controls.Add(Me.KIOSKWDFalse)
        Me.GroupBox1.Location = New System.Drawing.Point(31, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 100)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "KIOSKアプリケーション監視"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(302, 36)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "この設定を有効にすると、何らかの事情でKIOSKアプリプロセスが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "終了した場合、それを検知して自動でプロセスの再" &
    "起動を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "行います"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.SYSWDTrue)
        Me.GroupBox2.Controls.Add(Me.SYSWDFalse)
        Me.GroupBox2.Location = New System.Drawing.Point(31, 272)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 100)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "タスクマネージャ・エクスプローラー監視"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(297, 48)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "この設定を有効にすると、何らかの方法でタスクマネージャー、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "エクスプローラーが起動した場合、それを検知し" &
    "て自動で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "プロセスの強制終了を行います" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "もっと強力な監視をしたければ専門のソフ" &
    "トを利用してください。"
        '
        'SYSWDTrue
        '
        Me.SYSWDTrue.AutoSize = True
        Me.SYSWDTrue.Location = New System.Drawing.Point(6, 18)
        Me.SYSWDTrue.Name = "SYSWDTrue"
        Me.SYSWDTrue.Size = New System.Drawing.Size(66, 16)
        Me.SYSWDTrue.TabIndex = 11
        Me.SYSWDTrue.TabStop = True
        Me.SYSWDTrue.Text = "監視する"
        Me.SYSWDTrue.UseVisualStyleBackColor = True
        '
        'SYSWDFalse
        '
        Me.SYSWDFalse.AutoSize = True
        Me.SYSWDFalse.Location = New System.Drawing.Point(235, 18)
        Me.SYSWDFalse.Name = "SYSWDFalse"
        Me.SYSWDFalse.Size = New System.Drawing.Size(76, 16)
        Me.SYSWDFalse.TabIndex = 12
        Me.SYSWDFalse.TabStop = True
        Me.SYSWDFalse.Text = "監視しない"
        Me.SYSWDFalse.UseVisualStyleBackColor = True
        '
        'KIOSKConfigProcessWD
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.opCancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KIOSKConfigProcessWD"
        Me.Text = "プロセス監視設定"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opCancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents KIOSKWDTrue As System.Windows.Forms.RadioButton
    Friend WithEvents KIOSKWDFalse As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SYSWDTrue As System.Windows.Forms.RadioButton
    Friend WithEvents SYSWDFalse As System.Windows.Forms.RadioButton
End Class
