' Keeps a record of gifts received and the return gifts sent, one tab-separated text file per gift
' in a save folder beside the executable, and shows records in an embedded browser. On load the
' form creates its folders and fills the name and item drop-downs from two maintenance text files.
' The register button writes the form fields as one line. Choosing a file in the list reads it
' back into the fields and writes a one-record HTML preview, while the list button rebuilds that
' same preview file as a table of every record. The shared fields hozonPath, kakidasiData,
' previewPath and previewData carry paths and text between the steps of each handler.
Imports System.IO
Imports System.Text

Public Class main

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Errors are skipped for the whole handler, so MkDir on a folder that already exists does
        ' not stop start-up.
        On Error Resume Next
        MkDir(Application.StartupPath & "\保存フォルダ")
        MkDir(Application.StartupPath & "\htmlフォルダ")
        MkDir(Application.StartupPath & "\メンテナンス")

        ' Pointing the list at the save folder makes it show the saved records, one file per gift.
        Me.Filelst.Path = Application.StartupPath & "\保存フォルダ"

        Me.browser1.Navigate("http://www.gift-search.example/gift/")

        ' The return-gift fields start disabled to match the unchecked returned box, and the
        ' CheckedChanged handler keeps them in step afterwards.
        Me.cbo返した物.Enabled = False
        Me.txt金額2.Enabled = False

        Dim Namepath As String = Application.StartupPath & "\メンテナンス\name.txt"
        Dim Goodspath As String = Application.StartupPath & "\メンテナンス\goods.txt"

        Dim Fileno As Integer
        ' One free file number serves every open below, because each file is closed before the
        ' next one opens.
        Fileno = FreeFile()

        ' On the first start the files don't exist yet; Append makes them empty and keeps any
        ' that are there, so the reads below always find them.
        FileOpen(Fileno, Namepath, OpenMode.Append)
        FileClose(Fileno)
        FileOpen(Fileno, Goodspath, OpenMode.Append)
        FileClose(Fileno)

        cbo氏名.Items.Clear()
        FileOpen(Fileno, Namepath, OpenMode.Input)
        ' Each line of name.txt becomes one choice, and an empty file leaves the list empty.
        Do Until EOF(Fileno)
            Me.cbo氏名.Items.Add(LineInput(Fileno))
        Loop
        FileClose(Fileno)

        ' goods.txt is read twice, once per combo box, so received items and return items offer
        ' the same choices.
        FileOpen(Fileno, Goodspath, OpenMode.Input)
        Me.cboいただいた物.Items.Clear()
        Do Until EOF(Fileno)
            Me.cboいただいた物.Items.Add(LineInput(Fileno))
        Loop
        FileClose(Fileno)

        FileOpen(Fileno, Goodspath, OpenMode.Input)
        Me.cbo返した物.Items.Clear()
        Do Until EOF(Fileno)
            Me.cbo返した物.Items.Add(LineInput(Fileno))
        Loop
        FileClose(Fileno)
    End Sub

    Private Sub chkお返し済み_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkお返し済み.CheckedChanged
        If chkお返し済み.Checked = True Then
            cbo返した物.Enabled = True
            Me.txt金額2.Enabled = True
        Else
            Me.cbo返した物.Enabled = False
            Me.txt金額2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the current form as one record file, then clears the form and the browser view for the
    ''' next entry.
    ''' </summary>
    Private Sub cmd登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録.Click

        ' The file name is long date plus name plus item. Saving the same three values again
        ' overwrites the earlier record, because the writer below is opened without append.
        ' Characters that a file name can't hold become "_"; the record itself keeps them.
        hozonPath = Format(Me.dateいただいた日.Value, "long date") & "に" & Me.cbo氏名.Text & "さんにいただいた" & Me.cboいただいた物.Text & ".txt"
        ' Each of the nine characters in this string is replaced, so a name typed as A:B gives A_B
        ' in the file name.
        For Each c As Char In "\/:*?""<>|"
            hozonPath = hozonPath.Replace(c, "_"c)
        Next
        hozonPath = Application.StartupPath & "\保存フォルダ\" & hozonPath

        ' The path is built before these checks, but nothing is written unless both the name and
        ' the item are filled in.
        If Me.cbo氏名.Text = "" Then
            MsgBox("氏名が入力されていません。", MsgBoxStyle.Information, "ご確認ください。")
            Me.cbo氏名.Focus()
            Exit Sub
        End If

        If Me.cboいただいた物.Text = "" Then
            MsgBox("いただいた物が入力されていません。", MsgBoxStyle.Information, "ご確認ください。")
            Me.cboいただいた物.Focus()
            Exit Sub
        End If

        Dim sw As StreamWriter
        Dim kaesitabi As String
        ' False for the append argument truncates an existing file, and Encoding.Default is the
        ' same encoding every reader in this form uses.
        sw = New StreamWriter(hozonPath, False, Encoding.Default)

        ' An unchecked box stores an empty return date, so field 6 of the record is empty.
        If Me.chkお返し済み.Checked = False Then
            kaesitabi = ""
        Else
            kaesitabi = Format(Me.date返した日.Value, "short date")
        End If

        ' Nine tab-separated fields with indexes 0 to 8: received date, name, item, amount, note,
        ' returned flag, return date, return item and return amount. The flag is the text of a
        ' Boolean, True or False, which CBool reads back. A tab typed into any field would shift
        ' every later index, because the readers split on tabs only.
        kakidasiData = Format(Me.dateいただいた日.Value, "short date") & vbTab & _
                       cbo氏名.Text & vbTab & _
                       Me.cboいただいた物.Text & vbTab & _
                       Me.txt金額.Text & vbTab & _
                       Me.txt備考.Text & vbTab & _
                       Me.chkお返し済み.Checked & vbTab & _
                       kaesitabi & vbTab & _
                       Me.cbo返した物.Text & vbTab & _
                       Me.txt金額2.Text

        sw.WriteLine(kakidasiData)
        sw.Close()

        ' Refreshing the list makes a new file name appear before the form is emptied.
        Me.Filelst.Refresh()
        Me.cbo氏名.Text = ""
        Me.cboいただいた物.Text = ""
        Me.txt金額.Text = ""
        Me.txt備考.Text = ""
        Me.chkお返し済み.Checked = False
        Me.cbo返した物.Text = ""
        Me.txt金額2.Text = ""

        '一覧の更新
        Me.browser1.Refresh()

    End Sub


    ''' <summary>
    ''' Loads the chosen record into the form and renders it as a preview page with search forms for
    ''' a return gift.
    ''' </summary>
    Private Sub Filelst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filelst.SelectedIndexChanged

        '一覧クリア
        Me.cbo氏名.Text = ""
        Me.cboいただいた物.Text = ""
        Me.txt金額.Text = ""
        Me.txt備考.Text = ""
        Me.cbo返した物.Text = ""
        Me.txt金額2.Text = ""

        ' From here on errors are skipped, so a missing field or an unreadable file leaves the
        ' affected controls as they were cleared above.
        On Error Resume Next

        ' kakidasiData holds a file path here, not record text as in the register handler.
        kakidasiData = Application.StartupPath & "\保存フォルダ\" & Me.Filelst.SelectedItem

        Dim bunkatsu(), kaesita As String
        Dim sr As StreamReader
        sr = New StreamReader(kakidasiData, System.Text.Encoding.Default)

        ' The whole file is split on tabs, so the last field still carries the line break that
        ' WriteLine added.
        Dim csvFile As String = sr.ReadToEnd()
        bunkatsu = Split(csvFile, vbTab)
        sr.Close()

        ' kaesita holds the words the preview shows for the returned flag.
        If CBool(bunkatsu(5)) = True Then
            bunkatsu(5) = True
            kaesita = "お返し済み"
        ElseIf CBool(bunkatsu(5)) = False Or bunkatsu(5) = "" Then
            bunkatsu(5) = False
            kaesita = "まだです"
        End If

        On Error Resume Next
        ' Date text that CDate cannot parse leaves a picker unchanged, so for an unreturned record
        ' the return-date picker keeps its previous value.
        Me.dateいただいた日.Value = CDate(bunkatsu(0))

        Me.cbo氏名.Text = bunkatsu(1)
        Me.cboいただいた物.Text = bunkatsu(2)

        Me.txt金額.Text = bunkatsu(3)

        Me.txt備考.Text = bunkatsu(4)

        ' Setting the check box raises CheckedChanged, which enables or disables the return-gift
        ' fields to match.
        Me.chkお返し済み.Checked = CBool(bunkatsu(5))
        Me.date返した日.Value = CDate(bunkatsu(6))

        Me.cbo返した物.Text = bunkatsu(7)

        Me.txt金額2.Text = bunkatsu(8)

        'HTMLへの書き出し
        previewPath = Application.StartupPath & "\htmlフォルダ\preview.html"
        Dim s2 As StreamWriter

        s2 = New StreamWriter(previewPath, False, System.Text.Encoding.Default)

        ' The record fills a two-column table. Below it are two shopping-site search forms whose
        ' keyword boxes hold the received item, taken from the combo box that was just set from
        ' field 2.
        previewData = "<html><style type=text/css><!--" & _
        "@import url(Level3_1.css);" & _
        "--></style><body>" & _
        "<table width=100% cellspacing = 5px>" & _
        "<tr><td width = 120px class = waku1>いただいた日</td>" & _
        "<td class = waku>" & bunkatsu(0) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>氏名</td>" & _
        "<td class = waku>" & bunkatsu(1) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>いただいた物</td>" & _
        "<td class = waku>" & bunkatsu(2) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>金額</td>" & _
        "<td class = waku>" & bunkatsu(3) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>備考</td>" & _
        "<td class = waku>" & bunkatsu(4) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>お返し済み？</td>" & _
        "<td class = waku>" & kaesita & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>返した日</td>" & _
        "<td class = waku>" & bunkatsu(6) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>返した物</td>" & _
        "<td class = waku>" & bunkatsu(7) & "</td></tr>" & _
        "<tr><td width = 120px class = waku1>金額</td>" & _
        "<td class = waku>" & bunkatsu(8) & "</td></tr></table>" & _
        "<hr><p class = title>お返しを探しましょう♪</p>" & _
        "<table><tr><td><form method=get action=http://pt.afl.rakuten.co.jp/c/YOUR_AFFILIATE_ID/ target=_blank><div align=center><input type=hidden name=sv value=2><input type=hidden name=p value=0><table width=150 border=0 cellspacing=0 cellpadding=1 bgcolor=#bf0000><tr><td align=center><table cellspacing=0 cellpadding=3 border=0 width=100% bgcolor=#FFFFFF><tr><td bgcolor=#bf0000 align=center><b><font size=2 color=#FFFFFF>楽天で探す</font></b></td></tr><tr bgcolor=#fffcdd><td nowrap align=center><input type=text size=25 name=sitem value=""" & Me.cboいただいた物.Text & """></td></tr><tr bgcolor=#fffcdd><td align=center><input type=submit value=商品検索 name=submit></td></tr><tr><td nowrap align=center><img src=https://image.rakuten.co.jp/com/img/logo/base/w080.gif width=80 height=36 border=0 alt=楽天市場></td></tr></table></td></tr></table><img src=http://ba.afl.rakuten.co.jp/b/YOUR_AFFILIATE_ID width=1 height=1 border=0></div></form></td>" & _
        "<td valign=top><form action=http://www.amazon.co.jp/exec/obidos/external-search target=_blank><div align=center><input type=hidden name=tag value=YOUR_ASSOCIATE_TAG /><input type=hidden name=encoding-string-jp value=日本語 /><table class=normal border=0 cellpadding=1 cellspacing=0 align=default><tr><td><table border=0 cellpadding=2 cellspacing=0 align=center style=background-color:#fff; border: 1px solid #000000 !important;><tr border=0><td style=background-color:#fff align=right valign=middle><span style=font-family: verdana,arial,helvetica,sans-serif; font-size:10px !important; font-weight:bold !important;>サーチ:</span> </td><td style=background-color:#fff align=left valign=middle><select name=index><option value=blended>全商品</option><option value=dvd-jp >DVD</option><option value=toys-jp >おもちゃ＆ホビー</option><option value=electronics-jp >エレクトロニクス</option><option value=classical-jp >クラシックミュージック</option><option value=videogames-jp >ゲーム</option><option value=software-jp >ソフトウェア</option><option value=vhs-jp >ビデオ</option><option value=kitchen-jp >ホーム＆キッチン</option><option value=music-jp >ミュージック</option><option value=books-jp >本</option><option value=books-us >洋書</option></select></td></tr><tr border=0><td style=background-color:#fff align=right valign=middle><span style=font-family: verdana,arial,helvetica,sans-serif; font-size:10px !important; font-weight:bold !important;>キーワード:</span> </td><td style=background-color:#fff align=left valign=middle><input type=text name=keyword size=20 value=""" & Me.cboいただいた物.Text & """><input type=image border=0 value=Go name=Submit src=http://g-images.amazon.com/images/G/09/associates/build-links/ap-search-go-btn.gif alt=[ Go ] align=absmiddle /></td></tr><tr><td colspan=2 valign=top align=center style=background-color:#000;><a href=http://www.amazon.co.jp/exec/obidos/redirect-home/YOUR_ASSOCIATE_TAG> <img src=http://g-images.amazon.com/images/G/09/associates/build-links/searchbox-logo-126x32.gif height=36 border=0 width=126 alt=Amazon.co.jp のロゴ /></a> </td></tr></table></td></tr></table></div></form></td></tr></table>" & _
        "</body></html>"
        s2.WriteLine(previewData)
        s2.Close()

        ' Navigating after the writer is closed makes the browser load the finished file.
        Me.browser1.Navigate(previewPath)
    End Sub


    ''' <summary>
    ''' Builds one table page from every saved record and shows it in the browser.
    ''' </summary>
    Private Sub cmd一覧_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd一覧.Click
        'HTMLへの書き出し
        previewPath = Application.StartupPath & "\htmlフォルダ\preview.html"
        Dim s2 As StreamWriter

        s2 = New StreamWriter(previewPath, False, System.Text.Encoding.Default)

        previewData = "<html><style type=text/css><!--" & _
        "@import url(Level3_2.css);" & _
        "--></style><body><table>" & _
        "<tr><th><nobr>いただいた日</nobr></th><th><nobr>いただいた人</nobr></th><th><nobr>品物</nobr></th><th><nobr>金額</nobr></th><th><nobr>お返し確認</nobr></th><th><nobr>お返しした日</nobr></th><th><nobr>お返しの品物</nobr></th><th><nobr>金額</nobr></th><th><nobr>備考</nobr></th></tr>"


        Dim element() As String
        Dim sr As StreamReader

        ' Every .txt file in the save folder becomes one row, in the order GetFiles returns them,
        ' which is not guaranteed to be sorted.
        For Each s As String In System.IO.Directory.GetFiles(Application.StartupPath & "\保存フォルダ", "*.txt")

            sr = New StreamReader(s, System.Text.Encoding.Default)
            Dim csvFile As String = sr.ReadToEnd()
            element = Split(csvFile, vbTab)
            sr.Close()

            ' The flag is replaced in place by its display words, so the row below can use index 5
            ' directly.
            If CBool(element(5)) = True Then
                element(5) = "お返し済み"
            Else
                element(5) = "まだです"
            End If

            On Error Resume Next
            ' The columns follow the header order, so the note in field 4 moves to the last
            ' column.
            previewData = previewData & _
            "<tr><td><nobr>" & element(0) & "</nobr></td>" & _
            "<td><nobr>" & element(1) & "</nobr></td>" & _
            "<td><nobr>" & element(2) & "</nobr></td>" & _
            "<td><nobr>" & element(3) & "</nobr></td>" & _
            "<td><nobr>" & element(5) & "</nobr></td>" & _
            "<td><nobr>" & element(6) & "</nobr></td>" & _
            "<td><nobr>" & element(7) & "</nobr></td>" & _
            "<td><nobr>" & element(8) & "</nobr></td>" & _
            "<td><nobr>" & element(4) & "</nobr></td></tr>"
        Next

        ' The closing tags are added once, after all the rows.
        previewData = previewData & "</table></body></html>"
        s2.WriteLine(previewData)
        s2.Close()

        Me.browser1.Navigate(previewPath)
    End Sub

    Private Sub cmd戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd戻る.Click
        ' Errors are ignored, so going back with no history does nothing visible.
        On Error Resume Next
        Me.browser1.GoBack()
    End Sub

    Private Sub cmd進む_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd進む.Click
        '進む
        On Error Resume Next
        Me.browser1.GoForward()
    End Sub

    Private Sub cmd中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd中止.Click
        '中止
        Me.browser1.Stop()
    End Sub

    ''' <summary>
    ''' Navigating to the current address reloads the page.
    ''' </summary>
    Private Sub cmd更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd更新.Click
        '更新
        Me.browser1.Navigate(Me.browser1.LocationURL)
    End Sub

    Private Sub cmdホーム_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdホーム.Click
        'ホーム
        Me.browser1.GoHome()
    End Sub


    Private Sub cmd探す_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd探す.Click
        'ギフトサイトを開く
        Me.browser1.Navigate("http://www.gift-search.example/gift/")
    End Sub

    ''' <summary>
    ''' Deletes the selected record file and empties the form.
    ''' </summary>
    Private Sub cmd削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd削除.Click
        '削除
        On Error Resume Next
        ' With no selection or no file the error is skipped, and the refresh and clearing still
        ' run.
        File.Delete(Me.Filelst.Path & "\" & Me.Filelst.SelectedItem)
        Me.Filelst.Refresh()
        '一覧クリア
        Me.cbo氏名.Text = ""
        Me.cboいただいた物.Text = ""
        Me.txt金額.Text = ""
        Me.txt備考.Text = ""
        Me.chkお返し済み.Checked = False
        Me.cbo返した物.Text = ""
        Me.txt金額2.Text = ""

    End Sub

    Private Sub cmdクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdクリア.Click
        '入力クリア
        Me.cbo氏名.Text = ""
        Me.cboいただいた物.Text = ""
        Me.txt金額.Text = ""
        Me.txt備考.Text = ""
        Me.chkお返し済み.Checked = False
        Me.cbo返した物.Text = ""
        Me.txt金額2.Text = ""
    End Sub

    Private Sub Menu1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu1.Click
        ' The maintenance form opens while main is hidden rather than closed, because closing main
        ' ends the program.
        Dim F As mente
        F = New mente
        F.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' End stops the whole application, so closing main also closes any other open form.
    ''' </summary>
    Private Sub main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        End
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.browser1.Navigate("http://www.gift-search.example/gift/houhou2.html")
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.browser1.Navigate("http://www.gift-search.example/gift/kiyaku.html")
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' The version form opens alongside main without hiding it.
        Dim F As versioninfo
        F = New versioninfo
        F.Show()
    End Sub
End Class
