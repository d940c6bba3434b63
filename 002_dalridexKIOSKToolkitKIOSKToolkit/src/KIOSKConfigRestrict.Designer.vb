<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KIOSKConfigRestrict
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KIOSKConfigRestrict))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opCancelButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HideExpartTrue = New System.Windows.Forms.RadioButton()
        Me.HideExpartFalse = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NeedPasswordAPTrue = New System.Windows.Forms.RadioButton()
        Me.NeedPasswordAPFalse = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NeedPasswordDCTrue = New System.Windows.Forms.RadioButton()
        Me.NeedPasswordDCFalse = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.Label2.Size = New System.Drawing.Size(363, 48)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "KIOSKランチャー設定画面に対する制限設定を行います" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定内容を選択後確定ボタンを押してください。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "機能制限設定"
        '
        'HideExpartTrue
        '
        Me.HideExpartTrue.AutoSize = True
        Me.HideExpartTrue.Location = New System.Drawing.Point(6, 18)
        Me.HideExpartTrue.Name = "HideExpartTrue"
        Me.HideExpartTrue.Size = New System.Drawing.Size(37, 16)
        Me.HideExpartTrue.TabIndex = 11
        Me.HideExpartTrue.TabStop = True
        Me.HideExpartTrue.Text = "On"
        Me.HideExpartTrue.UseVisualStyleBackColor = True
        '
        'HideExpartFalse
        '
        Me.HideExpartFalse.AutoSize = True
        Me.HideExpartFalse.Location = New System.Drawing.Point(49, 18)
        Me.HideExpartFalse.Name = "HideExpartFalse"
        Me.HideExpartFalse.Size = New System.Drawing.Size(39, 16)
        Me.HideExpartFalse.TabIndex = 12
        Me.HideExpartFalse.TabStop = True
        Me.HideExpartFalse.Text = "Off"
        Me.HideExpartFalse.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.HideExpartTrue)
        Me.GroupBox1.Controls.Add(Me.HideExpartFalse)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 100)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "上級者向け設定を隠す"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(275, 48)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "上級者向け設定の項目を設定メニューから消し去ります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ただし、これはKIOSKアプリケーションから呼び出された" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定画面に対してのみ有効であり、デスクトップ画面の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ショート" &
    "カットから設定画面を呼び出した場合は無効です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.NeedPasswordAPTrue)
        Me.GroupBox2.Controls.Add(Me.NeedPasswordAPFalse)
        Me.GroupBox2.Location = New System.Drawing.Point(315, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 100)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "KIOSKアプリから設定呼び出し時パスワードを要求する"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 48)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "KIOSKアプリケーションからランチャー設定画面を呼び出し時" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワードを要求するかどうかの設定です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Onにするとアプリ" &
    "から設定画面呼び出し時に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワードが要求されます"
        '
        'NeedPasswordAPTrue
        '
        Me.NeedPasswordAPTrue.AutoSize = True
        Me.NeedPasswordAPTrue.Location = New System.Drawing.Point(6, 18)
        Me.NeedPasswordAPTrue.Name = "NeedPasswordAPTrue"
        Me.NeedPasswordAPTrue.Size = New System.Drawing.Size(37, 16)
        Me.NeedPasswordAPTrue.TabIndex = 11
        Me.NeedPasswordAPTrue.TabStop = True
        Me.NeedPasswordAPTrue.Text = "On"
        Me.NeedPasswordAPTrue.UseVisualStyleBackColor = True
        '
        'NeedPasswordAPFalse
        '
        Me.NeedPasswordAPFalse.AutoSize = True
        Me.NeedPasswordAPFalse.Location = New System.Drawing.Point(49, 18)
        Me.NeedPasswordAPFalse.Name = "NeedPasswordAPFalse"
        Me.NeedPasswordAPFalse.Size = New System.Drawing.Size(39, 16)
        Me.NeedPasswordAPFalse.TabIndex = 12
        Me.NeedPasswordAPFalse.TabStop = True
        Me.NeedPasswordAPFalse.Text = "Off"
        Me.NeedPasswordAPFalse.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.NeedPasswordDCTrue)
        Me.GroupBox3.Controls.Add(Me.NeedPasswordDCFalse)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 250)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(293, 100)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "デスクトップから設定呼び出し時パスワードを要求する"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(288, 48)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "デスクトップショートカットからランチャー設定画面を呼び出し時" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワードを要求するかどうかの設定です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Onにするとア" &
    "プリから設定画面呼び出し時に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワードが要求されます"
        '
        'NeedPasswordDCTrue
        '
        Me.NeedPasswordDCTrue.AutoSize = True
        Me.NeedPasswordDCTrue.Location = New System.Drawing.Point(6, 18)
        Me.NeedPasswordDCTrue.Name = "NeedPasswordDCTrue"
        Me.NeedPasswordDCTrue.Size = New System.Drawing.Size(37, 16)
        Me.NeedPasswordDCTrue.TabIndex = 11
        Me.NeedPasswordDCTrue.TabStop = True
        Me.NeedPasswordDCTrue.Text = "On"
        Me.NeedPasswordDCTrue.UseVisualStyleBackColor = True
        '
        'NeedPasswordDCFalse
        '
        Me.NeedPasswordDCFalse.AutoSize = True
        Me.NeedPasswordDCFalse.Location = New System.Drawing.Point(49, 18)
        Me.NeedPasswordDCFalse.Name = "NeedPasswordDCFalse"
        Me.NeedPasswordDCFalse.Size = New System.Drawing.Size(39, 16)
        Me.NeedPasswordDCFalse.TabIndex = 12
        Me.NeedPasswordDCFalse.TabStop = True
        Me.NeedPasswordDCFalse.Text = "Off"
        Me.NeedPasswordDCFalse.UseVisualStyleBackColor = True
        '
        'KIOSKConfigRestrict
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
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
        Me.Name = "KIOSKConfigRestrict"
        Me.Text = "機能制限設定"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opCancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HideExpartTrue As System.Windows.Forms.RadioButton
    Friend WithEvents HideExpartFalse As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NeedPasswordAPTrue As System.Windows.Forms.RadioButton
    Friend WithEvents NeedPasswordAPFalse As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NeedPasswordDCTrue As System.Windows.Forms.RadioButton
    Friend WithEvents NeedPasswordDCFalse As System.Windows.Forms.RadioButton
End Class
