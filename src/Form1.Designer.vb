<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするのに使用します。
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
        Me.b7 = New System.Windows.Forms.Button()
        Me.b8 = New System.Windows.Forms.Button()
        Me.b9 = New System.Windows.Forms.Button()
        Me.b6 = New System.Windows.Forms.Button()
        Me.b5 = New System.Windows.Forms.Button()
        Me.b4 = New System.Windows.Forms.Button()
        Me.b1 = New System.Windows.Forms.Button()
        Me.b2 = New System.Windows.Forms.Button()
        Me.b3 = New System.Windows.Forms.Button()
        Me.次へ = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.あなたの得点 = New System.Windows.Forms.Label()
        Me.相手の得点 = New System.Windows.Forms.Label()
        Me.中止 = New System.Windows.Forms.Button()
        Me.飽きた = New System.Windows.Forms.Button()
        Me.選択判定 = New System.Windows.Forms.Label()
        Me.得点判定 = New System.Windows.Forms.Label()
        Me.回数 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.先攻 = New System.Windows.Forms.Label()
        Me.やり方 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'b7
        '
        Me.b7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b7.Location = New System.Drawing.Point(12, 12)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(50, 50)
        Me.b7.TabIndex = 0
        Me.b7.UseVisualStyleBackColor = False
        '
        'b8
        '
        Me.b8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b8.Location = New System.Drawing.Point(68, 12)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(50, 50)
        Me.b8.TabIndex = 0
        Me.b8.UseVisualStyleBackColor = False
        '
        'b9
        '
        Me.b9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b9.Location = New System.Drawing.Point(124, 12)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(50, 50)
        Me.b9.TabIndex = 0
        Me.b9.UseVisualStyleBackColor = False
        '
        'b6
        '
        Me.b6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b6.Location = New System.Drawing.Point(124, 68)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(50, 50)
        Me.b6.TabIndex = 0
        Me.b6.UseVisualStyleBackColor = False
        '
        'b5
        '
        Me.b5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b5.Location = New System.Drawing.Point(68, 68)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(50, 50)
        Me.b5.TabIndex = 0
        Me.b5.UseVisualStyleBackColor = False
        '
        'b4
        '
        Me.b4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b4.Location = New System.Drawing.Point(12, 68)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(50, 50)
        Me.b4.TabIndex = 0
        Me.b4.UseVisualStyleBackColor = False
        '
        'b1
        '
        Me.b1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b1.Location = New System.Drawing.Point(12, 124)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(50, 50)
        Me.b1.TabIndex = 0
        Me.b1.UseVisualStyleBackColor = False
        '
        'b2
        '
        Me.b2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b2.Location = New System.Drawing.Point(68, 124)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(50, 50)
        Me.b2.TabIndex = 0
        Me.b2.UseVisualStyleBackColor = False
        '
        'b3
        '
        Me.b3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b3.Location = New System.Drawing.Point(124, 124)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(50, 50)
        Me.b3.TabIndex = 0
        Me.b3.UseVisualStyleBackColor = False
        '
        '次へ
        '
        Me.次へ.Location = New System.Drawing.Point(12, 180)
        Me.次へ.Name = "次へ"
        Me.次へ.Size = New System.Drawing.Size(288, 50)
        Me.次へ.TabIndex = 0
        Me.次へ.Text = "次へ ⇒"
        Me.次へ.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(180, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "【相手の得点】"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "【あなたの得点】"
        '
        'あなたの得点
        '
        Me.あなたの得点.AutoSize = True
        Me.あなたの得点.Location = New System.Drawing.Point(266, 143)
        Me.あなたの得点.Name = "あなたの得点"
        Me.あなたの得点.Size = New System.Drawing.Size(11, 12)
        Me.あなたの得点.TabIndex = 2
        Me.あなたの得点.Text = "0"
        '
        '相手の得点
        '
        Me.相手の得点.AutoSize = True
        Me.相手の得点.Location = New System.Drawing.Point(266, 162)
        Me.相手の得点.Name = "相手の得点"
        Me.相手の得点.Size = New System.Drawing.Size(11, 12)
        Me.相手の得点.TabIndex = 2
        Me.相手の得点.Text = "0"
        '
        '中止
        '
        Me.中止.Location = New System.Drawing.Point(180, 12)
        Me.中止.Name = "中止"
        Me.中止.Size = New System.Drawing.Size(118, 22)
        Me.中止.TabIndex = 0
        Me.中止.Text = "中止"
        Me.中止.UseVisualStyleBackColor = True
        '
        '飽きた
        '
        Me.飽きた.Location = New System.Drawing.Point(180, 40)
        Me.飽きた.Name = "飽きた"
        Me.飽きた.Size = New System.Drawing.Size(118, 21)
        Me.飽きた.TabIndex = 0
        Me.飽きた.Text = "やめる"
        Me.飽きた.UseVisualStyleBackColor = True
        '
        '選択判定
        '
        Me.選択判定.AutoSize = True
        Me.選択判定.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.選択判定.Location = New System.Drawing.Point(301, 92)
        Me.選択判定.Name = "選択判定"
        Me.選択判定.Size = New System.Drawing.Size(11, 12)
        Me.選択判定.TabIndex = 4
        Me.選択判定.Text = "0"
        '
        '得点判定
        '
        Me.得点判定.AutoSize = True
        Me.得点判定.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.得点判定.Location = New System.Drawing.Point(301, 106)
        Me.得点判定.Name = "得点判定"
        Me.得点判定.Size = New System.Drawing.Size(11, 12)
        Me.得点判定.TabIndex = 4
        Me.得点判定.Text = "0"
        '
        '回数
        '
        Me.回数.AutoSize = True
        Me.回数.ForeColor = System.Drawing.Color.Black
        Me.回数.Location = New System.Drawing.Point(266, 106)
        Me.回数.Name = "回数"
        Me.回数.Size = New System.Drawing.Size(11, 12)
        Me.回数.TabIndex = 4
        Me.回数.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "【先攻】"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "【回数】"
        '
        '先攻
        '
        Me.先攻.AutoSize = True
        Me.先攻.ForeColor = System.Drawing.Color.Black
        Me.先攻.Location = New System.Drawing.Point(266, 125)
        Me.先攻.Name = "先攻"
        Me.先攻.Size = New System.Drawing.Size(34, 12)
        Me.先攻.TabIndex = 4
        Me.先攻.Text = "あなた"
        '
        'やり方
        '
        Me.やり方.Location = New System.Drawing.Point(180, 67)
        Me.やり方.Name = "やり方"
        Me.やり方.Size = New System.Drawing.Size(118, 21)
        Me.やり方.TabIndex = 0
        Me.やり方.Text = "やり方"
        Me.やり方.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label5.Location = New System.Drawing.Point(12, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "ニコニコ技術部 Nico - TECH:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(310, 269)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.先攻)
        Me.Controls.Add(Me.回数)
        Me.Controls.Add(Me.得点判定)
        Me.Controls.Add(Me.選択判定)
        Me.Controls.Add(Me.相手の得点)
        Me.Controls.Add(Me.あなたの得点)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.次へ)
        Me.Controls.Add(Me.やり方)
        Me.Controls.Add(Me.飽きた)
        Me.Controls.Add(Me.中止)
        Me.Controls.Add(Me.b3)
        Me.Controls.Add(Me.b2)
        Me.Controls.Add(Me.b1)
        Me.Controls.Add(Me.b4)
        Me.Controls.Add(Me.b5)
        Me.Controls.Add(Me.b6)
        Me.Controls.Add(Me.b9)
        Me.Controls.Add(Me.b8)
        Me.Controls.Add(Me.b7)
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "○×ゲーム"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents 次へ As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents あなたの得点 As System.Windows.Forms.Label
    Friend WithEvents 相手の得点 As System.Windows.Forms.Label
    Friend WithEvents 中止 As System.Windows.Forms.Button
    Friend WithEvents 飽きた As System.Windows.Forms.Button
    Friend WithEvents 選択判定 As System.Windows.Forms.Label
    Friend WithEvents 得点判定 As System.Windows.Forms.Label
    Friend WithEvents 回数 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 先攻 As System.Windows.Forms.Label
    Friend WithEvents やり方 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
