<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KIOSKOSK
    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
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

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KIOSKOSK))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabString = New System.Windows.Forms.TabPage()
        Me.SpaceKey = New System.Windows.Forms.Button()
        Me.spKeyslash = New System.Windows.Forms.Button()
        Me.spKeydot = New System.Windows.Forms.Button()
        Me.spKeyYEN = New System.Windows.Forms.Button()
        Me.spKeyunderbar = New System.Windows.Forms.Button()
        Me.spKeyhifen = New System.Windows.Forms.Button()
        Me.sKeyh = New System.Windows.Forms.Button()
        Me.sKeye = New System.Windows.Forms.Button()
        Me.sKeyd = New System.Windows.Forms.Button()
        Me.sKeyc = New System.Windows.Forms.Button()
        Me.sKeyb = New System.Windows.Forms.Button()
        Me.sKeyf = New System.Windows.Forms.Button()
        Me.sKeya = New System.Windows.Forms.Button()
        Me.sKeyi = New System.Windows.Forms.Button()
        Me.sKeyj = New System.Windows.Forms.Button()
        Me.sKeyk = New System.Windows.Forms.Button()
        Me.sKeyl = New System.Windows.Forms.Button()
        Me.sKeym = New System.Windows.Forms.Button()
        Me.sKeyn = New System.Windows.Forms.Button()
        Me.sKeyo = New System.Windows.Forms.Button()
        Me.sKeyp = New System.Windows.Forms.Button()
        Me.sKeyq = New System.Windows.Forms.Button()
        Me.sKeyr = New System.Windows.Forms.Button()
        Me.sKeys = New System.Windows.Forms.Button()
        Me.sKeyt = New System.Windows.Forms.Button()
        Me.sKeyu = New System.Windows.Forms.Button()
        Me.sKeyv = New System.Windows.Forms.Button()
        Me.sKeyw = New System.Windows.Forms.Button()
        Me.sKeyx = New System.Windows.Forms.Button()
        Me.sKeyy = New System.Windows.Forms.Button()
        Me.sKeyz = New System.Windows.Forms.Button()
        Me.sKeyg = New System.Windows.Forms.Button()
        Me.Key3 = New System.Windows.Forms.Button()
        Me.Key4 = New System.Windows.Forms.Button()
        Me.Key5 = New System.Windows.Forms.Button()
        Me.Key6 = New System.Windows.Forms.Button()
        Me.Key7 = New System.Windows.Forms.Button()
        Me.Key8 = New System.Windows.Forms.Button()
        Me.Key9 = New System.Windows.Forms.Button()
        Me.Key0 = New System.Windows.Forms.Button()
        Me.KeyH = New System.Windows.Forms.Button()
        Me.KeyE = New System.Windows.Forms.Button()
        Me.KeyD = New System.Windows.Forms.Button()
        Me.KeyC = New System.Windows.Forms.Button()
        Me.KeyB = New System.Windows.Forms.Button()
        Me.KeyF = New System.Windows.Forms.Button()
        Me.Key2 = New System.Windows.Forms.Button()
        Me.KeyA = New System.Windows.Forms.Button()
        Me.KeyI = New System.Windows.Forms.Button()
        Me.KeyJ = New System.Windows.Forms.Button()
        Me.KeyK = New System.Windows.Forms.Button()
        Me.KeyL = New System.Windows.Forms.Button()
        Me.KeyM = New System.Windows.Forms.Button()
        Me.KeyN = New System.Windows.Forms.Button()
        Me.KeyO = New System.Windows.Forms.Button()
        Me.KeyP = New System.Windows.Forms.Button()
        Me.KeyQ = New System.Windows.Forms.Button()
        Me.KeyR = New System.Windows.Forms.Button()
        Me.KeyS = New System.Windows.Forms.Button()
        Me.KeyT = New System.Windows.Forms.Button()
        Me.KeyU = New System.Windows.Forms.Button()
        Me.KeyV = New System.Windows.Forms.Button()
        Me.KeyW = New System.Windows.Forms.Button()
        Me.KeyX = New System.Windows.Forms.Button()
        Me.KeyY = New System.Windows.Forms.Button()
        Me.KeyZ = New System.Windows.Forms.Button()
        Me.KeyG = New System.Windows.Forms.Button()
        Me.Key1 = New System.Windows.Forms.Button()
        Me.TabInteger = New System.Windows.Forms.TabPage()
        Me.nKey0 = New System.Windows.Forms.Button()
        Me.nKey9 = New System.Windows.Forms.Button()
        Me.nKey8 = New System.Windows.Forms.Button()
        Me.nKey7 = New System.Windows.Forms.Button()
        Me.nKey6 = New System.Windows.Forms.Button()
        Me.nKey5 = New System.Windows.Forms.Button()
        Me.nKey4 = New System.Windows.Forms.Button()
        Me.nKey3 = New System.Windows.Forms.Button()
        Me.nKey2 = New System.Windows.Forms.Button()
        Me.nKey1 = New System.Windows.Forms.Button()
        Me.OSKTitle = New System.Windows.Forms.Label()
        Me.InputText = New System.Windows.Forms.TextBox()
        Me.Backspace = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.opCancelButton = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout
        Me.TabString.SuspendLayout
        Me.TabInteger.SuspendLayout
        Me.SuspendLayout
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabString)
        Me.TabControl1.Controls.Add(Me.TabInteger)
        Me.TabControl1.Location = New System.Drawing.Point(44, 119)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(537, 322)
        Me.TabControl1.TabIndex = 90
        '
        'TabString
        '
        Me.TabString.Controls.Add(Me.SpaceKey)
        Me.TabString.Controls.Add(Me.spKeyslash)
        Me.TabString.Controls.Add(Me.spKeydot)
        Me.TabString.Controls.Add(Me.spKeyYEN)
        Me.TabString.Controls.Add(Me.spKeyunderbar)
        Me.TabString.Controls.Add(Me.spKeyhifen)
        Me.TabString.Controls.Add(Me.sKeyh)
        Me.TabString.Controls.Add(Me.sKeye)
        Me.TabString.Controls.Add(Me.sKeyd)
        Me.TabString.Controls.Add(Me.sKeyc)
        Me.TabString.Controls.Add(Me.sKeyb)
        Me.TabString.Controls.Add(Me.sKeyf)
        Me.TabString.Controls.Add(Me.sKeya)
        Me.TabString.Controls.Add(Me.sKeyi)
        Me.TabString.Controls.Add(Me.sKeyj)
        Me.TabString.Controls.Add(Me.sKeyk)
        Me.TabString.Controls.Add(Me.sKeyl)
        Me.TabString.Controls.Add(Me.sKeym)
        Me.TabString.Controls.Add(Me.sKeyn)
        Me.TabString.Controls.Add(Me.sKeyo)
        Me.TabString.Controls.Add(Me.sKeyp)
        Me.TabString.Controls.Add(Me.sKeyq)
        Me.TabString.Controls.Add(Me.sKeyr)
        Me.TabString.Controls.Add(Me.sKeys)
        Me.TabString.Controls.Add(Me.sKeyt)
        Me.TabString.Controls.Add(Me.sKeyu)
        Me.TabString.Controls.Add(Me.sKeyv)
        Me.TabString.Controls.Add(Me.sKeyw)
        Me.TabString.Controls.Add(Me.sKeyx)
        Me.TabString.Controls.Add(Me.sKeyy)
        Me.TabString.Controls.Add(Me.sKeyz)
        Me.TabString.Controls.Add(Me.sKeyg)
        Me.TabString.Controls.Add(Me.Key3)
        Me.TabString.Controls.Add(Me.Key4)
        Me.TabString.Controls.Add(Me.Key5)
        Me.TabString.Controls.Add(Me.Key6)
        Me.TabString.Controls.Add(Me.Key7)
        Me.TabString.Controls.Add(Me.Key8)
        Me.TabString.Controls.Add(Me.Key9)
        Me.TabString.Controls.Add(Me.Key0)
        Me.TabString.Controls.Add(Me.KeyH)
        Me.TabString.Controls.Add(Me.KeyE)
        Me.TabString.Controls.Add(Me.KeyD)
        Me.TabString.Controls.Add(Me.KeyC)
        Me.TabString.Controls.Add(Me.KeyB)
        Me.TabString.Controls.Add(Me.KeyF)
        Me.TabString.Controls.Add(Me.Key2)
        Me.TabString.Controls.Add(Me.KeyA)
        Me.TabString.Controls.Add(Me.KeyI)
        Me.TabString.Controls.Add(Me.KeyJ)
        Me.TabString.Controls.Add(Me.KeyK)
        Me.TabString.Controls.Add(Me.KeyL)
        Me.TabString.Controls.Add(Me.KeyM)
        Me.TabString.Controls.Add(Me.KeyN)
        Me.TabString.Controls.Add(Me.KeyO)
        Me.TabString.Controls.Add(Me.KeyP)
        Me.TabString.Controls.Add(Me.KeyQ)
        Me.TabString.Controls.Add(Me.KeyR)
        Me.TabString.Controls.Add(Me.KeyS)
        Me.TabString.Controls.Add(Me.KeyT)
        Me.TabString.Controls.Add(Me.KeyU)
        Me.TabString.Controls.Add(Me.KeyV)
        Me.TabString.Controls.Add(Me.KeyW)
        Me.TabString.Controls.Add(Me.KeyX)
        Me.TabString.Controls.Add(Me.KeyY)
        Me.TabString.Controls.Add(Me.KeyZ)
        Me.TabString.Controls.Add(Me.KeyG)
        Me.TabString.Controls.Add(Me.Key1)
        Me.TabString.Location = New System.Drawing.Point(4, 22)
        Me.TabString.Name = "TabString"
        Me.TabString.Padding = New System.Windows.Forms.Padding(3)
        Me.TabString.Size = New System.Drawing.Size(529, 296)
        Me.TabString.TabIndex = 91
        Me.TabString.Text = "英数字"
        Me.TabString.UseVisualStyleBackColor = true
        '
        'SpaceKey
        '
        Me.SpaceKey.BackColor = System.Drawing.Color.Gainsboro
        Me.SpaceKey.Font = New System.Drawing.Font("MS UI Gothic", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.SpaceKey.Location = New System.Drawing.Point(467, 235)
        Me.SpaceKey.Name = "SpaceKey"
        Me.SpaceKey.Size = New System.Drawing.Size(40, 30)
        Me.SpaceKey.TabIndex = 86
        Me.SpaceKey.Text = "Space"
        Me.SpaceKey.UseVisualStyleBackColor = true
        '
        'spKeyslash
        '
        Me.spKeyslash.BackColor = System.Drawing.Color.Gainsboro
        Me.spKeyslash.Location = New System.Drawing.Point(467, 199)
        Me.spKeyslash.Name = "spKeyslash"
        Me.spKeyslash.Size = New System.Drawing.Size(40, 30)
        Me.spKeyslash.TabIndex = 85
        Me.spKeyslash.Text = "/"
        Me.spKeyslash.UseVisualStyleBackColor = true
        '
        'spKeydot
        '
        Me.spKeydot.BackColor = System.Drawing.Color.Gainsboro
        Me.spKeydot.Location = New System.Drawing.Point(467, 163)
        Me.spKeydot.Name = "spKeydot"
        Me.spKeydot.Size = New System.Drawing.Size(40, 30)
        Me.spKeydot.TabIndex = 84
        Me.spKeydot.Text = "."
        Me.spKeydot.UseVisualStyleBackColor = true
        '
        'spKeyYEN
        '
        Me.spKeyYEN.BackColor = System.Drawing.Color.Gainsboro
        Me.spKeyYEN.Location = New System.Drawing.Point(467, 127)
        Me.spKeyYEN.Name = "spKeyYEN"
        Me.spKeyYEN.Size = New System.Drawing.Size(40, 30)
        Me.spKeyYEN.TabIndex = 83
        Me.spKeyYEN.Text = "\"
        Me.spKeyYEN.UseVisualStyleBackColor = true
        '
        'spKeyunderbar
        '
        Me.spKeyunderbar.BackColor = System.Drawing.Color.Gainsboro
        Me.spKeyunderbar.Location = New System.Drawing.Point(467, 91)
        Me.spKeyunderbar.Name = "spKeyunderbar"
        Me.spKeyunderbar.Size = New System.Drawing.Size(40, 30)
        Me.spKeyunderbar.TabIndex = 82
        Me.spKeyunderbar.Text = "_"
        Me.spKeyunderbar.UseVisualStyleBackColor = true
        '
        'spKeyhifen
        '
        Me.spKeyhifen.BackColor = System.Drawing.Color.Gainsboro
        Me.spKeyhifen.Location = New System.Drawing.Point(467, 55)
        Me.spKeyhifen.Name = "spKeyhifen"
        Me.spKeyhifen.Size = New System.Drawing.Size(40, 30)
        Me.spKeyhifen.TabIndex = 81
        Me.spKeyhifen.Text = "-"
        Me.spKeyhifen.UseVisualStyleBackColor = true
        '
        'sKeyh
        '
        Me.sKeyh.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyh.Location = New System.Drawing.Point(268, 39)
        Me.sKeyh.Name = "sKeyh"
        Me.sKeyh.Size = New System.Drawing.Size(40, 30)
        Me.sKeyh.TabIndex = 58
        Me.sKeyh.Text = "Button2"
        Me.sKeyh.UseVisualStyleBackColor = true
        '
        'sKeye
        '
        Me.sKeye.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeye.Location = New System.Drawing.Point(222, 183)
        Me.sKeye.Name = "sKeye"
        Me.sKeye.Size = New System.Drawing.Size(40, 30)
        Me.sKeye.TabIndex = 55
        Me.sKeye.Text = "Button23"
        Me.sKeye.UseVisualStyleBackColor = true
        '
        'sKeyd
        '
        Me.sKeyd.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyd.Location = New System.Drawing.Point(222, 147)
        Me.sKeyd.Name = "sKeyd"
        Me.sKeyd.Size = New System.Drawing.Size(40, 30)
        Me.sKeyd.TabIndex = 54
        Me.sKeyd.Text = "Button30"
        Me.sKeyd.UseVisualStyleBackColor = true
        '
        'sKeyc
        '
        Me.sKeyc.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyc.Location = New System.Drawing.Point(222, 111)
        Me.sKeyc.Name = "sKeyc"
        Me.sKeyc.Size = New System.Drawing.Size(40, 30)
        Me.sKeyc.TabIndex = 53
        Me.sKeyc.Text = "Button31"
        Me.sKeyc.UseVisualStyleBackColor = true
        '
        'sKeyb
        '
        Me.sKeyb.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyb.Location = New System.Drawing.Point(222, 75)
        Me.sKeyb.Name = "sKeyb"
        Me.sKeyb.Size = New System.Drawing.Size(40, 30)
        Me.sKeyb.TabIndex = 52
        Me.sKeyb.Text = "Button32"
        Me.sKeyb.UseVisualStyleBackColor = true
        '
        'sKeyf
        '
        Me.sKeyf.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyf.Location = New System.Drawing.Point(222, 219)
        Me.sKeyf.Name = "sKeyf"
        Me.sKeyf.Size = New System.Drawing.Size(40, 30)
        Me.sKeyf.TabIndex = 56
        Me.sKeyf.Text = "Button33"
        Me.sKeyf.UseVisualStyleBackColor = true
        '
        'sKeya
        '
        Me.sKeya.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeya.Location = New System.Drawing.Point(222, 39)
        Me.sKeya.Name = "sKeya"
        Me.sKeya.Size = New System.Drawing.Size(40, 30)
        Me.sKeya.TabIndex = 51
        Me.sKeya.Text = "Button34"
        Me.sKeya.UseVisualStyleBackColor = true
        '
        'sKeyi
        '
        Me.sKeyi.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyi.Location = New System.Drawing.Point(268, 75)
        Me.sKeyi.Name = "sKeyi"
        Me.sKeyi.Size = New System.Drawing.Size(40, 30)
        Me.sKeyi.TabIndex = 59
        Me.sKeyi.Text = "Button35"
        Me.sKeyi.UseVisualStyleBackColor = true
        '
        'sKeyj
        '
        Me.sKeyj.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyj.Location = New System.Drawing.Point(268, 111)
        Me.sKeyj.Name = "sKeyj"
        Me.sKeyj.Size = New System.Drawing.Size(40, 30)
        Me.sKeyj.TabIndex = 60
        Me.sKeyj.Text = "Button36"
        Me.sKeyj.UseVisualStyleBackColor = true
        '
        'sKeyk
        '
        Me.sKeyk.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyk.Location = New System.Drawing.Point(268, 147)
        Me.sKeyk.Name = "sKeyk"
        Me.sKeyk.Size = New System.Drawing.Size(40, 30)
        Me.sKeyk.TabIndex = 61
        Me.sKeyk.Text = "Button37"
        Me.sKeyk.UseVisualStyleBackColor = true
        '
        'sKeyl
        '
        Me.sKeyl.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyl.Location = New System.Drawing.Point(268, 183)
        Me.sKeyl.Name = "sKeyl"
        Me.sKeyl.Size = New System.Drawing.Size(40, 30)
        Me.sKeyl.TabIndex = 62
        Me.sKeyl.Text = "Button38"
        Me.sKeyl.UseVisualStyleBackColor = true
        '
        'sKeym
        '
        Me.sKeym.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeym.Location = New System.Drawing.Point(268, 219)
        Me.sKeym.Name = "sKeym"
        Me.sKeym.Size = New System.Drawing.Size(40, 30)
        Me.sKeym.TabIndex = 63
        Me.sKeym.Text = "Button39"
        Me.sKeym.UseVisualStyleBackColor = true
        '
        'sKeyn
        '
        Me.sKeyn.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyn.Location = New System.Drawing.Point(268, 255)
        Me.sKeyn.Name = "sKeyn"
        Me.sKeyn.Size = New System.Drawing.Size(40, 30)
        Me.sKeyn.TabIndex = 64
        Me.sKeyn.Text = "Button40"
        Me.sKeyn.UseVisualStyleBackColor = true
        '
        'sKeyo
        '
        Me.sKeyo.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyo.Location = New System.Drawing.Point(314, 39)
        Me.sKeyo.Name = "sKeyo"
        Me.sKeyo.Size = New System.Drawing.Size(40, 30)
        Me.sKeyo.TabIndex = 65
        Me.sKeyo.Text = "Button41"
        Me.sKeyo.UseVisualStyleBackColor = true
        '
        'sKeyp
        '
        Me.sKeyp.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyp.Location = New System.Drawing.Point(314, 75)
        Me.sKeyp.Name = "sKeyp"
        Me.sKeyp.Size = New System.Drawing.Size(40, 30)
        Me.sKeyp.TabIndex = 66
        Me.sKeyp.Text = "Button42"
        Me.sKeyp.UseVisualStyleBackColor = true
        '
        'sKeyq
        '
        Me.sKeyq.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyq.Location = New System.Drawing.Point(314, 111)
        Me.sKeyq.Name = "sKeyq"
        Me.sKeyq.Size = New System.Drawing.Size(40, 30)
        Me.sKeyq.TabIndex = 67
        Me.sKeyq.Text = "Button43"
        Me.sKeyq.UseVisualStyleBackColor = true
        '
        'sKeyr
        '
        Me.sKeyr.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyr.Location = New System.Drawing.Point(314, 147)
        Me.sKeyr.Name = "sKeyr"
        Me.sKeyr.Size = New System.Drawing.Size(40, 30)
        Me.sKeyr.TabIndex = 68
        Me.sKeyr.Text = "Button44"
        Me.sKeyr.UseVisualStyleBackColor = true
        '
        'sKeys
        '
        Me.sKeys.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeys.Location = New System.Drawing.Point(314, 183)
        Me.sKeys.Name = "sKeys"
        Me.sKeys.Size = New System.Drawing.Size(40, 30)
        Me.sKeys.TabIndex = 69
        Me.sKeys.Text = "Button45"
        Me.sKeys.UseVisualStyleBackColor = true
        '
        'sKeyt
        '
        Me.sKeyt.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyt.Location = New System.Drawing.Point(314, 219)
        Me.sKeyt.Name = "sKeyt"
        Me.sKeyt.Size = New System.Drawing.Size(40, 30)
        Me.sKeyt.TabIndex = 70
        Me.sKeyt.Text = "Button46"
        Me.sKeyt.UseVisualStyleBackColor = true
        '
        'sKeyu
        '
        Me.sKeyu.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyu.Location = New System.Drawing.Point(314, 255)
        Me.sKeyu.Name = "sKeyu"
        Me.sKeyu.Size = New System.Drawing.Size(40, 30)
        Me.sKeyu.TabIndex = 71
        Me.sKeyu.Text = "Button47"
        Me.sKeyu.UseVisualStyleBackColor = true
        '
        'sKeyv
        '
        Me.sKeyv.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyv.Location = New System.Drawing.Point(360, 39)
        Me.sKeyv.Name = "sKeyv"
        Me.sKeyv.Size = New System.Drawing.Size(40, 30)
        Me.sKeyv.TabIndex = 72
        Me.sKeyv.Text = "Button48"
        Me.sKeyv.UseVisualStyleBackColor = true
        '
        'sKeyw
        '
        Me.sKeyw.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyw.Location = New System.Drawing.Point(360, 75)
        Me.sKeyw.Name = "sKeyw"
        Me.sKeyw.Size = New System.Drawing.Size(40, 30)
        Me.sKeyw.TabIndex = 73
        Me.sKeyw.Text = "Button49"
        Me.sKeyw.UseVisualStyleBackColor = true
        '
        'sKeyx
        '
        Me.sKeyx.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyx.Location = New System.Drawing.Point(360, 111)
        Me.sKeyx.Name = "sKeyx"
        Me.sKeyx.Size = New System.Drawing.Size(40, 30)
        Me.sKeyx.TabIndex = 74
        Me.sKeyx.Text = "Button50"
        Me.sKeyx.UseVisualStyleBackColor = true
        '
        'sKeyy
        '
        Me.sKeyy.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyy.Location = New System.Drawing.Point(360, 147)
        Me.sKeyy.Name = "sKeyy"
        Me.sKeyy.Size = New System.Drawing.Size(40, 30)
        Me.sKeyy.TabIndex = 75
        Me.sKeyy.Text = "Button51"
        Me.sKeyy.UseVisualStyleBackColor = true
        '
        'sKeyz
        '
        Me.sKeyz.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyz.Location = New System.Drawing.Point(360, 183)
        Me.sKeyz.Name = "sKeyz"
        Me.sKeyz.Size = New System.Drawing.Size(40, 30)
        Me.sKeyz.TabIndex = 76
        Me.sKeyz.Text = "Button52"
        Me.sKeyz.UseVisualStyleBackColor = true
        '
        'sKeyg
        '
        Me.sKeyg.BackColor = System.Drawing.Color.Gainsboro
        Me.sKeyg.Location = New System.Drawing.Point(222, 255)
        Me.sKeyg.Name = "sKeyg"
        Me.sKeyg.Size = New System.Drawing.Size(40, 30)
        Me.sKeyg.TabIndex = 57
        Me.sKeyg.Text = "Button53"
        Me.sKeyg.UseVisualStyleBackColor = true
        '
        'Key3
        '
        Me.Key3.BackColor = System.Drawing.Color.Gainsboro
        Me.Key3.Location = New System.Drawing.Point(121, 3)
        Me.Key3.Name = "Key3"
        Me.Key3.Size = New System.Drawing.Size(40, 30)
        Me.Key3.TabIndex = 13
        Me.Key3.Text = "Button37"
        Me.Key3.UseVisualStyleBackColor = true
        '
        'Key4
        '
        Me.Key4.BackColor = System.Drawing.Color.Gainsboro
        Me.Key4.Location = New System.Drawing.Point(165, 3)
        Me.Key4.Name = "Key4"
        Me.Key4.Size = New System.Drawing.Size(40, 30)
        Me.Key4.TabIndex = 14
        Me.Key4.Text = "Button36"
        Me.Key4.UseVisualStyleBackColor = true
        '
        'Key5
        '
        Me.Key5.BackColor = System.Drawing.Color.Gainsboro
        Me.Key5.Location = New System.Drawing.Point(211, 3)
        Me.Key5.Name = "Key5"
        Me.Key5.Size = New System.Drawing.Size(40, 30)
        Me.Key5.TabIndex = 15
        Me.Key5.Text = "Button35"
        Me.Key5.UseVisualStyleBackColor = true
        '
        'Key6
        '
        Me.Key6.BackColor = System.Drawing.Color.Gainsboro
        Me.Key6.Location = New System.Drawing.Point(257, 3)
        Me.Key6.Name = "Key6"
        Me.Key6.Size = New System.Drawing.Size(40, 30)
        Me.Key6.TabIndex = 16
        Me.Key6.Text = "Button34"
        Me.Key6.UseVisualStyleBackColor = true
        '
        'Key7
        '
        Me.Key7.BackColor = System.Drawing.Color.Gainsboro
        Me.Key7.Location = New System.Drawing.Point(303, 3)
        Me.Key7.Name = "Key7"
        Me.Key7.Size = New System.Drawing.Size(40, 30)
        Me.Key7.TabIndex = 17
        Me.Key7.Text = "Button33"
        Me.Key7.UseVisualStyleBackColor = true
        '
        'Key8
        '
        Me.Key8.BackColor = System.Drawing.Color.Gainsboro
        Me.Key8.Location = New System.Drawing.Point(349, 3)
        Me.Key8.Name = "Key8"
        Me.Key8.Size = New System.Drawing.Size(40, 30)
        Me.Key8.TabIndex = 18
        Me.Key8.Text = "Button32"
        Me.Key8.UseVisualStyleBackColor = true
        '
        'Key9
        '
        Me.Key9.BackColor = System.Drawing.Color.Gainsboro
        Me.Key9.Location = New System.Drawing.Point(395, 4)
        Me.Key9.Name = "Key9"
        Me.Key9.Size = New System.Drawing.Size(40, 30)
        Me.Key9.TabIndex = 19
        Me.Key9.Text = "Button31"
        Me.Key9.UseVisualStyleBackColor = true
        '
        'Key0
        '
        Me.Key0.BackColor = System.Drawing.Color.Gainsboro
        Me.Key0.Location = New System.Drawing.Point(441, 4)
        Me.Key0.Name = "Key0"
        Me.Key0.Size = New System.Drawing.Size(40, 30)
        Me.Key0.TabIndex = 20
        Me.Key0.Text = "Button30"
        Me.Key0.UseVisualStyleBackColor = true
        '
        'KeyH
        '
        Me.KeyH.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyH.Location = New System.Drawing.Point(49, 39)
        Me.KeyH.Name = "KeyH"
        Me.KeyH.Size = New System.Drawing.Size(40, 30)
        Me.KeyH.TabIndex = 28
        Me.KeyH.Text = "Button29"
        Me.KeyH.UseVisualStyleBackColor = true
        '
        'KeyE
        '
        Me.KeyE.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyE.Location = New System.Drawing.Point(3, 183)
        Me.KeyE.Name = "KeyE"
        Me.KeyE.Size = New System.Drawing.Size(40, 30)
        Me.KeyE.TabIndex = 25
        Me.KeyE.Text = "Button28"
        Me.KeyE.UseVisualStyleBackColor = true
        '
        'KeyD
        '
        Me.KeyD.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyD.Location = New System.Drawing.Point(3, 147)
        Me.KeyD.Name = "KeyD"
        Me.KeyD.Size = New System.Drawing.Size(40, 30)
        Me.KeyD.TabIndex = 24
        Me.KeyD.Text = "Button27"
        Me.KeyD.UseVisualStyleBackColor = true
        '
        'KeyC
        '
        Me.KeyC.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyC.Location = New System.Drawing.Point(3, 111)
        Me.KeyC.Name = "KeyC"
        Me.KeyC.Size = New System.Drawing.Size(40, 30)
        Me.KeyC.TabIndex = 23
        Me.KeyC.Text = "Button26"
        Me.KeyC.UseVisualStyleBackColor = true
        '
        'KeyB
        '
        Me.KeyB.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyB.Location = New System.Drawing.Point(3, 75)
        Me.KeyB.Name = "KeyB"
        Me.KeyB.Size = New System.Drawing.Size(40, 30)
        Me.KeyB.TabIndex = 22
        Me.KeyB.Text = "Button25"
        Me.KeyB.UseVisualStyleBackColor = true
        '
        'KeyF
        '
        Me.KeyF.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyF.Location = New System.Drawing.Point(3, 219)
        Me.KeyF.Name = "KeyF"
        Me.KeyF.Size = New System.Drawing.Size(40, 30)
        Me.KeyF.TabIndex = 26
        Me.KeyF.Text = "Button24"
        Me.KeyF.UseVisualStyleBackColor = true
        '
        'Key2
        '
        Me.Key2.BackColor = System.Drawing.Color.Gainsboro
        Me.Key2.Location = New System.Drawing.Point(75, 3)
        Me.Key2.Name = "Key2"
        Me.Key2.Size = New System.Drawing.Size(40, 30)
        Me.Key2.TabIndex = 12
        Me.Key2.Text = "Button23"
        Me.Key2.UseVisualStyleBackColor = true
        '
        'KeyA
        '
        Me.KeyA.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyA.Location = New System.Drawing.Point(3, 39)
        Me.KeyA.Name = "KeyA"
        Me.KeyA.Size = New System.Drawing.Size(40, 30)
        Me.KeyA.TabIndex = 21
        Me.KeyA.Text = "Button22"
        Me.KeyA.UseVisualStyleBackColor = true
        '
        'KeyI
        '
        Me.KeyI.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyI.Location = New System.Drawing.Point(49, 75)
        Me.KeyI.Name = "KeyI"
        Me.KeyI.Size = New System.Drawing.Size(40, 30)
        Me.KeyI.TabIndex = 29
        Me.KeyI.Text = "Button21"
        Me.KeyI.UseVisualStyleBackColor = true
        '
        'KeyJ
        '
        Me.KeyJ.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyJ.Location = New System.Drawing.Point(49, 111)
        Me.KeyJ.Name = "KeyJ"
        Me.KeyJ.Size = New System.Drawing.Size(40, 30)
        Me.KeyJ.TabIndex = 30
        Me.KeyJ.Text = "Button20"
        Me.KeyJ.UseVisualStyleBackColor = true
        '
        'KeyK
        '
        Me.KeyK.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyK.Location = New System.Drawing.Point(49, 147)
        Me.KeyK.Name = "KeyK"
        Me.KeyK.Size = New System.Drawing.Size(40, 30)
        Me.KeyK.TabIndex = 31
        Me.KeyK.Text = "Button19"
        Me.KeyK.UseVisualStyleBackColor = true
        '
        'KeyL
        '
        Me.KeyL.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyL.Location = New System.Drawing.Point(49, 183)
        Me.KeyL.Name = "KeyL"
        Me.KeyL.Size = New System.Drawing.Size(40, 30)
        Me.KeyL.TabIndex = 32
        Me.KeyL.Text = "Button18"
        Me.KeyL.UseVisualStyleBackColor = true
        '
        'KeyM
        '
        Me.KeyM.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyM.Location = New System.Drawing.Point(49, 219)
        Me.KeyM.Name = "KeyM"
        Me.KeyM.Size = New System.Drawing.Size(40, 30)
        Me.KeyM.TabIndex = 33
        Me.KeyM.Text = "Button17"
        Me.KeyM.UseVisualStyleBackColor = true
        '
        'KeyN
        '
        Me.KeyN.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyN.Location = New System.Drawing.Point(49, 255)
        Me.KeyN.Name = "KeyN"
        Me.KeyN.Size = New System.Drawing.Size(40, 30)
        Me.KeyN.TabIndex = 34
        Me.KeyN.Text = "Button16"
        Me.KeyN.UseVisualStyleBackColor = true
        '
        'KeyO
        '
        Me.KeyO.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyO.Location = New System.Drawing.Point(95, 39)
        Me.KeyO.Name = "KeyO"
        Me.KeyO.Size = New System.Drawing.Size(40, 30)
        Me.KeyO.TabIndex = 35
        Me.KeyO.Text = "Button15"
        Me.KeyO.UseVisualStyleBackColor = true
        '
        'KeyP
        '
        Me.KeyP.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyP.Location = New System.Drawing.Point(95, 75)
        Me.KeyP.Name = "KeyP"
        Me.KeyP.Size = New System.Drawing.Size(40, 30)
        Me.KeyP.TabIndex = 36
        Me.KeyP.Text = "Button14"
        Me.KeyP.UseVisualStyleBackColor = true
        '
        'KeyQ
        '
        Me.KeyQ.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyQ.Location = New System.Drawing.Point(95, 111)
        Me.KeyQ.Name = "KeyQ"
        Me.KeyQ.Size = New System.Drawing.Size(40, 30)
        Me.KeyQ.TabIndex = 37
        Me.KeyQ.Text = "Button13"
        Me.KeyQ.UseVisualStyleBackColor = true
        '
        'KeyR
        '
        Me.KeyR.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyR.Location = New System.Drawing.Point(95, 147)
        Me.KeyR.Name = "KeyR"
        Me.KeyR.Size = New System.Drawing.Size(40, 30)
        Me.KeyR.TabIndex = 38
        Me.KeyR.Text = "Button12"
        Me.KeyR.UseVisualStyleBackColor = true
        '
        'KeyS
        '
        Me.KeyS.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyS.Location = New System.Drawing.Point(95, 183)
        Me.KeyS.Name = "KeyS"
        Me.KeyS.Size = New System.Drawing.Size(40, 30)
        Me.KeyS.TabIndex = 39
        Me.KeyS.Text = "Button11"
        Me.KeyS.UseVisualStyleBackColor = true
        '
        'KeyT
        '
        Me.KeyT.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyT.Location = New System.Drawing.Point(95, 219)
        Me.KeyT.Name = "KeyT"
        Me.KeyT.Size = New System.Drawing.Size(40, 30)
        Me.KeyT.TabIndex = 40
        Me.KeyT.Text = "Button10"
        Me.KeyT.UseVisualStyleBackColor = true
        '
        'KeyU
        '
        Me.KeyU.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyU.Location = New System.Drawing.Point(95, 255)
        Me.KeyU.Name = "KeyU"
        Me.KeyU.Size = New System.Drawing.Size(40, 30)
        Me.KeyU.TabIndex = 41
        Me.KeyU.Text = "Button9"
        Me.KeyU.UseVisualStyleBackColor = true
        '
        'KeyV
        '
        Me.KeyV.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyV.Location = New System.Drawing.Point(141, 39)
        Me.KeyV.Name = "KeyV"
        Me.KeyV.Size = New System.Drawing.Size(40, 30)
        Me.KeyV.TabIndex = 42
        Me.KeyV.Text = "Button8"
        Me.KeyV.UseVisualStyleBackColor = true
        '
        'KeyW
        '
        Me.KeyW.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyW.Location = New System.Drawing.Point(141, 75)
        Me.KeyW.Name = "KeyW"
        Me.KeyW.Size = New System.Drawing.Size(40, 30)
        Me.KeyW.TabIndex = 43
        Me.KeyW.Text = "Button7"
        Me.KeyW.UseVisualStyleBackColor = true
        '
        'KeyX
        '
        Me.KeyX.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyX.Location = New System.Drawing.Point(141, 111)
        Me.KeyX.Name = "KeyX"
        Me.KeyX.Size = New System.Drawing.Size(40, 30)
        Me.KeyX.TabIndex = 44
        Me.KeyX.Text = "Button6"
        Me.KeyX.UseVisualStyleBackColor = true
        '
        'KeyY
        '
        Me.KeyY.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyY.Location = New System.Drawing.Point(141, 147)
        Me.KeyY.Name = "KeyY"
        Me.KeyY.Size = New System.Drawing.Size(40, 30)
        Me.KeyY.TabIndex = 45
        Me.KeyY.Text = "Button5"
        Me.KeyY.UseVisualStyleBackColor = true
        '
        'KeyZ
        '
        Me.KeyZ.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyZ.Location = New System.Drawing.Point(141, 183)
        Me.KeyZ.Name = "KeyZ"
        Me.KeyZ.Size = New System.Drawing.Size(40, 30)
        Me.KeyZ.TabIndex = 46
        Me.KeyZ.Text = "Button4"
        Me.KeyZ.UseVisualStyleBackColor = true
        '
        'KeyG
        '
        Me.KeyG.BackColor = System.Drawing.Color.Gainsboro
        Me.KeyG.Location = New System.Drawing.Point(3, 255)
        Me.KeyG.Name = "KeyG"
        Me.KeyG.Size = New System.Drawing.Size(40, 30)
        Me.KeyG.TabIndex = 27
        Me.KeyG.Text = "Button3"
        Me.KeyG.UseVisualStyleBackColor = true
        '
        'Key1
        '
        Me.Key1.BackColor = System.Drawing.Color.Gainsboro
        Me.Key1.Location = New System.Drawing.Point(29, 3)
        Me.Key1.Name = "Key1"
        Me.Key1.Size = New System.Drawing.Size(40, 30)
        Me.Key1.TabIndex = 11
        Me.Key1.Text = "Button2"
        Me.Key1.UseVisualStyleBackColor = true
        '
        'TabInteger
        '
        Me.TabInteger.Controls.Add(Me.nKey0)
        Me.TabInteger.Controls.Add(Me.nKey9)
        Me.TabInteger.Controls.Add(Me.nKey8)
        Me.TabInteger.Controls.Add(Me.nKey7)
        Me.TabInteger.Controls.Add(Me.nKey6)
        Me.TabInteger.Controls.Add(Me.nKey5)
        Me.TabInteger.Controls.Add(Me.nKey4)
        Me.TabInteger.Controls.Add(Me.nKey3)
        Me.TabInteger.Controls.Add(Me.nKey2)
        Me.TabInteger.Controls.Add(Me.nKey1)
        Me.TabInteger.Location = New System.Drawing.Point(4, 22)
        Me.TabInteger.Name = "TabInteger"
        Me.TabInteger.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInteger.Size = New System.Drawing.Size(529, 296)
        Me.TabInteger.TabIndex = 1
        Me.TabInteger.Text = "数字"
        Me.TabInteger.UseVisualStyleBackColor = true
        '
        'nKey0
        '
        Me.nKey0.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey0.Location = New System.Drawing.Point(118, 192)
        Me.nKey0.Name = "nKey0"
        Me.nKey0.Size = New System.Drawing.Size(106, 56)
        Me.nKey0.TabIndex = 10
        Me.nKey0.Text = "Button11"
        Me.nKey0.UseVisualStyleBackColor = true
        '
        'nKey9
        '
        Me.nKey9.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey9.Location = New System.Drawing.Point(230, 130)
        Me.nKey9.Name = "nKey9"
        Me.nKey9.Size = New System.Drawing.Size(106, 56)
        Me.nKey9.TabIndex = 9
        Me.nKey9.Text = "Button10"
        Me.nKey9.UseVisualStyleBackColor = true
        '
        'nKey8
        '
        Me.nKey8.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey8.Location = New System.Drawing.Point(118, 130)
        Me.nKey8.Name = "nKey8"
        Me.nKey8.Size = New System.Drawing.Size(106, 56)
        Me.nKey8.TabIndex = 8
        Me.nKey8.Text = "Button9"
        Me.nKey8.UseVisualStyleBackColor = true
        '
        'nKey7
        '
        Me.nKey7.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey7.Location = New System.Drawing.Point(6, 130)
        Me.nKey7.Name = "nKey7"
        Me.nKey7.Size = New System.Drawing.Size(106, 56)
        Me.nKey7.TabIndex = 7
        Me.nKey7.Text = "Button8"
        Me.nKey7.UseVisualStyleBackColor = true
        '
        'nKey6
        '
        Me.nKey6.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey6.Location = New System.Drawing.Point(230, 68)
        Me.nKey6.Name = "nKey6"
        Me.nKey6.Size = New System.Drawing.Size(106, 56)
        Me.nKey6.TabIndex = 6
        Me.nKey6.Text = "Button7"
        Me.nKey6.UseVisualStyleBackColor = true
        '
        'nKey5
        '
        Me.nKey5.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey5.Location = New System.Drawing.Point(118, 68)
        Me.nKey5.Name = "nKey5"
        Me.nKey5.Size = New System.Drawing.Size(106, 56)
        Me.nKey5.TabIndex = 5
        Me.nKey5.Text = "Button6"
        Me.nKey5.UseVisualStyleBackColor = true
        '
        'nKey4
        '
        Me.nKey4.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey4.Location = New System.Drawing.Point(6, 68)
        Me.nKey4.Name = "nKey4"
        Me.nKey4.Size = New System.Drawing.Size(106, 56)
        Me.nKey4.TabIndex = 4
        Me.nKey4.Text = "Button5"
        Me.nKey4.UseVisualStyleBackColor = true
        '
        'nKey3
        '
        Me.nKey3.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey3.Location = New System.Drawing.Point(230, 6)
        Me.nKey3.Name = "nKey3"
        Me.nKey3.Size = New System.Drawing.Size(106, 56)
        Me.nKey3.TabIndex = 3
        Me.nKey3.Text = "Button4"
        Me.nKey3.UseVisualStyleBackColor = true
        '
        'nKey2
        '
        Me.nKey2.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey2.Location = New System.Drawing.Point(118, 6)
        Me.nKey2.Name = "nKey2"
        Me.nKey2.Size = New System.Drawing.Size(106, 56)
        Me.nKey2.TabIndex = 2
        Me.nKey2.Text = "Button3"
        Me.nKey2.UseVisualStyleBackColor = true
        '
        'nKey1
        '
        Me.nKey1.BackColor = System.Drawing.Color.Gainsboro
        Me.nKey1.Location = New System.Drawing.Point(6, 6)
        Me.nKey1.Name = "nKey1"
        Me.nKey1.Size = New System.Drawing.Size(106, 56)
        Me.nKey1.TabIndex = 1
        Me.nKey1.Text = "Button2"
        Me.nKey1.UseVisualStyleBackColor = true
        '
        'OSKTitle
        '
        Me.OSKTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.OSKTitle.Font = New System.Drawing.Font("MS UI Gothic", 15!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.OSKTitle.Location = New System.Drawing.Point(0, 0)
        Me.OSKTitle.Name = "OSKTitle"
        Me.OSKTitle.Size = New System.Drawing.Size(640, 20)
        Me.OSKTitle.TabIndex = 93
        Me.OSKTitle.Text = "Label1"
        Me.OSKTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputText
        '
        Me.InputText.Location = New System.Drawing.Point(12, 68)
        Me.InputText.Name = "InputText"
        Me.InputText.ReadOnly = true
        Me.InputText.Size = New System.Drawing.Size(596, 19)
        Me.InputText.TabIndex = 94
        '
        'Backspace
        '
        Me.Backspace.BackColor = System.Drawing.Color.Gainsboro
        Me.Backspace.Location = New System.Drawing.Point(583, 144)
        Me.Backspace.Name = "Backspace"
        Me.Backspace.Size = New System.Drawing.Size(53, 39)
        Me.Backspace.TabIndex = 92
        Me.Backspace.Text = "Back"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Space"
        Me.Backspace.UseVisualStyleBackColor = true
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.OKButton.BackColor = System.Drawing.Color.Gainsboro
        Me.OKButton.Location = New System.Drawing.Point(12, 441)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(250, 27)
        Me.OKButton.TabIndex = 95
        Me.OKButton.Text = "確定"
        Me.OKButton.UseVisualStyleBackColor = true
        '
        'opCancelButton
        '
        Me.opCancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.opCancelButton.BackColor = System.Drawing.Color.Gainsboro
        Me.opCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.opCancelButton.Location = New System.Drawing.Point(378, 441)
        Me.opCancelButton.Name = "opCancelButton"
        Me.opCancelButton.Size = New System.Drawing.Size(250, 27)
        Me.opCancelButton.TabIndex = 96
        Me.opCancelButton.Text = "中止"
        Me.opCancelButton.UseVisualStyleBackColor = true
        '
        'KIOSKOSK
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = true
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.ControlBox = false
        Me.Controls.Add(Me.Backspace)
        Me.Controls.Add(Me.InputText)
        Me.Controls.Add(Me.OSKTitle)
        Me.Controls.Add(Me.opCancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "KIOSKOSK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KIOSK SCREEN KEYBOARD"
        Me.TopMost = true
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(false)
        Me.TabString.ResumeLayout(false)
        Me.TabInteger.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabInteger As System.Windows.Forms.TabPage
    Friend WithEvents OSKTitle As System.Windows.Forms.Label
    Friend WithEvents InputText As System.Windows.Forms.TextBox
    Friend WithEvents Backspace As System.Windows.Forms.Button
    Friend WithEvents TabString As System.Windows.Forms.TabPage
    Friend WithEvents sKeyh As System.Windows.Forms.Button
    Friend WithEvents sKeye As System.Windows.Forms.Button
    Friend WithEvents sKeyd As System.Windows.Forms.Button
    Friend WithEvents sKeyc As System.Windows.Forms.Button
    Friend WithEvents sKeyb As System.Windows.Forms.Button
    Friend WithEvents sKeyf As System.Windows.Forms.Button
    Friend WithEvents sKeya As System.Windows.Forms.Button
    Friend WithEvents sKeyi As System.Windows.Forms.Button
    Friend WithEvents sKeyj As System.Windows.Forms.Button
    Friend WithEvents sKeyk As System.Windows.Forms.Button
    Friend WithEvents sKeyl As System.Windows.Forms.Button
    Friend WithEvents sKeym As System.Windows.Forms.Button
    Friend WithEvents sKeyn As System.Windows.Forms.Button
    Friend WithEvents sKeyo As System.Windows.Forms.Button
    Friend WithEvents sKeyp As System.Windows.Forms.Button
    Friend WithEvents sKeyq As System.Windows.Forms.Button
    Friend WithEvents sKeyr As System.Windows.Forms.Button
    Friend WithEvents sKeys As System.Windows.Forms.Button
    Friend WithEvents sKeyt As System.Windows.Forms.Button
    Friend WithEvents sKeyu As System.Windows.Forms.Button
    Friend WithEvents sKeyv As System.Windows.Forms.Button
    Friend WithEvents sKeyw As System.Windows.Forms.Button
    Friend WithEvents sKeyx As System.Windows.Forms.Button
    Friend WithEvents sKeyy As System.Windows.Forms.Button
    Friend WithEvents sKeyz As System.Windows.Forms.Button
    Friend WithEvents sKeyg As System.Windows.Forms.Button
    Friend WithEvents Key3 As System.Windows.Forms.Button
    Friend WithEvents Key4 As System.Windows.Forms.Button
    Friend WithEvents Key5 As System.Windows.Forms.Button
    Friend WithEvents Key6 As System.Windows.Forms.Button
    Friend WithEvents Key7 As System.Windows.Forms.Button
    Friend WithEvents Key8 As System.Windows.Forms.Button
    Friend WithEvents Key9 As System.Windows.Forms.Button
    Friend WithEvents Key0 As System.Windows.Forms.Button
    Friend WithEvents KeyH As System.Windows.Forms.Button
    Friend WithEvents KeyE As System.Windows.Forms.Button
    Friend WithEvents KeyD As System.Windows.Forms.Button
    Friend WithEvents KeyC As System.Windows.Forms.Button
    Friend WithEvents KeyB As System.Windows.Forms.Button
    Friend WithEvents KeyF As System.Windows.Forms.Button
    Friend WithEvents Key2 As System.Windows.Forms.Button
    Friend WithEvents KeyA As System.Windows.Forms.Button
    Friend WithEvents KeyI As System.Windows.Forms.Button
    Friend WithEvents KeyJ As System.Windows.Forms.Button
    Friend WithEvents KeyK As System.Windows.Forms.Button
    Friend WithEvents KeyL As System.Windows.Forms.Button
    Friend WithEvents KeyM As System.Windows.Forms.Button
    Friend WithEvents KeyN As System.Windows.Forms.Button
    Friend WithEvents KeyO As System.Windows.Forms.Button
    Friend WithEvents KeyP As System.Windows.Forms.Button
    Friend WithEvents KeyQ As System.Windows.Forms.Button
    Friend WithEvents KeyR As System.Windows.Forms.Button
    Friend WithEvents KeyS As System.Windows.Forms.Button
    Friend WithEvents KeyT As System.Windows.Forms.Button
    Friend WithEvents KeyU As System.Windows.Forms.Button
    Friend WithEvents KeyV As System.Windows.Forms.Button
    Friend WithEvents KeyW As System.Windows.Forms.Button
    Friend WithEvents KeyX As System.Windows.Forms.Button
    Friend WithEvents KeyY As System.Windows.Forms.Button
    Friend WithEvents KeyZ As System.Windows.Forms.Button
    Friend WithEvents KeyG As System.Windows.Forms.Button
    Friend WithEvents Key1 As System.Windows.Forms.Button
    Friend WithEvents nKey0 As System.Windows.Forms.Button
    Friend WithEvents nKey9 As System.Windows.Forms.Button
    Friend WithEvents nKey8 As System.Windows.Forms.Button
    Friend WithEvents nKey7 As System.Windows.Forms.Button
    Friend WithEvents nKey6 As System.Windows.Forms.Button
    Friend WithEvents nKey5 As System.Windows.Forms.Button
    Friend WithEvents nKey4 As System.Windows.Forms.Button
    Friend WithEvents nKey3 As System.Windows.Forms.Button
    Friend WithEvents nKey2 As System.Windows.Forms.Button
    Friend WithEvents nKey1 As System.Windows.Forms.Button
    Friend WithEvents spKeydot As System.Windows.Forms.Button
    Friend WithEvents spKeyYEN As System.Windows.Forms.Button
    Friend WithEvents spKeyunderbar As System.Windows.Forms.Button
    Friend WithEvents spKeyhifen As System.Windows.Forms.Button
    Friend WithEvents spKeyslash As System.Windows.Forms.Button
    Friend WithEvents SpaceKey As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents opCancelButton As System.Windows.Forms.Button

End Class
