''' <summary>
''' One test per job of the gift register, driving the real forms as the program joins them.
''' Paths that open a modal MsgBox are left to a manual try.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Drives the gift register's main form, and the maintenance and about forms it opens, by
    ''' setting controls and clicking buttons, then checks the record files, the preview HTML, the
    ''' list boxes and the browser pane's address. Every test shares the folders under the program's
    ''' start-up path, and each one starts from the state the constructor sets. Start shows a fresh
    ''' main form, Fill and Register enter one gift, and RecordName and AssertInputEmpty give the
    ''' expected file name and the cleared form.
    ''' </summary>
    Private ReadOnly app As String = Application.StartupPath
    Private ReadOnly records As String = Path.Combine(app, "保存フォルダ")
    Private ReadOnly preview As String = Path.Combine(app, "htmlフォルダ", "preview.html")
    Private ReadOnly names As String = Path.Combine(app, "メンテナンス", "name.txt")
    Private ReadOnly goods As String = Path.Combine(app, "メンテナンス", "goods.txt")

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one. It removes every
    ''' saved record, which lets each test expect an empty file list, and it rewrites both list
    ''' files with two known entries, which Job1 and Job10 assert.
    ''' </summary>
    Public Sub New()
        If Directory.Exists(records) Then Directory.Delete(records, True)
        File.WriteAllLines(names, {"山田", "佐藤"})
        File.WriteAllLines(goods, {"お菓子", "タオル"})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing main ends the process, so the forms are only hidden.
        For Each f As Form In OpenForms()
            f.Hide()
        Next
    End Sub

    ''' <summary>
    ''' Copies the live OpenForms collection, so that hiding or closing forms while looping does not
    ''' change what is being enumerated.
    ''' </summary>
    Private Shared Function OpenForms() As Form()
        Return Application.OpenForms.Cast(Of Form)().ToArray()
    End Function

    ''' <summary>
    ''' DoEvents after Show lets Load and any queued messages run before a test reads the form.
    ''' </summary>
    Private Shared Function Start() As main
        Dim f As New main()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Register(ByVal f As main, ByVal given As Date, ByVal name As String, ByVal item As String, ByVal returned As Boolean)
        Fill(f, given, name, item, returned)
        f.cmd登録.PerformClick()
    End Sub

    ''' <summary>
    ''' The amount and note are fixed at "3000" and "礼状済". The return date is nine days after the
    ''' given one, so 12/1/2026 gives 12/10/2026, as Job3 and Job4 expect. The return fields are set
    ''' only when returned is True; otherwise they keep whatever they held.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As main, ByVal given As Date, ByVal name As String, ByVal item As String, ByVal returned As Boolean)
        f.dateいただいた日.Value = given
        f.cbo氏名.Text = name
        f.cboいただいた物.Text = item
        f.txt金額.Text = "3000"
        f.txt備考.Text = "礼状済"
        f.chkお返し済み.Checked = returned
        If returned Then
            f.date返した日.Value = given.AddDays(9)
            f.cbo返した物.Text = "タオル"
            f.txt金額2.Text = "1500"
        End If
    End Sub

    ''' <summary>
    ''' Uses the current culture's long date format, so it matches only a program that names files
    ''' the same way.
    ''' </summary>
    Private Shared Function RecordName(ByVal given As Date, ByVal name As String, ByVal item As String) As String
        Return given.ToLongDateString() & "に" & name & "さんにいただいた" & item & ".txt"
    End Function

    ''' <summary>
    ''' The date pickers are not checked, since they always hold a date.
    ''' </summary>
    Private Shared Sub AssertInputEmpty(ByVal f As main)
        Assert.Equal("", f.cbo氏名.Text)
        Assert.Equal("", f.cboいただいた物.Text)
        Assert.Equal("", f.txt金額.Text)
        Assert.Equal("", f.txt備考.Text)
        Assert.False(f.chkお返し済み.Checked)
        Assert.Equal("", f.cbo返した物.Text)
        Assert.Equal("", f.txt金額2.Text)
    End Sub

    <Fact>
    Public Sub Job1_StartMakesFoldersAndFillsLists()
        Dim f As main = Start()
        For Each folder As String In {"保存フォルダ", "htmlフォルダ", "メンテナンス"}
            Assert.True(Directory.Exists(Path.Combine(app, folder)), folder)
        Next
        Assert.Equal({"山田", "佐藤"}, f.cbo氏名.Items.Cast(Of String)())
        Assert.Equal({"お菓子", "タオル"}, f.cboいただいた物.Items.Cast(Of String)())
        Assert.Equal({"お菓子", "タオル"}, f.cbo返した物.Items.Cast(Of String)())
        ' The start address the pane is expected to load first.
        Assert.Equal("http://www.gift-search.example/gift/", f.browser1.LocationURL)
        Assert.False(f.cbo返した物.Enabled)
        Assert.False(f.txt金額2.Enabled)
    End Sub

    <Fact>
    Public Sub Job1_FirstStartWithoutListFilesMakesThemEmpty()
        File.Delete(names)
        File.Delete(goods)
        ' Started on a thread of its own, so that a start that never ends fails here.
        Dim starting As New Threading.Thread(Sub() Start().Dispose())
        starting.IsBackground = True
        starting.Start()
        Assert.True(starting.Join(30000), "start hangs")
        ' A first start is expected to create both list files, with no lines in them.
        Assert.Equal("", File.ReadAllText(names))
        Assert.Equal("", File.ReadAllText(goods))
    End Sub

    <Fact>
    Public Sub Job2_ReturnFieldsFollowTheBox()
        Dim f As main = Start()
        f.chkお返し済み.Checked = True
        Assert.True(f.cbo返した物.Enabled)
        Assert.True(f.txt金額2.Enabled)
        f.chkお返し済み.Checked = False
        Assert.False(f.cbo返した物.Enabled)
        Assert.False(f.txt金額2.Enabled)
    End Sub

    <Fact>
    Public Sub Job3_RegisterWritesNineFieldsInOrder()
        Dim f As main = Start()
        Register(f, #12/1/2026#, "山田", "お菓子", True)
        Dim name As String = RecordName(#12/1/2026#, "山田", "お菓子")
        ' One tab-separated line of nine fields, ended by a newline: given date, name, item,
        ' amount, note, the flag as "True", return date, return item and return amount. Both dates
        ' use the culture's short date format.
        Dim fields As String = String.Join(vbTab, {#12/1/2026#.ToShortDateString(), "山田", "お菓子", "3000", "礼状済", "True", #12/10/2026#.ToShortDateString(), "タオル", "1500"})
        Assert.Equal(fields & Environment.NewLine, File.ReadAllText(Path.Combine(records, name)))
        Assert.Equal({name}, f.Filelst.Items.Cast(Of String)())
        AssertInputEmpty(f)
        ' The "/" in the name and the "?" in the item are each expected to become "_" in the file
        ' name.
        Register(f, #12/1/2026#, "山田/佐藤", "お菓子?", False)
        Assert.True(File.Exists(Path.Combine(records, RecordName(#12/1/2026#, "山田_佐藤", "お菓子_"))))
    End Sub

    <Fact>
    Public Sub Job4_SelectingARecordFillsTheFieldsAndPreview()
        Dim f As main = Start()
        Register(f, #12/1/2026#, "山田", "お菓子", True)
        ' Setting SelectedIndex raises the selection change that loads the record and writes the
        ' preview.
        f.Filelst.SelectedIndex = 0
        Assert.Equal(#12/1/2026#, f.dateいただいた日.Value.Date)
        Assert.Equal("山田", f.cbo氏名.Text)
        Assert.Equal("お菓子", f.cboいただいた物.Text)
        Assert.Equal("3000", f.txt金額.Text)
        Assert.Equal("礼状済", f.txt備考.Text)
        Assert.True(f.chkお返し済み.Checked)
        Assert.Equal(#12/10/2026#, f.date返した日.Value.Date)
        Assert.Equal("タオル", f.cbo返した物.Text)
        Dim html As String = File.ReadAllText(preview)
        Assert.Contains("<td class = waku>山田</td>", html)
        Assert.Contains("<td class = waku>お返し済み</td>", html)
        Assert.Contains("name=sitem value=""お菓子"">", html)
        Assert.Contains("name=keyword size=20 value=""お菓子"">", html)
        Assert.EndsWith("preview.html", f.browser1.LocationURL)
    End Sub

    <Fact>
    Public Sub RecordWithNoReturn_HasEmptyReturnDateAndShowsNotYet()
        Dim f As main = Start()
        Register(f, #12/2/2026#, "佐藤", "タオル", False)
        Dim fields() As String = File.ReadAllText(Path.Combine(records, RecordName(#12/2/2026#, "佐藤", "タオル"))).Split(CChar(vbTab))
        ' Fields 5 to 7 are the flag and the empty return date and item; field 8 is not checked.
        Assert.Equal({"False", "", ""}, {fields(5), fields(6), fields(7)})
        f.Filelst.SelectedIndex = 0
        Assert.False(f.chkお返し済み.Checked)
        Assert.Contains("<td class = waku>まだです</td>", File.ReadAllText(preview))
    End Sub

    <Fact>
    Public Sub Job5_ListHasOneRowPerRecord()
        Dim f As main = Start()
        Register(f, #12/1/2026#, "山田", "お菓子", True)
        Register(f, #12/2/2026#, "佐藤", "タオル", False)
        f.cmd一覧.PerformClick()
        Dim html As String = File.ReadAllText(preview)
        ' Splitting on "<tr>" gives one more piece than there are rows, so 4 pieces mean 3 rows:
        ' one per record plus one more.
        Assert.Equal(3, html.Split({"<tr>"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("<td><nobr>お返し済み</nobr></td>", html)
        Assert.Contains("<td><nobr>まだです</nobr></td>", html)
        Assert.EndsWith("preview.html", f.browser1.LocationURL)
    End Sub

    <Fact>
    Public Sub Job6_DeleteRemovesTheSelectedRecordOnly()
        Dim f As main = Start()
        Register(f, #12/1/2026#, "山田", "お菓子", False)
        ' With nothing selected, the first click must leave the single record in place.
        f.cmd削除.PerformClick()
        Assert.Equal(1, Directory.GetFiles(records).Length)
        f.Filelst.SelectedIndex = 0
        f.cmd削除.PerformClick()
        Assert.Empty(Directory.GetFiles(records))
        Assert.Empty(f.Filelst.Items)
        AssertInputEmpty(f)
    End Sub

    <Fact>
    Public Sub Job7_ClearEmptiesTheInput()
        Dim f As main = Start()
        Fill(f, #12/1/2026#, "山田", "お菓子", True)
        f.cmdクリア.PerformClick()
        AssertInputEmpty(f)
    End Sub

    <Fact>
    Public Sub Job8_BrowseButtonsAndMenusMoveThePane()
        Dim f As main = Start()
        ' Only the start page is in the history here, and the stub's GoBack throws when there is
        ' no earlier page, so this click passes only if the handler copes with that.
        f.cmd戻る.PerformClick()
        ' Home adds about:blank after the start page, so Back then returns to the start page and
        ' Forward to about:blank.
        f.cmdホーム.PerformClick()
        Assert.Equal(AxSHDocVw.AxWebBrowser.HomeURL, f.browser1.LocationURL)
        f.cmd戻る.PerformClick()
        Assert.Equal("http://www.gift-search.example/gift/", f.browser1.LocationURL)
        f.cmd進む.PerformClick()
        Assert.Equal(AxSHDocVw.AxWebBrowser.HomeURL, f.browser1.LocationURL)
        ' Refresh and Stop must leave the address unchanged, and the stub's Stop does nothing.
        f.cmd更新.PerformClick()
        f.cmd中止.PerformClick()
        Assert.Equal(AxSHDocVw.AxWebBrowser.HomeURL, f.browser1.LocationURL)
        f.cmd探す.PerformClick()
        Assert.Equal("http://www.gift-search.example/gift/", f.browser1.LocationURL)
        f.MenuItem1.PerformClick()
        Assert.Equal("http://www.gift-search.example/gift/houhou2.html", f.browser1.LocationURL)
        f.MenuItem2.PerformClick()
        Assert.Equal("http://www.gift-search.example/gift/kiyaku.html", f.browser1.LocationURL)
    End Sub

    <Fact>
    Public Sub Job9_AboutShowsTheVersion()
        Dim f As main = Start()
        f.MenuItem3.PerformClick()
        Application.DoEvents()
        ' Single fails unless exactly one about form is open.
        Dim about As versioninfo = OpenForms().OfType(Of versioninfo)().Single()
        Assert.Equal("Version 1.0", about.Label2.Text)
    End Sub

    <Fact>
    Public Sub Job10_MaintenanceRewritesTheFilesWhole()
        Dim f As main = Start()
        f.Menu1.PerformClick()
        Application.DoEvents()
        ' The main form is expected to be hidden while maintenance is open.
        Assert.False(f.Visible)
        Dim m As mente = OpenForms().OfType(Of mente)().Single()
        Assert.Equal({"山田", "佐藤"}, m.lstName.Items.Cast(Of String)())
        ' A click with the name box empty must add nothing; the file later holds only three names.
        m.cmd登録.PerformClick()
        m.txtName.Text = "鈴木"
        m.cmd登録.PerformClick()
        m.txtGoods.Text = "花"
        m.cmd登録2.PerformClick()
        Assert.Equal({"山田", "佐藤", "鈴木"}, File.ReadAllLines(names))
        Assert.Equal({"お菓子", "タオル", "花"}, File.ReadAllLines(goods))
        ' Removes the first name and the second item, which leaves 佐藤, 鈴木 and お菓子, 花.
        m.lstName.SelectedIndex = 0
        m.cmd削除.PerformClick()
        m.lstGoods.SelectedIndex = 1
        m.cmd削除2.PerformClick()
        Assert.Equal({"佐藤", "鈴木"}, File.ReadAllLines(names))
        Assert.Equal({"お菓子", "花"}, File.ReadAllLines(goods))
        m.Close()
        Application.DoEvents()
        ' Filtered by Visible because the earlier, hidden main form can still be open; the visible
        ' one must show the rewritten lists.
        Dim fresh As main = OpenForms().OfType(Of main)().Single(Function(x) x.Visible)
        Assert.Equal({"佐藤", "鈴木"}, fresh.cbo氏名.Items.Cast(Of String)())
        Assert.Equal({"お菓子", "花"}, fresh.cboいただいた物.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Job11_ClosingMainEndsTheProgram()
        ' The child run takes this branch. An exit code of 9 tells the parent that Close did not
        ' end the process.
        If Environment.GetEnvironmentVariable("QUIT_CHILD") = "1" Then
            Start().Close()
            Environment.Exit(9) ' reached only when closing main left the program running
        End If
        ' Closing main ends the whole process, so it is closed in a child run of this test alone.
        Dim child As New Diagnostics.ProcessStartInfo("mono", "xunit.console.exe tests.dll -method ギフトサーチャー.JobTests.Job11_ClosingMainEndsTheProgram")
        child.UseShellExecute = False
        child.WorkingDirectory = app
        child.EnvironmentVariables("QUIT_CHILD") = "1"
        Using run As Diagnostics.Process = Diagnostics.Process.Start(child)
            Assert.True(run.WaitForExit(60000))
            Assert.Equal(0, run.ExitCode)
        End Using
    End Sub

End Class
