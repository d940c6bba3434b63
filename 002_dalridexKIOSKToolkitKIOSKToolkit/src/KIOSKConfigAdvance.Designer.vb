<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KIOSKConfigAdvance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KIOSKConfigAdvance))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opCancelButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.KIOSKAPPath = New System.Windows.Forms.TextBox()
        Me.KIOSKAPOP = New System.Windows.Forms.TextBox()
        Me.ShellAPPath = New System.Windows.Forms.TextBox()
        Me.OSK_KIOSKAPPath = New System.Windows.Forms.Button()
        Me.OSK_KIOSKAPOP = New System.Windows.Forms.Button()
        Me.OSK_ShellAPPath = New System.Windows.Forms.Button()
        Me.SELECT_KIOSKAPPath = New System.Windows.Forms.Button()
        Me.SELECT_SHELLAPPath = New System.Windows.Forms.Button()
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
        Me.opCancelButton.BackColor = System.Drawing.Color.Black
        Me.opCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.opCancelButton.Location = New System.Drawing.Point(378, 441)
        Me.opCancelButton.Name = "opCancelButton"
        Me.opCancelButton.Size = New System.Drawing.Size(250, 27)
        Me.opCancelButton.TabIndex = 12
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
        Me.OKButton.TabIndex = 11
        Me.OKButton.Text = "確定"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(547, 208)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "上級者向け設定"
        '
        'KIOSKAPPath
        '
        Me.KIOSKAPPath.Location = New System.Drawing.Point(248, 165)
        Me.KIOSKAPPath.Name = "KIOSKAPPath"
        Me.KIOSKAPPath.Size = New System.Drawing.Size(236, 19)
        Me.KIOSKAPPath.TabIndex = 3
        '
        'KIOSKAPOP
        '
        Me.KIOSKAPOP.Location = New System.Drawing.Point(248, 196)
        Me.KIOSKAPOP.Name = "KIOSKAPOP"
        Me.KIOSKAPOP.Size = New System.Drawing.Size(236, 19)
        Me.KIOSKAPOP.TabIndex = 6
        '
        'ShellAPPath
        '
        Me.ShellAPPath.Location = New System.Drawing.Point(248, 229)
        Me.ShellAPPath.Name = "ShellAPPath"
        Me.ShellAPPath.Size = New System.Drawing.Size(236, 19)
        Me.ShellAPPath.TabIndex = 8
        '
        'OSK_KIOSKAPPath
        '
        Me.OSK_KIOSKAPPath.BackColor = System.Drawing.Color.Gainsboro
        Me.OSK_KIOSKAPPath.Location = New System.Drawing.Point(490, 163)
        Me.OSK_KIOSKAPPath.Name = "OSK_KIOSKAPPath"
        Me.OSK_KIOSKAPPath.Size = New System.Drawing.Size(75, 23)
        Me.OSK_KIOSKAPPath.TabIndex = 4
        Me.OSK_KIOSKAPPath.Text = "キーボード"
        Me.OSK_KIOSKAPPath.UseVisualStyleBackColor = True
        '
        'OSK_KIOSKAPOP
        '
        Me.OSK_KIOSKAPOP.BackColor = System.Drawing.Color.Gainsboro
        Me.OSK_KIOSKAPOP.Location = New System.Drawing.Point(490, 194)
        Me.OSK_KIOSKAPOP.Name = "OSK_KIOSKAPOP"
        Me.OSK_KIOSKAPOP.Size = New System.Drawing.Size(75, 23)
        Me.OSK_KIOSKAPOP.TabIndex = 7
        Me.OSK_KIOSKAPOP.Text = "キーボード"
        Me.OSK_KIOSKAPOP.UseVisualStyleBackColor = True
        '
        'OSK_ShellAPPath
        '
        Me.OSK_ShellAPPath.BackColor = System.Drawing.Color.Gainsboro
        Me.OSK_ShellAPPath.Location = New System.Drawing.Point(491, 227)
        Me.OSK_ShellAPPath.Name = "OSK_ShellAPPath"
        Me.OSK_ShellAPPath.Size = New System.Drawing.Size(75, 23)
        Me.OSK_ShellAPPath.TabIndex = 9
        Me.OSK_ShellAPPath.Text = "キーボード"
        Me.OSK_ShellAPPath.UseVisualStyleBackColor = True
        '
        'SELECT_KIOSKAPPath
        '
        Me.SELECT_KIOSKAPPath.BackColor = System.Drawing.Color.Gainsboro
        Me.SELECT_KIOSKAPPath.Location = New System.Drawing.Point(571, 163)
        Me.SELECT_KIOSKAPPath.Name = "SELECT_KIOSKAPPath"
        Me.SELECT_KIOSKAPPath.Size = New System.Drawing.Size(69, 23)
        Me.SELECT_KIOSKAPPath.TabIndex = 5
        Me.SELECT_KIOSKAPPath.Text = "参照"
        Me.SELECT_KIOSKAPPath.UseVisualStyleBackColor = True
        '
        'SELECT_SHELLAPPath
        '
        Me.SELECT_SHELLAPPath.BackColor = System.Drawing.Color.Gainsboro
        Me.SELECT_SHELLAPPath.Location = New System.Drawing.Point(571, 227)
        Me.SELECT_SHELLAPPath.Name = "SELECT_SHELLAPPath"
        Me.SELECT_SHELLAPPath.Size = New System.Drawing.Size(69, 23)
        Me.SELECT_SHELLAPPath.TabIndex = 10
        Me.SELECT_SHELLAPPath.Text = "参照"
        Me.SELECT_SHELLAPPath.UseVisualStyleBackColor = True
        '
        'KIOSKConfigAdvance
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.SELECT_SHELLAPPath)
        Me.Controls.Add(Me.SELECT_KIOSKAPPath)
        Me.Controls.Add(Me.OSK_ShellAPPath)
        Me.Controls.Add(Me.OSK_KIOSKAPOP)
        Me.Controls.Add(Me.OSK_KIOSKAPPath)
        Me.Controls.Add(Me.ShellAPPath)
        Me.Controls.Add(Me.KIOSKAPOP)
        Me.Controls.Add(Me.KIOSKAPPath)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.opCancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KIOSKConfigAdvance"
        Me.Text = "上級者向け設定"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opCancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents KIOSKAPPath As System.Windows.Forms.TextBox
    Friend WithEvents KIOSKAPOP As System.Windows.Forms.TextBox
    Friend WithEvents ShellAPPath As System.Windows.Forms.TextBox
    Friend WithEvents OSK_KIOSKAPPath As System.Windows.Forms.Button
    Friend WithEvents OSK_KIOSKAPOP As System.Windows.Forms.Button
    Friend WithEvents OSK_ShellAPPath As System.Windows.Forms.Button
    Friend WithEvents SELECT_KIOSKAPPath As System.Windows.Forms.Button
    Friend WithEvents SELECT_SHELLAPPath As System.Windows.Forms.Button

End Class
