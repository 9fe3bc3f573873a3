<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FrameSta2 = New System.Windows.Forms.TextBox
        Me.Search2 = New System.Windows.Forms.Button
        Me.FrameEnd2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Friendship = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Shiny = New System.Windows.Forms.CheckBox
        Me.Tokusei = New System.Windows.Forms.ComboBox
        Me.AimTokusei = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TID2 = New System.Windows.Forms.TextBox
        Me.TID1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.AimNature = New System.Windows.Forms.ComboBox
        Me.HID = New System.Windows.Forms.TextBox
        Me.Nature = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.method = New System.Windows.Forms.CheckBox
        Me.Shiny2 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TID4 = New System.Windows.Forms.TextBox
        Me.TID3 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Parents = New System.Windows.Forms.RadioButton
        Me.LID = New System.Windows.Forms.TextBox
        Me.Natural = New System.Windows.Forms.RadioButton
        Me.Nature2 = New System.Windows.Forms.CheckBox
        Me.Search1 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.sS = New System.Windows.Forms.TextBox
        Me.sD = New System.Windows.Forms.TextBox
        Me.sC = New System.Windows.Forms.TextBox
        Me.sB = New System.Windows.Forms.TextBox
        Me.sA = New System.Windows.Forms.TextBox
        Me.sH = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.pS = New System.Windows.Forms.TextBox
        Me.pD = New System.Windows.Forms.TextBox
        Me.pC = New System.Windows.Forms.TextBox
        Me.pB = New System.Windows.Forms.TextBox
        Me.pA = New System.Windows.Forms.TextBox
        Me.pH = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Smax = New System.Windows.Forms.TextBox
        Me.Smin = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Dmax = New System.Windows.Forms.TextBox
        Me.Dmin = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Cmax = New System.Windows.Forms.TextBox
        Me.Cmin = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Bmax = New System.Windows.Forms.TextBox
        Me.Bmin = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Amax = New System.Windows.Forms.TextBox
        Me.Amin = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Hmax = New System.Windows.Forms.TextBox
        Me.Hmin = New System.Windows.Forms.TextBox
        Me.FrameSta1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.FrameEnd1 = New System.Windows.Forms.TextBox
        Me.Sametime = New System.Windows.Forms.CheckBox
        Me.Search3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameSta2
        '
        Me.FrameSta2.Location = New System.Drawing.Point(80, 12)
        Me.FrameSta2.Name = "FrameSta2"
        Me.FrameSta2.Size = New System.Drawing.Size(55, 19)
        Me.FrameSta2.TabIndex = 101
        Me.FrameSta2.Text = "0"
        '
        'Search2
        '
        Me.Search2.Location = New System.Drawing.Point(279, 80)
        Me.Search2.Name = "Search2"
        Me.Search2.Size = New System.Drawing.Size(75, 23)
        Me.Search2.TabIndex = 112
        Me.Search2.Text = "検索"
        Me.Search2.UseVisualStyleBackColor = True
        '
        'FrameEnd2
        '
        Me.FrameEnd2.Location = New System.Drawing.Point(164, 12)
        Me.FrameEnd2.Name = "FrameEnd2"
        Me.FrameEnd2.Size = New System.Drawing.Size(55, 19)
        Me.FrameEnd2.TabIndex = 102
        Me.FrameEnd2.Text = "200"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "検索フレーム:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(141, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "～"
        '
        'Friendship
        '
        Me.Friendship.FormattingEnabled = True
        Me.Friendship.Items.AddRange(New Object() {"それほど", "まずまず", "とっても"})
        Me.Friendship.Location = New System.Drawing.Point(284, 12)
        Me.Friendship.Name = "Friendship"
        Me.Friendship.Size = New System.Drawing.Size(66, 20)
        Me.Friendship.TabIndex = 103
        Me.Friendship.Text = "それほど"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(225, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "二匹の仲:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Shiny)
        Me.GroupBox1.Controls.Add(Me.Tokusei)
        Me.GroupBox1.Controls.Add(Me.AimTokusei)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.TID2)
        Me.GroupBox1.Controls.Add(Me.TID1)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.AimNature)
        Me.GroupBox1.Controls.Add(Me.HID)
        Me.GroupBox1.Controls.Add(Me.Nature)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Friendship)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Search2)
        Me.GroupBox1.Controls.Add(Me.FrameSta2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.FrameEnd2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 228)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 110)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "2.爺前固定"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "性格値上位16bit:0x"
        '
        'Shiny
        '
        Me.Shiny.AutoSize = True
        Me.Shiny.Location = New System.Drawing.Point(175, 84)
        Me.Shiny.Name = "Shiny"
        Me.Shiny.Size = New System.Drawing.Size(103, 16)
        Me.Shiny.TabIndex = 111
        Me.Shiny.Text = "色違いのみ検索"
        Me.Shiny.UseVisualStyleBackColor = True
        '
        'Tokusei
        '
        Me.Tokusei.Enabled = False
        Me.Tokusei.FormattingEnabled = True
        Me.Tokusei.Items.AddRange(New Object() {"1", "2"})
        Me.Tokusei.Location = New System.Drawing.Point(62, 59)
        Me.Tokusei.Name = "Tokusei"
        Me.Tokusei.Size = New System.Drawing.Size(30, 20)
        Me.Tokusei.TabIndex = 108
        Me.Tokusei.Text = "1"
        '
        'AimTokusei
        '
        Me.AimTokusei.AutoSize = True
        Me.AimTokusei.Location = New System.Drawing.Point(8, 61)
        Me.AimTokusei.Name = "AimTokusei"
        Me.AimTokusei.Size = New System.Drawing.Size(48, 16)
        Me.AimTokusei.TabIndex = 107
        Me.AimTokusei.Text = "特性"
        Me.AimTokusei.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "表ID:"
        '
        'TID2
        '
        Me.TID2.Location = New System.Drawing.Point(124, 82)
        Me.TID2.Name = "TID2"
        Me.TID2.Size = New System.Drawing.Size(40, 19)
        Me.TID2.TabIndex = 110
        Me.TID2.Text = "0"
        '
        'TID1
        '
        Me.TID1.Location = New System.Drawing.Point(42, 82)
        Me.TID1.Name = "TID1"
        Me.TID1.Size = New System.Drawing.Size(40, 19)
        Me.TID1.TabIndex = 109
        Me.TID1.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(88, 85)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "裏ID:"
        '
        'AimNature
        '
        Me.AimNature.Enabled = False
        Me.AimNature.FormattingEnabled = True
        Me.AimNature.Items.AddRange(New Object() {"さみしがり", "いじっぱり", "やんちゃ", "ゆうかん", "", "ずぶとい", "わんぱく", "のうてんき", "のんき", "", "ひかえめ", "おっとり", "うっかりや", "れいせい", "", "おだやか", "おとなしい", "しんちょう", "なまいき", "", "おくびょう", "せっかち", "ようき", "むじゃき", "", "がんばりや", "きまぐれ", "すなお", "てれや", "まじめ"})
        Me.AimNature.Location = New System.Drawing.Point(244, 37)
        Me.AimNature.Name = "AimNature"
        Me.AimNature.Size = New System.Drawing.Size(72, 20)
        Me.AimNature.TabIndex = 106
        Me.AimNature.Text = "さみしがり"
        '
        'HID
        '
        Me.HID.Location = New System.Drawing.Point(116, 37)
        Me.HID.Name = "HID"
        Me.HID.Size = New System.Drawing.Size(44, 19)
        Me.HID.TabIndex = 104
        Me.HID.Text = "FFFF"
        '
        'Nature
        '
        Me.Nature.AutoSize = True
        Me.Nature.Location = New System.Drawing.Point(166, 39)
        Me.Nature.Name = "Nature"
        Me.Nature.Size = New System.Drawing.Size(72, 16)
        Me.Nature.TabIndex = 105
        Me.Nature.Text = "性格一致"
        Me.Nature.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.method)
        Me.GroupBox2.Controls.Add(Me.Shiny2)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TID4)
        Me.GroupBox2.Controls.Add(Me.TID3)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Parents)
        Me.GroupBox2.Controls.Add(Me.LID)
        Me.GroupBox2.Controls.Add(Me.Natural)
        Me.GroupBox2.Controls.Add(Me.Nature2)
        Me.GroupBox2.Controls.Add(Me.Search1)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.sS)
        Me.GroupBox2.Controls.Add(Me.sD)
        Me.GroupBox2.Controls.Add(Me.sC)
        Me.GroupBox2.Controls.Add(Me.sB)
        Me.GroupBox2.Controls.Add(Me.sA)
        Me.GroupBox2.Controls.Add(Me.sH)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.pS)
        Me.GroupBox2.Controls.Add(Me.pD)
        Me.GroupBox2.Controls.Add(Me.pC)
        Me.GroupBox2.Controls.Add(Me.pB)
        Me.GroupBox2.Controls.Add(Me.pA)
        Me.GroupBox2.Controls.Add(Me.pH)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Smax)
        Me.GroupBox2.Controls.Add(Me.Smin)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Dmax)
        Me.GroupBox2.Controls.Add(Me.Dmin)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Cmax)
        Me.GroupBox2.Controls.Add(Me.Cmin)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Bmax)
        Me.GroupBox2.Controls.Add(Me.Bmin)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Amax)
        Me.GroupBox2.Controls.Add(Me.Amin)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Hmax)
        Me.GroupBox2.Controls.Add(Me.Hmin)
        Me.GroupBox2.Controls.Add(Me.FrameSta1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.FrameEnd1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 210)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "1.欲しい個体を検索"
        '
        'method
        '
        Me.method.AutoSize = True
        Me.method.Location = New System.Drawing.Point(230, 87)
        Me.method.Name = "method"
        Me.method.Size = New System.Drawing.Size(82, 16)
        Me.method.TabIndex = 15
        Me.method.Text = "methodずれ"
        Me.method.UseVisualStyleBackColor = True
        '
        'Shiny2
        '
        Me.Shiny2.AutoSize = True
        Me.Shiny2.Enabled = False
        Me.Shiny2.Location = New System.Drawing.Point(170, 187)
        Me.Shiny2.Name = "Shiny2"
        Me.Shiny2.Size = New System.Drawing.Size(103, 16)
        Me.Shiny2.TabIndex = 34
        Me.Shiny2.Text = "色違いのみ検索"
        Me.Shiny2.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 188)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 12)
        Me.Label25.TabIndex = 118
        Me.Label25.Text = "表ID:"
        '
        'TID4
        '
        Me.TID4.Enabled = False
        Me.TID4.Location = New System.Drawing.Point(124, 185)
        Me.TID4.Name = "TID4"
        Me.TID4.Size = New System.Drawing.Size(40, 19)
        Me.TID4.TabIndex = 33
        Me.TID4.Text = "0"
        '
        'TID3
        '
        Me.TID3.Enabled = False
        Me.TID3.Location = New System.Drawing.Point(42, 185)
        Me.TID3.Name = "TID3"
        Me.TID3.Size = New System.Drawing.Size(40, 19)
        Me.TID3.TabIndex = 32
        Me.TID3.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(88, 188)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 12)
        Me.Label26.TabIndex = 119
        Me.Label26.Text = "裏ID:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(132, 163)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 12)
        Me.Label24.TabIndex = 114
        Me.Label24.Text = "性格値下位16bit:0x"
        '
        'Parents
        '
        Me.Parents.AutoSize = True
        Me.Parents.Location = New System.Drawing.Point(8, 136)
        Me.Parents.Name = "Parents"
        Me.Parents.Size = New System.Drawing.Size(109, 16)
        Me.Parents.TabIndex = 17
        Me.Parents.Text = "親の個体値を使う"
        Me.Parents.UseVisualStyleBackColor = True
        '
        'LID
        '
        Me.LID.Enabled = False
        Me.LID.Location = New System.Drawing.Point(242, 160)
        Me.LID.Name = "LID"
        Me.LID.Size = New System.Drawing.Size(44, 19)
        Me.LID.TabIndex = 31
        Me.LID.Text = "FFFF"
        '
        'Natural
        '
        Me.Natural.AutoSize = True
        Me.Natural.Checked = True
        Me.Natural.Location = New System.Drawing.Point(8, 110)
        Me.Natural.Name = "Natural"
        Me.Natural.Size = New System.Drawing.Size(116, 16)
        Me.Natural.TabIndex = 16
        Me.Natural.TabStop = True
        Me.Natural.Text = "基礎個体値を出力"
        Me.Natural.UseVisualStyleBackColor = True
        '
        'Nature2
        '
        Me.Nature2.AutoSize = True
        Me.Nature2.Location = New System.Drawing.Point(8, 162)
        Me.Nature2.Name = "Nature2"
        Me.Nature2.Size = New System.Drawing.Size(118, 16)
        Me.Nature2.TabIndex = 30
        Me.Nature2.Text = "性格値の詳細設定"
        Me.Nature2.UseVisualStyleBackColor = True
        '
        'Search1
        '
        Me.Search1.Location = New System.Drawing.Point(279, 183)
        Me.Search1.Name = "Search1"
        Me.Search1.Size = New System.Drawing.Size(75, 23)
        Me.Search1.TabIndex = 35
        Me.Search1.Text = "検索"
        Me.Search1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "個体値指定"
        '
        'sS
        '
        Me.sS.Enabled = False
        Me.sS.ForeColor = System.Drawing.Color.Blue
        Me.sS.Location = New System.Drawing.Point(289, 135)
        Me.sS.Name = "sS"
        Me.sS.Size = New System.Drawing.Size(19, 19)
        Me.sS.TabIndex = 29
        Me.sS.Text = "31"
        '
        'sD
        '
        Me.sD.Enabled = False
        Me.sD.ForeColor = System.Drawing.Color.Blue
        Me.sD.Location = New System.Drawing.Point(264, 135)
        Me.sD.Name = "sD"
        Me.sD.Size = New System.Drawing.Size(19, 19)
        Me.sD.TabIndex = 28
        Me.sD.Text = "31"
        '
        'sC
        '
        Me.sC.Enabled = False
        Me.sC.ForeColor = System.Drawing.Color.Blue
        Me.sC.Location = New System.Drawing.Point(239, 135)
        Me.sC.Name = "sC"
        Me.sC.Size = New System.Drawing.Size(19, 19)
        Me.sC.TabIndex = 27
        Me.sC.Text = "31"
        '
        'sB
        '
        Me.sB.Enabled = False
        Me.sB.ForeColor = System.Drawing.Color.Blue
        Me.sB.Location = New System.Drawing.Point(214, 135)
        Me.sB.Name = "sB"
        Me.sB.Size = New System.Drawing.Size(19, 19)
        Me.sB.TabIndex = 26
        Me.sB.Text = "31"
        '
        'sA
        '
        Me.sA.Enabled = False
        Me.sA.ForeColor = System.Drawing.Color.Blue
        Me.sA.Location = New System.Drawing.Point(189, 135)
        Me.sA.Name = "sA"
        Me.sA.Size = New System.Drawing.Size(19, 19)
        Me.sA.TabIndex = 25
        Me.sA.Text = "31"
        '
        'sH
        '
        Me.sH.Enabled = False
        Me.sH.ForeColor = System.Drawing.Color.Blue
        Me.sH.Location = New System.Drawing.Point(164, 135)
        Me.sH.Name = "sH"
        Me.sH.Size = New System.Drawing.Size(19, 19)
        Me.sH.TabIndex = 24
        Me.sH.Text = "31"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(127, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "後親:"
        '
        'pS
        '
        Me.pS.Enabled = False
        Me.pS.ForeColor = System.Drawing.Color.Red
        Me.pS.Location = New System.Drawing.Point(289, 109)
        Me.pS.Name = "pS"
        Me.pS.Size = New System.Drawing.Size(19, 19)
        Me.pS.TabIndex = 23
        Me.pS.Text = "31"
        '
        'pD
        '
        Me.pD.Enabled = False
        Me.pD.ForeColor = System.Drawing.Color.Red
        Me.pD.Location = New System.Drawing.Point(264, 109)
        Me.pD.Name = "pD"
        Me.pD.Size = New System.Drawing.Size(19, 19)
        Me.pD.TabIndex = 22
        Me.pD.Text = "31"
        '
        'pC
        '
        Me.pC.Enabled = False
        Me.pC.ForeColor = System.Drawing.Color.Red
        Me.pC.Location = New System.Drawing.Point(239, 109)
        Me.pC.Name = "pC"
        Me.pC.Size = New System.Drawing.Size(19, 19)
        Me.pC.TabIndex = 21
        Me.pC.Text = "31"
        '
        'pB
        '
        Me.pB.Enabled = False
        Me.pB.ForeColor = System.Drawing.Color.Red
        Me.pB.Location = New System.Drawing.Point(214, 109)
        Me.pB.Name = "pB"
        Me.pB.Size = New System.Drawing.Size(19, 19)
        Me.pB.TabIndex = 20
        Me.pB.Text = "31"
        '
        'pA
        '
        Me.pA.Enabled = False
        Me.pA.ForeColor = System.Drawing.Color.Red
        Me.pA.Location = New System.Drawing.Point(189, 109)
        Me.pA.Name = "pA"
        Me.pA.Size = New System.Drawing.Size(19, 19)
        Me.pA.TabIndex = 19
        Me.pA.Text = "31"
        '
        'pH
        '
        Me.pH.Enabled = False
        Me.pH.ForeColor = System.Drawing.Color.Red
        Me.pH.Location = New System.Drawing.Point(164, 109)
        Me.pH.Name = "pH"
        Me.pH.Size = New System.Drawing.Size(19, 19)
        Me.pH.TabIndex = 18
        Me.pH.Text = "31"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(127, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "先親:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(152, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "S:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(187, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "～"
        '
        'Smax
        '
        Me.Smax.Location = New System.Drawing.Point(205, 85)
        Me.Smax.Name = "Smax"
        Me.Smax.Size = New System.Drawing.Size(19, 19)
        Me.Smax.TabIndex = 14
        Me.Smax.Text = "31"
        '
        'Smin
        '
        Me.Smin.Location = New System.Drawing.Point(168, 85)
        Me.Smin.Name = "Smin"
        Me.Smin.Size = New System.Drawing.Size(19, 19)
        Me.Smin.TabIndex = 13
        Me.Smin.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(79, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "D:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(114, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "～"
        '
        'Dmax
        '
        Me.Dmax.Location = New System.Drawing.Point(130, 85)
        Me.Dmax.Name = "Dmax"
        Me.Dmax.Size = New System.Drawing.Size(19, 19)
        Me.Dmax.TabIndex = 12
        Me.Dmax.Text = "31"
        '
        'Dmin
        '
        Me.Dmin.Location = New System.Drawing.Point(95, 85)
        Me.Dmin.Name = "Dmin"
        Me.Dmin.Size = New System.Drawing.Size(19, 19)
        Me.Dmin.TabIndex = 11
        Me.Dmin.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "C:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(41, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "～"
        '
        'Cmax
        '
        Me.Cmax.Location = New System.Drawing.Point(57, 85)
        Me.Cmax.Name = "Cmax"
        Me.Cmax.Size = New System.Drawing.Size(19, 19)
        Me.Cmax.TabIndex = 10
        Me.Cmax.Text = "31"
        '
        'Cmin
        '
        Me.Cmin.Location = New System.Drawing.Point(22, 85)
        Me.Cmin.Name = "Cmin"
        Me.Cmin.Size = New System.Drawing.Size(19, 19)
        Me.Cmin.TabIndex = 9
        Me.Cmin.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(152, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "B:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(187, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "～"
        '
        'Bmax
        '
        Me.Bmax.Location = New System.Drawing.Point(205, 59)
        Me.Bmax.Name = "Bmax"
        Me.Bmax.Size = New System.Drawing.Size(19, 19)
        Me.Bmax.TabIndex = 8
        Me.Bmax.Text = "31"
        '
        'Bmin
        '
        Me.Bmin.Location = New System.Drawing.Point(168, 59)
        Me.Bmin.Name = "Bmin"
        Me.Bmin.Size = New System.Drawing.Size(19, 19)
        Me.Bmin.TabIndex = 7
        Me.Bmin.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(79, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "A:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(114, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "～"
        '
        'Amax
        '
        Me.Amax.Location = New System.Drawing.Point(130, 59)
        Me.Amax.Name = "Amax"
        Me.Amax.Size = New System.Drawing.Size(19, 19)
        Me.Amax.TabIndex = 6
        Me.Amax.Text = "31"
        '
        'Amin
        '
        Me.Amin.Location = New System.Drawing.Point(95, 59)
        Me.Amin.Name = "Amin"
        Me.Amin.Size = New System.Drawing.Size(19, 19)
        Me.Amin.TabIndex = 5
        Me.Amin.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "H:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(41, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "～"
        '
        'Hmax
        '
        Me.Hmax.Location = New System.Drawing.Point(57, 59)
        Me.Hmax.Name = "Hmax"
        Me.Hmax.Size = New System.Drawing.Size(19, 19)
        Me.Hmax.TabIndex = 4
        Me.Hmax.Text = "31"
        '
        'Hmin
        '
        Me.Hmin.Location = New System.Drawing.Point(22, 59)
        Me.Hmin.Name = "Hmin"
        Me.Hmin.Size = New System.Drawing.Size(19, 19)
        Me.Hmin.TabIndex = 3
        Me.Hmin.Text = "0"
        '
        'FrameSta1
        '
        Me.FrameSta1.Location = New System.Drawing.Point(80, 12)
        Me.FrameSta1.Name = "FrameSta1"
        Me.FrameSta1.Size = New System.Drawing.Size(55, 19)
        Me.FrameSta1.TabIndex = 1
        Me.FrameSta1.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(141, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "～"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "検索フレーム:"
        '
        'FrameEnd1
        '
        Me.FrameEnd1.Location = New System.Drawing.Point(164, 12)
        Me.FrameEnd1.Name = "FrameEnd1"
        Me.FrameEnd1.Size = New System.Drawing.Size(55, 19)
        Me.FrameEnd1.TabIndex = 2
        Me.FrameEnd1.Text = "200"
        '
        'Sametime
        '
        Me.Sametime.AutoSize = True
        Me.Sametime.Location = New System.Drawing.Point(94, 344)
        Me.Sametime.Name = "Sametime"
        Me.Sametime.Size = New System.Drawing.Size(191, 16)
        Me.Sametime.TabIndex = 8
        Me.Sametime.Text = "1.2.を同時に検索する(上級者向け)"
        Me.Sametime.UseVisualStyleBackColor = True
        '
        'Search3
        '
        Me.Search3.Location = New System.Drawing.Point(291, 340)
        Me.Search3.Name = "Search3"
        Me.Search3.Size = New System.Drawing.Size(75, 23)
        Me.Search3.TabIndex = 113
        Me.Search3.Text = "検索"
        Me.Search3.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 367)
        Me.Controls.Add(Me.Search3)
        Me.Controls.Add(Me.Sametime)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "RS Egg Calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FrameSta2 As System.Windows.Forms.TextBox
    Friend WithEvents Search2 As System.Windows.Forms.Button
    Friend WithEvents FrameEnd2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Friendship As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FrameSta1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FrameEnd1 As System.Windows.Forms.TextBox
    Friend WithEvents Search1 As System.Windows.Forms.Button
    Friend WithEvents Hmax As System.Windows.Forms.TextBox
    Friend WithEvents Hmin As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Smax As System.Windows.Forms.TextBox
    Friend WithEvents Smin As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Dmax As System.Windows.Forms.TextBox
    Friend WithEvents Dmin As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Cmax As System.Windows.Forms.TextBox
    Friend WithEvents Cmin As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Bmax As System.Windows.Forms.TextBox
    Friend WithEvents Bmin As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Amax As System.Windows.Forms.TextBox
    Friend WithEvents Amin As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents sS As System.Windows.Forms.TextBox
    Friend WithEvents sD As System.Windows.Forms.TextBox
    Friend WithEvents sC As System.Windows.Forms.TextBox
    Friend WithEvents sB As System.Windows.Forms.TextBox
    Friend WithEvents sA As System.Windows.Forms.TextBox
    Friend WithEvents sH As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pS As System.Windows.Forms.TextBox
    Friend WithEvents pD As System.Windows.Forms.TextBox
    Friend WithEvents pC As System.Windows.Forms.TextBox
    Friend WithEvents pB As System.Windows.Forms.TextBox
    Friend WithEvents pA As System.Windows.Forms.TextBox
    Friend WithEvents pH As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Parents As System.Windows.Forms.RadioButton
    Friend WithEvents Natural As System.Windows.Forms.RadioButton
    Friend WithEvents Nature As System.Windows.Forms.CheckBox
    Friend WithEvents HID As System.Windows.Forms.TextBox
    Friend WithEvents AimNature As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TID2 As System.Windows.Forms.TextBox
    Friend WithEvents TID1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents AimTokusei As System.Windows.Forms.CheckBox
    Friend WithEvents Tokusei As System.Windows.Forms.ComboBox
    Friend WithEvents Shiny As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Shiny2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TID4 As System.Windows.Forms.TextBox
    Friend WithEvents TID3 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LID As System.Windows.Forms.TextBox
    Friend WithEvents Nature2 As System.Windows.Forms.CheckBox
    Friend WithEvents method As System.Windows.Forms.CheckBox
    Friend WithEvents Sametime As System.Windows.Forms.CheckBox
    Friend WithEvents Search3 As System.Windows.Forms.Button

End Class
