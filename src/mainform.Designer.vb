<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainform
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
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.MDX40 = New System.Windows.Forms.RadioButton()
        Me.MDX20 = New System.Windows.Forms.RadioButton()
        Me.m = New System.Windows.Forms.TextBox()
        Me.n = New System.Windows.Forms.TextBox()
        Me.x = New System.Windows.Forms.TextBox()
        Me.y = New System.Windows.Forms.TextBox()
        Me.x1 = New System.Windows.Forms.TextBox()
        Me.y1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ko = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mili = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.z1 = New System.Windows.Forms.TextBox()
        Me.z2 = New System.Windows.Forms.TextBox()
        Me.vz = New System.Windows.Forms.TextBox()
        Me.rpm = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(156, 119)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "ファイル送信"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(175, 378)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "コマンド実行"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(275, 35)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(142, 328)
        Me.ListBox1.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(219, 19)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Tag = "TestWindow"
        '
        'Timer1
        '
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 175)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(238, 186)
        Me.TextBox2.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "コマンド："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "出力機："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(273, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "出力機選択："
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(550, 404)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "計算"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'MDX40
        '
        Me.MDX40.AutoSize = True
        Me.MDX40.Location = New System.Drawing.Point(14, 72)
        Me.MDX40.Name = "MDX40"
        Me.MDX40.Size = New System.Drawing.Size(65, 16)
        Me.MDX40.TabIndex = 9
        Me.MDX40.TabStop = True
        Me.MDX40.Text = "MDX-40"
        Me.MDX40.UseVisualStyleBackColor = True
        '
        'MDX20
        '
        Me.MDX20.AutoSize = True
        Me.MDX20.Location = New System.Drawing.Point(113, 72)
        Me.MDX20.Name = "MDX20"
        Me.MDX20.Size = New System.Drawing.Size(83, 16)
        Me.MDX20.TabIndex = 10
        Me.MDX20.TabStop = True
        Me.MDX20.Text = "MDX-15/20"
        Me.MDX20.UseVisualStyleBackColor = True
        '
        'm
        '
        Me.m.Location = New System.Drawing.Point(526, 39)
        Me.m.Name = "m"
        Me.m.Size = New System.Drawing.Size(100, 19)
        Me.m.TabIndex = 11
        Me.m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'n
        '
        Me.n.Location = New System.Drawing.Point(526, 76)
        Me.n.Name = "n"
        Me.n.Size = New System.Drawing.Size(100, 19)
        Me.n.TabIndex = 12
        Me.n.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'x
        '
        Me.x.Location = New System.Drawing.Point(526, 111)
        Me.x.Name = "x"
        Me.x.Size = New System.Drawing.Size(100, 19)
        Me.x.TabIndex = 13
        Me.x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'y
        '
        Me.y.Location = New System.Drawing.Point(526, 144)
        Me.y.Name = "y"
        Me.y.Size = New System.Drawing.Size(100, 19)
        Me.y.TabIndex = 14
        Me.y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'x1
        '
        Me.x1.Location = New System.Drawing.Point(526, 181)
        Me.x1.Name = "x1"
        Me.x1.Size = New System.Drawing.Size(100, 19)
        Me.x1.TabIndex = 15
        Me.x1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'y1
        '
        Me.y1.Location = New System.Drawing.Point(526, 217)
        Me.y1.Name = "y1"
        Me.y1.Size = New System.Drawing.Size(100, 19)
        Me.y1.TabIndex = 16
        Me.y1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(452, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 12)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "横方向個数："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(454, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 12)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "縦方向個数："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(456, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 12)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Ｘ方向ピッチ："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(456, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 12)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Ｙ方向ピッチ："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(457, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "開始Ｘ座標："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(456, 220)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 12)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "開始Ｙ座標："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ko
        '
        Me.ko.AutoSize = True
        Me.ko.Location = New System.Drawing.Point(632, 46)
        Me.ko.Name = "ko"
        Me.ko.Size = New System.Drawing.Size(17, 12)
        Me.ko.TabIndex = 23
        Me.ko.Text = "個"
        Me.ko.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(632, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "個"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mili
        '
        Me.mili.AutoSize = True
        Me.mili.Location = New System.Drawing.Point(633, 114)
        Me.mili.Name = "mili"
        Me.mili.Size = New System.Drawing.Size(27, 12)
        Me.mili.TabIndex = 24
        Me.mili.Text = "ｍｍ"
        Me.mili.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(634, 148)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "ｍｍ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(632, 188)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "ｍｍ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(632, 224)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "ｍｍ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'z1
        '
        Me.z1.Location = New System.Drawing.Point(526, 252)
        Me.z1.Name = "z1"
        Me.z1.Size = New System.Drawing.Size(100, 19)
        Me.z1.TabIndex = 25
        Me.z1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'z2
        '
        Me.z2.Location = New System.Drawing.Point(526, 285)
        Me.z2.Name = "z2"
        Me.z2.Size = New System.Drawing.Size(100, 19)
        Me.z2.TabIndex = 26
        Me.z2.Text = "1"
        Me.z2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'vz
        '
        Me.vz.Location = New System.Drawing.Point(526, 319)
        Me.vz.Name = "vz"
        Me.vz.Size = New System.Drawing.Size(100, 19)
        Me.vz.TabIndex = 27
        Me.vz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rpm
        '
        Me.rpm.Location = New System.Drawing.Point(526, 354)
        Me.rpm.Name = "rpm"
        Me.rpm.Size = New System.Drawing.Size(99, 19)
        Me.rpm.TabIndex = 28
        Me.rpm.Text = "6500"
        Me.rpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(632, 259)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 12)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "ｍｍ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(490, 256)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 12)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "深さ："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(632, 292)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 12)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "ｍｍ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(439, 290)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 12)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "ツール逃げ高さ："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(452, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 12)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "グリッド穴あけ："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(427, 357)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 12)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "スピンドル回転数："
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(630, 358)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "PRM"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(448, 322)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 12)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "切込み速度："
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(632, 324)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 12)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "mm/sec"
        '
        'mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 464)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.rpm)
        Me.Controls.Add(Me.vz)
        Me.Controls.Add(Me.z2)
        Me.Controls.Add(Me.z1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.mili)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ko)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.y1)
        Me.Controls.Add(Me.x1)
        Me.Controls.Add(Me.y)
        Me.Controls.Add(Me.x)
        Me.Controls.Add(Me.n)
        Me.Controls.Add(Me.m)
        Me.Controls.Add(Me.MDX20)
        Me.Controls.Add(Me.MDX40)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "mainform"
        Me.Text = "ModelaDirect"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MDX40 As System.Windows.Forms.RadioButton
    Friend WithEvents MDX20 As System.Windows.Forms.RadioButton
    Friend WithEvents m As System.Windows.Forms.TextBox
    Friend WithEvents n As System.Windows.Forms.TextBox
    Friend WithEvents x As System.Windows.Forms.TextBox
    Friend WithEvents y As System.Windows.Forms.TextBox
    Friend WithEvents x1 As System.Windows.Forms.TextBox
    Friend WithEvents y1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ko As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mili As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents z1 As System.Windows.Forms.TextBox
    Friend WithEvents z2 As System.Windows.Forms.TextBox
    Friend WithEvents vz As System.Windows.Forms.TextBox
    Friend WithEvents rpm As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
