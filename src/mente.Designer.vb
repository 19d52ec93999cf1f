Partial Class mente
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナによって生成されたコード "

    ' フォームが定義された Dispose をオーバーライドし、コンポーネント一覧を掃除します。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lstName As System.Windows.Forms.ListBox
    Friend WithEvents txtGoods As System.Windows.Forms.TextBox
    Friend WithEvents lstGoods As System.Windows.Forms.ListBox
    Friend WithEvents cmd登録 As System.Windows.Forms.Button
    Friend WithEvents cmd削除 As System.Windows.Forms.Button
    Friend WithEvents cmd削除2 As System.Windows.Forms.Button
    Friend WithEvents cmd登録2 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lstName = New System.Windows.Forms.ListBox()
        Me.txtGoods = New System.Windows.Forms.TextBox()
        Me.lstGoods = New System.Windows.Forms.ListBox()
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.cmd削除 = New System.Windows.Forms.Button()
        Me.cmd削除2 = New System.Windows.Forms.Button()
        Me.cmd登録2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(16, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(168, 19)
        Me.txtName.TabIndex = 0
        Me.txtName.Text = ""
        '
        'lstName
        '
        Me.lstName.ItemHeight = 12
        Me.lstName.Location = New System.Drawing.Point(16, 48)
        Me.lstName.Name = "lstName"
        Me.lstName.Size = New System.Drawing.Size(168, 232)
        Me.lstName.TabIndex = 1
        '
        'txtGoods
        '
        Me.txtGoods.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGoods.Location = New System.Drawing.Point(208, 16)
        Me.txtGoods.Name = "txtGoods"
        Me.txtGoods.Size = New System.Drawing.Size(168, 19)
        Me.txtGoods.TabIndex = 2
        Me.txtGoods.Text = ""
        '
        'lstGoods
        '
        Me.lstGoods.ItemHeight = 12
        Me.lstGoods.Location = New System.Drawing.Point(208, 48)
        Me.lstGoods.Name = "lstGoods"
        Me.lstGoods.Size = New System.Drawing.Size(168, 232)
        Me.lstGoods.TabIndex = 3
        '
        'cmd登録
        '
        Me.cmd登録.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd登録.Location = New System.Drawing.Point(16, 288)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.Size = New System.Drawing.Size(72, 40)
        Me.cmd登録.TabIndex = 4
        Me.cmd登録.Text = "登録"
        '
        'cmd削除
        '
        Me.cmd削除.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd削除.Location = New System.Drawing.Point(112, 288)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.Size = New System.Drawing.Size(72, 40)
        Me.cmd削除.TabIndex = 5
        Me.cmd削除.Text = "削除"
        '
        'cmd削除2
        '
        Me.cmd削除2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd削除2.Location = New System.Drawing.Point(304, 288)
        Me.cmd削除2.Name = "cmd削除2"
        Me.cmd削除2.Size = New System.Drawing.Size(72, 40)
        Me.cmd削除2.TabIndex = 7
        Me.cmd削除2.Text = "削除"
        '
        'cmd登録2
        '
        Me.cmd登録2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd登録2.Location = New System.Drawing.Point(208, 288)
        Me.cmd登録2.Name = "cmd登録2"
        Me.cmd登録2.Size = New System.Drawing.Size(72, 40)
        Me.cmd登録2.TabIndex = 6
        Me.cmd登録2.Text = "登録"
        '
        'mente
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(392, 342)
        Me.Controls.Add(Me.cmd削除2)
        Me.Controls.Add(Me.cmd登録2)
        Me.Controls.Add(Me.cmd削除)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.lstGoods)
        Me.Controls.Add(Me.txtGoods)
        Me.Controls.Add(Me.lstName)
        Me.Controls.Add(Me.txtName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Name = "mente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "メンテナンス"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
