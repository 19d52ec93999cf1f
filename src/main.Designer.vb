Partial Class main
    Inherits System.Windows.Forms.Form

    'フォームは Dispose を上書きしてコンポーネントの一覧をクリーンアップします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents browser1 As AxSHDocVw.AxWebBrowser
    Friend WithEvents cmd登録 As System.Windows.Forms.Button
    Friend WithEvents Filelst As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboいただいた物 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl金額 As System.Windows.Forms.Label
    Friend WithEvents txt金額 As System.Windows.Forms.TextBox
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Friend WithEvents chkお返し済み As System.Windows.Forms.CheckBox
    Friend WithEvents lbl返したもの As System.Windows.Forms.Label
    Friend WithEvents lbl金額2 As System.Windows.Forms.Label
    Friend WithEvents txt金額2 As System.Windows.Forms.TextBox
    Friend WithEvents cbo返した物 As System.Windows.Forms.ComboBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmd一覧 As System.Windows.Forms.Button
    Friend WithEvents cmd戻る As System.Windows.Forms.Button
    Friend WithEvents cmd進む As System.Windows.Forms.Button
    Friend WithEvents cmd中止 As System.Windows.Forms.Button
    Friend WithEvents cmd更新 As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents cmdホーム As System.Windows.Forms.Button
    Friend WithEvents cmd探す As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl返した日 As System.Windows.Forms.Label
    Friend WithEvents date返した日 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateいただいた日 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmd削除 As System.Windows.Forms.Button
    Friend WithEvents cmdクリア As System.Windows.Forms.Button
    Friend WithEvents Menu1 As System.Windows.Forms.MenuItem
    Friend WithEvents cbo氏名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(main))
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.Filelst = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.browser1 = New AxSHDocVw.AxWebBrowser()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboいただいた物 = New System.Windows.Forms.ComboBox()
        Me.lbl金額 = New System.Windows.Forms.Label()
        Me.txt金額 = New System.Windows.Forms.TextBox()
        Me.txt備考 = New System.Windows.Forms.TextBox()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.chkお返し済み = New System.Windows.Forms.CheckBox()
        Me.lbl返したもの = New System.Windows.Forms.Label()
        Me.lbl金額2 = New System.Windows.Forms.Label()
        Me.txt金額2 = New System.Windows.Forms.TextBox()
        Me.cbo返した物 = New System.Windows.Forms.ComboBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.cmd一覧 = New System.Windows.Forms.Button()
        Me.cmd戻る = New System.Windows.Forms.Button()
        Me.cmd進む = New System.Windows.Forms.Button()
        Me.cmd中止 = New System.Windows.Forms.Button()
        Me.cmd更新 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.Menu1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.cmdホーム = New System.Windows.Forms.Button()
        Me.cmd探す = New System.Windows.Forms.Button()
        Me.dateいただいた日 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl返した日 = New System.Windows.Forms.Label()
        Me.date返した日 = New System.Windows.Forms.DateTimePicker()
        Me.cmd削除 = New System.Windows.Forms.Button()
        Me.cmdクリア = New System.Windows.Forms.Button()
        Me.cbo氏名 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.browser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd登録
        '
        Me.cmd登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd登録.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd登録.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd登録.Location = New System.Drawing.Point(16, 688)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.Size = New System.Drawing.Size(88, 40)
        Me.cmd登録.TabIndex = 9
        Me.cmd登録.Text = "登録"
        '
        'Filelst
        '
        Me.Filelst.Location = New System.Drawing.Point(16, 48)
        Me.Filelst.Name = "Filelst"
        Me.Filelst.Pattern = "*.txt"
        Me.Filelst.ScrollAlwaysVisible = True
        Me.Filelst.Size = New System.Drawing.Size(296, 160)
        Me.Filelst.TabIndex = 2
        Me.Filelst.TabStop = False
        '
        'browser1
        '
        Me.browser1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.browser1.Enabled = True
        Me.browser1.Location = New System.Drawing.Point(336, 48)
        Me.browser1.OcxState = CType(resources.GetObject("browser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.browser1.Size = New System.Drawing.Size(640, 680)
        Me.browser1.TabIndex = 4
        '
        'lbl氏名
        '
        Me.lbl氏名.Location = New System.Drawing.Point(16, 288)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(32, 16)
        Me.lbl氏名.TabIndex = 6
        Me.lbl氏名.Text = "氏名"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "いただいた物"
        '
        'cboいただいた物
        '
        Me.cboいただいた物.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboいただいた物.Location = New System.Drawing.Point(104, 320)
        Me.cboいただいた物.Name = "cboいただいた物"
        Me.cboいただいた物.Size = New System.Drawing.Size(208, 20)
        Me.cboいただいた物.TabIndex = 2
        '
        'lbl金額
        '
        Me.lbl金額.Location = New System.Drawing.Point(16, 352)
        Me.lbl金額.Name = "lbl金額"
        Me.lbl金額.Size = New System.Drawing.Size(40, 16)
        Me.lbl金額.TabIndex = 9
        Me.lbl金額.Text = "金額"
        '
        'txt金額
        '
        Me.txt金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt金額.Location = New System.Drawing.Point(104, 352)
        Me.txt金額.Name = "txt金額"
        Me.txt金額.Size = New System.Drawing.Size(104, 19)
        Me.txt金額.TabIndex = 3
        Me.txt金額.Text = ""
        Me.txt金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt備考
        '
        Me.txt備考.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考.Location = New System.Drawing.Point(16, 400)
        Me.txt備考.Multiline = True
        Me.txt備考.Name = "txt備考"
        Me.txt備考.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt備考.Size = New System.Drawing.Size(296, 144)
        Me.txt備考.TabIndex = 4
        Me.txt備考.Text = ""
        '
        'lbl備考
        '
        Me.lbl備考.Location = New System.Drawing.Point(16, 384)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(32, 16)
        Me.lbl備考.TabIndex = 12
        Me.lbl備考.Text = "備考"
        '
        'chkお返し済み
        '
        Me.chkお返し済み.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkお返し済み.Location = New System.Drawing.Point(16, 552)
        Me.chkお返し済み.Name = "chkお返し済み"
        Me.chkお返し済み.Size = New System.Drawing.Size(80, 16)
        Me.chkお返し済み.TabIndex = 5
        Me.chkお返し済み.Text = "お返し済み"
        '
        'lbl返したもの
        '
        Me.lbl返したもの.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl返したもの.Location = New System.Drawing.Point(16, 616)
        Me.lbl返したもの.Name = "lbl返したもの"
        Me.lbl返したもの.Size = New System.Drawing.Size(56, 16)
        Me.lbl返したもの.TabIndex = 14
        Me.lbl返したもの.Text = "返した物"
        '
        'lbl金額2
        '
        Me.lbl金額2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl金額2.Location = New System.Drawing.Point(16, 648)
        Me.lbl金額2.Name = "lbl金額2"
        Me.lbl金額2.Size = New System.Drawing.Size(32, 16)
        Me.lbl金額2.TabIndex = 16
        Me.lbl金額2.Text = "金額"
        '
        'txt金額2
        '
        Me.txt金額2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt金額2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt金額2.Location = New System.Drawing.Point(104, 648)
        Me.txt金額2.Name = "txt金額2"
        Me.txt金額2.Size = New System.Drawing.Size(104, 19)
        Me.txt金額2.TabIndex = 8
        Me.txt金額2.Text = ""
        Me.txt金額2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbo返した物
        '
        Me.cbo返した物.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbo返した物.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo返した物.Location = New System.Drawing.Point(104, 616)
        Me.cbo返した物.Name = "cbo返した物"
        Me.cbo返した物.Size = New System.Drawing.Size(208, 20)
        Me.cbo返した物.TabIndex = 7
        '
        'cmd一覧
        '
        Me.cmd一覧.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd一覧.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd一覧.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd一覧.Location = New System.Drawing.Point(120, 688)
        Me.cmd一覧.Name = "cmd一覧"
        Me.cmd一覧.Size = New System.Drawing.Size(88, 40)
        Me.cmd一覧.TabIndex = 10
        Me.cmd一覧.Text = "一覧"
        '
        'cmd戻る
        '
        Me.cmd戻る.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd戻る.Location = New System.Drawing.Point(464, 16)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.Size = New System.Drawing.Size(56, 24)
        Me.cmd戻る.TabIndex = 21
        Me.cmd戻る.Text = "戻る"
        '
        'cmd進む
        '
        Me.cmd進む.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd進む.Location = New System.Drawing.Point(528, 16)
        Me.cmd進む.Name = "cmd進む"
        Me.cmd進む.Size = New System.Drawing.Size(56, 24)
        Me.cmd進む.TabIndex = 22
        Me.cmd進む.Text = "進む"
        '
        'cmd中止
        '
        Me.cmd中止.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd中止.Location = New System.Drawing.Point(592, 16)
        Me.cmd中止.Name = "cmd中止"
        Me.cmd中止.Size = New System.Drawing.Size(56, 24)
        Me.cmd中止.TabIndex = 23
        Me.cmd中止.Text = "中止"
        '
        'cmd更新
        '
        Me.cmd更新.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd更新.Location = New System.Drawing.Point(656, 16)
        Me.cmd更新.Name = "cmd更新"
        Me.cmd更新.Size = New System.Drawing.Size(56, 24)
        Me.cmd更新.TabIndex = 24
        Me.cmd更新.Text = "更新"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu1, Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
        '
        'Menu1
        '
        Me.Menu1.Index = 0
        Me.Menu1.Text = "メンテナンス"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "使用方法"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "ご利用規約"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "バージョン情報"
        '
        'cmdホーム
        '
        Me.cmdホーム.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdホーム.Location = New System.Drawing.Point(336, 16)
        Me.cmdホーム.Name = "cmdホーム"
        Me.cmdホーム.Size = New System.Drawing.Size(56, 24)
        Me.cmdホーム.TabIndex = 25
        Me.cmdホーム.Text = "ホーム"
        '
        'cmd探す
        '
        Me.cmd探す.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd探す.Location = New System.Drawing.Point(400, 16)
        Me.cmd探す.Name = "cmd探す"
        Me.cmd探す.Size = New System.Drawing.Size(56, 24)
        Me.cmd探す.TabIndex = 26
        Me.cmd探す.Text = "探す"
        '
        'dateいただいた日
        '
        Me.dateいただいた日.Location = New System.Drawing.Point(104, 256)
        Me.dateいただいた日.Name = "dateいただいた日"
        Me.dateいただいた日.Size = New System.Drawing.Size(112, 19)
        Me.dateいただいた日.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "いただいた日"
        '
        'lbl返した日
        '
        Me.lbl返した日.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl返した日.Location = New System.Drawing.Point(16, 584)
        Me.lbl返した日.Name = "lbl返した日"
        Me.lbl返した日.Size = New System.Drawing.Size(80, 16)
        Me.lbl返した日.TabIndex = 32
        Me.lbl返した日.Text = "返した日"
        '
        'date返した日
        '
        Me.date返した日.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.date返した日.Location = New System.Drawing.Point(104, 584)
        Me.date返した日.Name = "date返した日"
        Me.date返した日.Size = New System.Drawing.Size(112, 19)
        Me.date返した日.TabIndex = 6
        '
        'cmd削除
        '
        Me.cmd削除.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd削除.Location = New System.Drawing.Point(168, 208)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.Size = New System.Drawing.Size(144, 24)
        Me.cmd削除.TabIndex = 33
        Me.cmd削除.TabStop = False
        Me.cmd削除.Text = "削除"
        '
        'cmdクリア
        '
        Me.cmdクリア.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdクリア.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdクリア.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdクリア.Location = New System.Drawing.Point(224, 688)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.Size = New System.Drawing.Size(88, 40)
        Me.cmdクリア.TabIndex = 11
        Me.cmdクリア.Text = "クリア"
        '
        'cbo氏名
        '
        Me.cbo氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo氏名.Location = New System.Drawing.Point(104, 288)
        Me.cbo氏名.Name = "cbo氏名"
        Me.cbo氏名.Size = New System.Drawing.Size(208, 20)
        Me.cbo氏名.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "詳細"
        '
        'main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(992, 745)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbo氏名)
        Me.Controls.Add(Me.cmdクリア)
        Me.Controls.Add(Me.cmd削除)
        Me.Controls.Add(Me.lbl返した日)
        Me.Controls.Add(Me.date返した日)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dateいただいた日)
        Me.Controls.Add(Me.cmd探す)
        Me.Controls.Add(Me.cmdホーム)
        Me.Controls.Add(Me.cmd更新)
        Me.Controls.Add(Me.cmd中止)
        Me.Controls.Add(Me.cmd進む)
        Me.Controls.Add(Me.cmd戻る)
        Me.Controls.Add(Me.cmd一覧)
        Me.Controls.Add(Me.cbo返した物)
        Me.Controls.Add(Me.txt金額2)
        Me.Controls.Add(Me.lbl金額2)
        Me.Controls.Add(Me.lbl返したもの)
        Me.Controls.Add(Me.chkお返し済み)
        Me.Controls.Add(Me.lbl備考)
        Me.Controls.Add(Me.txt備考)
        Me.Controls.Add(Me.txt金額)
        Me.Controls.Add(Me.lbl金額)
        Me.Controls.Add(Me.cboいただいた物)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl氏名)
        Me.Controls.Add(Me.browser1)
        Me.Controls.Add(Me.Filelst)
        Me.Controls.Add(Me.cmd登録)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ギフトサーチャー"
        CType(Me.browser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
